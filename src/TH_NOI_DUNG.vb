''' <summary>
''' Stores a content object and, when a non-null one is assigned, shows its Chuoi text through
''' Th_Chuoi's DocumentText; assigning Nothing leaves the shown text unchanged.
''' </summary>
Public Class TH_NOI_DUNG
    Public Property Noi_dung() As MOL10.XL_NOI_DUNG
        Get
            Return Me.Noi_dung_cuc_bo
        End Get
        Set(ByVal Value As MOL10.XL_NOI_DUNG)
            Me.Noi_dung_cuc_bo = Value
            If Value IsNot Nothing Then
                Me.Th_Chuoi.DocumentText = Value.Chuoi
            End If
        End Set
    End Property
    Private Noi_dung_cuc_bo As MOL10.XL_NOI_DUNG

End Class
