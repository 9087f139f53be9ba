''' <summary>
''' Contract for a selection view: Xuat shows a list or one object, Chon_doi_tuong reports a pick,
''' and properties expose the current selection.
''' </summary>
Public Interface GD_CHON_DOI_TUONG
    Event Chon_doi_tuong(ByVal Doi_tuong As MOL10.XL_DOI_TUONG)
    Sub Xuat(ByVal Danh_sach As ArrayList, Optional ByVal Luu_goc As Boolean = True)
    Sub Xuat(ByVal Doi_tuong As MOL10.XL_DOI_TUONG)
    ReadOnly Property Danh_sach_chon() As ArrayList
    ReadOnly Property Doi_tuong_chon() As MOL10.XL_DOI_TUONG
    Property Danh_dau() As Boolean
End Interface
