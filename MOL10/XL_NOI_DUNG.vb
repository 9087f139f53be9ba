''' <summary>
''' Content held as a string: HTML or RTF, as the view that shows it expects.
''' </summary>
Public Class XL_NOI_DUNG
    Public Property Chuoi() As String
End Class
