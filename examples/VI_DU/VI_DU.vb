''' <summary>
''' Hosts the library as a user's program does: the MH window with a tree on the left and the
''' object's usage and admin properties on the right, following the tree's selection.
''' </summary>
Module VI_DU
    Sub Main()
        Dim Man_hinh As New THE_HIEN.MH
        Dim Cay As New THE_HIEN.TH_CAY
        Dim Su_dung As New THE_HIEN.TH_THUOC_TINH_SU_DUNG
        Dim Quan_tri As New THE_HIEN.TH_THUOC_TINH_QUAN_TRI
        Man_hinh.Text = "VI_DU"
        Man_hinh.ClientSize = New System.Drawing.Size(960, 560)
        Cay.Dock = DockStyle.Fill
        Su_dung.Dock = DockStyle.Top
        Quan_tri.Dock = DockStyle.Top
        Dim Ben_phai As New Panel With {.Dock = DockStyle.Right, .Width = 560, .AutoScroll = True}
        Ben_phai.Controls.Add(Quan_tri)
        Ben_phai.Controls.Add(Su_dung)
        Man_hinh.Controls.Add(Cay)
        Man_hinh.Controls.Add(Ben_phai)
        AddHandler Cay.Chon_doi_tuong, Sub(Doi_tuong As MOL10.XL_DOI_TUONG)
                                           Su_dung.Doi_tuong = Doi_tuong
                                           Quan_tri.Doi_tuong = Doi_tuong
                                       End Sub
        Application.Run(Man_hinh)
    End Sub
End Module
