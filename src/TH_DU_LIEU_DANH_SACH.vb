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
        ' Each call makes new labels, so the old ones are disposed, not only removed.
        For i = Me.Controls.Count - 1 To 0 Step -1
            Me.Controls(i).Dispose()
        Next
        Me.Controls.Clear()
        For Each Du_lieu In Danh_sach
            ' Each item sits 100 px right of the one before it, a repeated item too; the third at x = 200.
            i = Me.Controls.Count
            Dieu_khien = Du_lieu.The_hien_bieu_tuong(Nothing)
            Dieu_khien.Location = New Point(i * 100, 0)
            Me.Controls.Add(Dieu_khien)
        Next
    End Sub
#End Region

End Class
