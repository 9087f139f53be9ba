Imports MOL10
''' <summary>
''' Lists object classes and reports which one the user has picked.
''' </summary>
Public Class TH_LOP_THANH_PHAN_CHON
#Region "Các sự kiện"
    ''' <summary>
    ''' Chọn thành phần trong lớp biểu diễn đối tượng
    ''' </summary>
    ''' <param name="Lop">lớp đối tượng được chọn</param>
    Public Event Chon_lop_doi_tuong(ByVal Lop As XL_LOP_DOI_TUONG)
#End Region
#Region "Thuộc tính"
    ''' <summary>
    ''' Lớp đối tượng cục bộ.
    ''' </summary>
    Protected Lop_doi_tuong_chon_cuc_bo As XL_LOP_DOI_TUONG
    ''' <summary>
    ''' Lớp đối tượng được chọn
    ''' </summary>
    Public ReadOnly Property Lop_doi_tuong_chon() As XL_LOP_DOI_TUONG
        Get
            ' Returns Nothing when nothing is selected. An item whose Tag is not a class object
            ' makes CType throw.
            Dim Lop_doi_tuong As XL_LOP_DOI_TUONG = Nothing
            If Me.Thanh_phan_chon IsNot Nothing Then
                Lop_doi_tuong = CType(Me.Thanh_phan_chon.Tag, XL_LOP_DOI_TUONG)
            End If
            Return Lop_doi_tuong
        End Get
    End Property
    ''' <summary>
    ''' Thành phần được chọn
    ''' </summary>
    Public ReadOnly Property Thanh_phan_chon() As ListViewItem
        Get
            Dim Thanh_phan As ListViewItem = Nothing
            ' Only the first selected item counts, even if several are selected.
            If Me.Th.SelectedItems.Count > 0 Then
                Thanh_phan = Me.Th.SelectedItems(0)
            End If
            Return Thanh_phan
        End Get
    End Property
#End Region
#Region "Các phương thức"
    ''' <summary>
    ''' Xuất danh sách
    ''' </summary>
    ''' <param name="Danh_sach">Danh sách cần xuất</param>
    Public Sub Xuat(ByVal Danh_sach As ArrayList)
        XL_LOP_DOI_TUONG.Xuat_danh_sach(Me.Th, Danh_sach, Nothing)
    End Sub
    ''' <summary>
    ''' Xuất thành phần lớp đối tượng
    ''' </summary>
    ''' <param name="Lop">Lớp đối tượng cần xuất</param>
    Public Sub Xuat(ByVal Lop As XL_LOP_DOI_TUONG)
        ' Wraps the single class in a one-item list to reuse the list overload.
        Dim Danh_sach As New ArrayList
        Danh_sach.Add(Lop)
        Me.Xuat(Danh_sach)
    End Sub
#End Region
    Private Sub Th_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Th.SelectedIndexChanged
        If Thanh_phan_chon IsNot Nothing Then
            RaiseEvent Chon_lop_doi_tuong(Lop_doi_tuong_chon)
        End If
    End Sub

End Class
