' A control that shows an XL_DOI_TUONG: setting Doi_tuong binds four controls' Text to its
' properties and copies Duong_dan once, unbound, into Th_Duong_dan.
Imports MOL10

Public Class TH_THUOC_TINH_QUAN_TRI
    Dim Doi_tuong_cuc_bo As XL_DOI_TUONG
    Public Property Doi_tuong As XL_DOI_TUONG
        Get
            Return Doi_tuong_cuc_bo
        End Get
        Set(ByVal value As XL_DOI_TUONG)
            Doi_tuong_cuc_bo = value
            ' Setting Nothing keeps the previous bindings in place.
            If Not value Is Nothing Then
                Ket_buoc()
            End If
        End Set
    End Property
    Private Sub Ket_buoc()
        Ket_buoc(Th_Loai, "Loai", "Text")
        Ket_buoc(TH_Man_hinh, "Man_hinh", "Text")
        Ket_buoc(Th_Nguon, "Nguon", "Text")
        Ket_buoc(Th_Thu_muc_co_so, "Thu_muc_co_so", "Text")

        Th_Duong_dan.Text = Me.Doi_tuong.Duong_dan
    End Sub
    Private Sub Ket_buoc(ByVal Th As Control, ByVal Thuoc_tinh_dt As String, Optional ByVal Thuoc_tinh_Th As String = "Text")
        ' Clearing first is needed because binding the same control property twice throws when
        ' Doi_tuong is reassigned.
        Th.DataBindings.Clear()
        Th.DataBindings.Add(Thuoc_tinh_Th, Doi_tuong, Thuoc_tinh_dt)
    End Sub
    Private Sub TH_THUOC_TINH_QUAN_TRI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Label3_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub
End Class
