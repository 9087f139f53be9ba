''' <summary>
''' Shows one object's properties in six child controls: assigning Doi_tuong stores it and, if it is
''' not Nothing, rebinds each control through the two Ket_buoc overloads.
''' </summary>
Public Class TH_THUOC_TINH_SU_DUNG
    Private Doi_tuong_cuc_bo As MOL10.XL_DOI_TUONG

    Public Property Doi_tuong As MOL10.XL_DOI_TUONG
        Get
            Return Doi_tuong_cuc_bo
        End Get
        Set(ByVal Gia_tri As MOL10.XL_DOI_TUONG)
            Doi_tuong_cuc_bo = Gia_tri
            ' Assigning Nothing leaves the existing bindings in place, still tied to the previous
            ' object.
            If Not Gia_tri Is Nothing Then
                Ket_buoc()
            End If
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
    Private Sub Ket_buoc(ByVal Th As Control, ByVal Thuoc_tinh_dt As String, Optional ByVal Thuoc_tinh_Th As String = "Text")
        ' Clearing first lets a new object be assigned without binding the same control property
        ' twice, which data binding rejects.
        Th.DataBindings.Clear()
        Th.DataBindings.Add(Thuoc_tinh_Th, Doi_tuong, Thuoc_tinh_dt)
    End Sub

    Private Sub TH_THUOC_TINH_SU_DUNG_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
