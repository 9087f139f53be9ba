Imports MOL10
Public Class TH_DU_LIEU_DANH_SACH
#Region "Các phương thức"
    ''' <summary>
    ''' Xuất danh sách
    ''' </summary>
    ''' <param name="Danh_sach">Danh sách cần xuất</param>
    Public Sub Xuat(ByVal Danh_sach As ArrayList)
        Dim i As Integer
        Dim Du_lieu As XL_DU_LIEU
        Dim Dieu_khien As Control
        Me.Controls.Clear()
        For Each Du_lieu In Danh_sach
            ' IndexOf returns the first equal entry, so a repeated item overlaps its first copy;
            ' the third item sits at x = 200.
            i = Danh_sach.IndexOf(Du_lieu)
            Dieu_khien = Du_lieu.The_hien_bieu_tuong(Nothing)
            Dieu_khien.Location = New Point(i * 100, 0)
            Me.Controls.Add(Dieu_khien)
        Next
    End Sub
#End Region

End Class
