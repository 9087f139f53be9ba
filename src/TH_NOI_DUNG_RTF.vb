''' <summary>
''' Stores a content object and, when a non-null one is assigned, clears Th's bindings and binds
''' Th's Rtf to its Chuoi. Assigning Nothing keeps the old binding, and writing the public field
''' directly skips binding.
''' </summary>
Public Class TH_NOI_DUNG_RTF
    Public Noi_dung_cuc_bo As MOL10.XL_NOI_DUNG
    Public Property Noi_dung() As MOL10.XL_NOI_DUNG
        Get
            Return Me.Noi_dung_cuc_bo
        End Get
        Set(ByVal Value As MOL10.XL_NOI_DUNG)
            Me.Noi_dung_cuc_bo = Value
            If Value IsNot Nothing Then
                Me.Th.DataBindings.Clear()
                Me.Th.DataBindings.Add("Rtf", Value, "Chuoi")

            End If
        End Set
    End Property

End Class
