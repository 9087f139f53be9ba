''' <summary>
''' A class of objects, known by its name.
''' </summary>
Public Class XL_LOP_DOI_TUONG
    Public Property Ten() As String
    '------------------------------------------------------------------------------
    ''' <summary>
    ''' Fills Th anew: one item per class, Text = Ten, Tag = the class.
    ''' </summary>
    ''' <param name="Hinh">Small images for the items; Nothing for none.</param>
    Public Shared Sub Xuat_danh_sach(ByVal Th As ListView, ByVal Danh_sach As ArrayList, ByVal Hinh As ImageList)
        Th.Items.Clear()
        Th.SmallImageList = Hinh
        For Each Lop As XL_LOP_DOI_TUONG In Danh_sach
            Th.Items.Add(Lop.Ten).Tag = Lop
        Next
    End Sub
End Class
