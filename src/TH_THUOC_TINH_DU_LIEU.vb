' Binds six form controls to same-named members of an XL_DU_LIEU object each time one is assigned
' to Du_lieu, by default through their Text property.
Imports MOL10

Public Class TH_THUOC_TINH_DU_LIEU
    Private Du_lieu_cuc_bo As XL_DU_LIEU
    'gọi trước Ket_buoc()
    Public Property Du_lieu As XL_DU_LIEU
        Get
            Return Du_lieu_cuc_bo
        End Get
        Set(ByVal value As XL_DU_LIEU)
            Du_lieu_cuc_bo = value

            ' Assigning Nothing stores it but leaves the previous bindings untouched.
            If value Is Nothing Then
                Exit Property
            End If
            Ket_buoc()
        End Set
    End Property

    Private Sub Ket_buoc()
        Ket_buoc(Th_Ma_so, "Ma_so")
        Ket_buoc(Th_Ten, "Ten")
        Ket_buoc(Th_Ngay_tao_lap, "Ngay_tao_lap")
        Ket_buoc(Th_Ngay_cap_nhat, "Ngay_cap_nhat")
        Ket_buoc(Th_Tom_tat, "Tom_tat")
        Ket_buoc(TH_Thuoc_tinh_khac, "Thuoc_tinh_khac")
    End Sub

    Private Sub Ket_buoc(ByVal Th As System.Windows.Forms.Control, ByVal Thuoc_tinh_dt As String, _
                         Optional ByVal Thuoc_tinh_Th As String = "Text")
        ' Clearing first lets a control be rebound; WinForms rejects a second binding on one
        ' property.
        Th.DataBindings.Clear()
        Th.DataBindings.Add(Thuoc_tinh_Th, Du_lieu, Thuoc_tinh_dt)
    End Sub
End Class
