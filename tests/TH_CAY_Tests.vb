''' <summary>
''' The tree control and what it asks of MOL10 and LUU_TRU.
''' </summary>
Public Class TH_CAY_Tests
    Inherits Co_so

    ' An's links run An -> Bình -> Cúc -> An; D has no Ten.
    Private Const Vong As String =
        "<Goc_Vong Ten='Gốc'><A Ma_so='Vong_A' Ten='An' Lien_ket='Vong_B'/><B Ma_so='Vong_B' Ten='Bình' Lien_ket='Vong_C'/>" &
        "<C Ma_so='Vong_C' Ten='Cúc' Lien_ket='Vong_A'/><D/></Goc_Vong>"

    ''' <summary>
    ''' Goc.Con(0) is An. Following forward links from An goes An→Bình→Cúc→An, and the repeated An,
    ''' already on the branch, is shown as a leaf. Following reverse links from An reaches Cúc,
    ''' whose Lien_ket names Vong_A, then Bình, then An again. D has no Ten, so it shows its element
    ''' name.
    ''' </summary>
    <Fact>
    Public Sub Cay_theo_con_lien_ket_thuan_nghich()
        Dim Cay As TH_CAY = Hien(Of TH_CAY)()
        Dim Goc As XL_DOI_TUONG = Doc_xml(Vong)
        Dim An As New ArrayList From {Goc.Con(0)}
        Cay.Co_con = True
        Cay.Xuat(Goc)
        Assert.Equal("Gốc(An,Bình,Cúc,D)", Mo_ta(Cay))
        Cay.Co_con = False
        Cay.Co_lien_ket_thuan = True
        Cay.Xuat(An)
        Assert.Equal("An(Bình(Cúc(An)))", Mo_ta(Cay))
        Cay.Co_lien_ket_thuan = False
        Cay.Co_lien_ket_nghich = True
        Cay.Xuat(An)
        Assert.Equal("An(Cúc(Bình(An)))", Mo_ta(Cay))
    End Sub

    ''' <summary>
    ''' Selecting a node raises Chon_doi_tuong once. Cúc is checked before Gốc, yet the expected
    ''' list is Gốc then Cúc, so Danh_sach_chon is expected in tree order, not in the order of
    ''' checking.
    ''' </summary>
    <Fact>
    Public Sub Chon_va_danh_dau()
        Dim Cay As TH_CAY = Hien(Of TH_CAY)()
        Dim Da_chon As New List(Of String)
        AddHandler Cay.Chon_doi_tuong, Sub(Doi_tuong) Da_chon.Add(Doi_tuong.Ten)
        Cay.Co_con = True
        Cay.Xuat(Doc_xml(Vong))
        Con(Of TreeView)(Cay, "Cay").SelectedNode = Tim_nut(Cay, "Bình")
        Assert.Equal({"Bình"}, Da_chon)
        Assert.Equal("Vong_B", Cay.Doi_tuong_chon.Ma_so)

        Cay.Danh_dau = True
        Tim_nut(Cay, "Cúc").Checked = True
        Tim_nut(Cay, "Gốc").Checked = True
        Assert.Equal({"Gốc", "Cúc"}, Cay.Danh_sach_chon.Cast(Of XL_DOI_TUONG).Select(Function(D) D.Ten))
    End Sub

    ''' <summary>
    ''' The element names here are used by no other test because the set is shared across tests, and
    ''' an XPath search looks at every document in it. "sách" matches two names with case ignored,
    ''' while "HAI" matches only one. "*" and "" bring back the root list. With Báo selected, the
    ''' search looks only under Báo and finds nothing. A string holding "[" is run as XPath, and
    ''' invalid XPath gives an empty tree.
    ''' </summary>
    <Fact>
    Public Sub Hop_tra_cuu()
        Dim Cay As TH_CAY = Hien(Of TH_CAY)()
        ' Before anything is shown, there is no root list to bring back and no list to search in.
        Tra_cuu(Cay, "")
        Tra_cuu(Cay, "sách")
        Assert.Equal("", Mo_ta(Cay))
        Cay.Co_con = True
        Cay.Xuat(Doc_xml("<Kho_Tra_cuu Ten='Thư viện'><Sach_Tra_cuu Ma_so='Tra_cuu_1' Ten='Sách Một'/>" &
                         "<Sach_Tra_cuu Ma_so='Tra_cuu_2' Ten='Sách Hai'/><Bao_Tra_cuu Ten='Báo'/></Kho_Tra_cuu>"))
        Const Goc As String = "Thư viện(Sách Một,Sách Hai,Báo)"
        Tra_cuu(Cay, "sách")
        Assert.Equal("Sách Một,Sách Hai", Mo_ta(Cay))
        Tra_cuu(Cay, "HAI")
        Assert.Equal("Sách Hai", Mo_ta(Cay))
        Tra_cuu(Cay, "*")
        Assert.Equal(Goc, Mo_ta(Cay))
        Con(Of TreeView)(Cay, "Cay").SelectedNode = Tim_nut(Cay, "Báo")
        Tra_cuu(Cay, "sách")
        Assert.Equal("", Mo_ta(Cay))
        Tra_cuu(Cay, "//Sach_Tra_cuu[@Ma_so='Tra_cuu_2']")
        Assert.Equal("Sách Hai", Mo_ta(Cay))
        Tra_cuu(Cay, "")
        Assert.Equal(Goc, Mo_ta(Cay))
        ' The rebuilt tree has no selection, so the search runs in the list shown.
        Tra_cuu(Cay, "sách")
        Assert.Equal("Sách Một,Sách Hai", Mo_ta(Cay))
        Tra_cuu(Cay, "//Sach_Tra_cuu[")
        Assert.Equal("", Mo_ta(Cay))
    End Sub

    <Fact>
    Public Sub Thuc_don_dong()
        Dim Cay As TH_CAY = Hien(Of TH_CAY)()
        ' The tests below click menu items by these texts, so renaming an item breaks them.
        Assert.Equal({"Cho tra cuu", "Cho chon dang the hien", "Khoi tao XML", "Doc cong", "Khoi tao thu muc", "Tao goc"},
                     Con(Of TreeView)(Cay, "Cay").ContextMenuStrip.Items.Cast(Of ToolStripItem).Select(Function(Muc) Muc.Text))
        Bam_thuc_don(Cay, "Cho tra cuu")
        Assert.True(Con(Of TextBox)(Cay, "Th_Chuoi_tra_cuu").Visible)
        Bam_thuc_don(Cay, "Cho tra cuu")
        Assert.False(Con(Of TextBox)(Cay, "Th_Chuoi_tra_cuu").Visible)
        Bam_thuc_don(Cay, "Cho chon dang the hien")
        Assert.True(Con(Of Panel)(Cay, "Th_Dang_the_hien").Visible)
        ' The layout panel is expected to sit above the tree rather than overlap it.
        Assert.True(Con(Of TreeView)(Cay, "Cay").Top >= Con(Of Panel)(Cay, "Th_Dang_the_hien").Bottom)
    End Sub

    ' "Khoi tao XML" hands the chosen file to Doc and shows what it gives, if anything.
    <Fact>
    Public Sub Khoi_tao_XML()
        ' The menu item needs a file dialog, so the test calls Doc directly. An element left
        ' unclosed makes the XML not well-formed, so Doc gives Nothing.
        Dim Cay As TH_CAY = Hien(Of TH_CAY)()
        Cay.Co_con = True
        Cay.Xuat(Doc_xml("<Goc_XML Ten='Một'><Con_XML Ten='Hai'/></Goc_XML>"))
        Assert.Equal("Một(Hai)", Mo_ta(Cay))
        Assert.Null(Doc_xml("<Goc_XML><Hong></Goc_XML>"))
    End Sub

    ' "Doc cong" hands the chosen folder to Doc_danh_sach and shows the list with forward links.
    <Fact>
    Public Sub Doc_cong()
        ' b.xml is written first, yet A comes first in the result because Doc_danh_sach sorts by
        ' name. hong.xml is not well-formed and khac.txt does not match *.xml, so both are left
        ' out. Bê links to nothing, so it is a leaf under A.
        Ghi("cong/b.xml", "<Tep_Cong Ma_so='Cong_B' Ten='Bê'/>")
        Ghi("cong/a.xml", "<Tep_Cong Ma_so='Cong_A' Ten='A' Lien_ket='Cong_B'/>")
        Ghi("cong/hong.xml", "<Tep_Cong>")
        Ghi("cong/khac.txt", "<Tep_Cong Ten='Khác'/>")
        Dim Cay As TH_CAY = Hien(Of TH_CAY)()
        Cay.Co_lien_ket_thuan = True
        Cay.Xuat(XL_DOI_TUONG.Doc_danh_sach(Path.Combine(Thu_muc_tam, "cong")))
        Assert.Equal("A(Bê),Bê", Mo_ta(Cay))
    End Sub

    ' "Khoi tao thu muc" hands the tag name and folder to Tiep_nhan_thu_muc_phan_cap.
    <Fact>
    Public Sub Khoi_tao_thu_muc()
        ' w is created after x but shown first because of the ordinal sort. y's Nguon is relative
        ' ("x/y"), and Duong_dan joins it to the base folder. With False, x is shown without y. ""
        ' is not a valid XML name, so the result is Nothing.
        Dim Goc As String = Path.Combine(Thu_muc_tam, "goc")
        Directory.CreateDirectory(Path.Combine(Goc, "x", "y"))
        Directory.CreateDirectory(Path.Combine(Goc, "w"))
        Dim Cay As TH_CAY = Hien(Of TH_CAY)()
        Cay.Co_con = True
        Cay.Xuat(XL_DOI_TUONG.Tiep_nhan_thu_muc_phan_cap(Goc, "Thu_muc", True))
        Assert.Equal("goc(w,x(y))", Mo_ta(Cay))
        Dim Y As XL_DOI_TUONG = Tim_nut(Cay, "y").Tag
        Assert.Equal("Thu_muc", Y.Loai)
        Assert.Equal(Path.Combine("x", "y"), Y.Nguon)
        Assert.Equal(Path.Combine(Goc, "x", "y"), Y.Duong_dan)
        Assert.Equal(Directory.GetLastWriteTime(Y.Duong_dan).ToString("yyyy-MM-dd HH:mm:ss"), Y.Ngay_cap_nhat)

        Cay.Xuat(XL_DOI_TUONG.Tiep_nhan_thu_muc_phan_cap(Goc, "Thu_muc", False))
        Assert.Equal("goc(w,x)", Mo_ta(Cay))
        Assert.Null(XL_DOI_TUONG.Tiep_nhan_thu_muc_phan_cap(Goc, "", True))
    End Sub

    <Fact>
    Public Sub Tao_goc()
        ' With no selection, "Tao goc" leaves the tree as it is. With An selected, An becomes the
        ' root, and "*" afterwards brings back that new root rather than Gốc.
        Dim Cay As TH_CAY = Hien(Of TH_CAY)()
        Cay.Co_con = True
        Cay.Xuat(Doc_xml("<Goc_Tao_goc Ten='Gốc'><A Ten='An'><B Ten='Bình'/></A></Goc_Tao_goc>"))
        Bam_thuc_don(Cay, "Tao goc")
        Assert.Equal("Gốc(An(Bình))", Mo_ta(Cay))
        Con(Of TreeView)(Cay, "Cay").SelectedNode = Tim_nut(Cay, "An")
        Bam_thuc_don(Cay, "Tao goc")
        Assert.Equal("An(Bình)", Mo_ta(Cay))
        Tra_cuu(Cay, "bình")
        Tra_cuu(Cay, "*")
        Assert.Equal("An(Bình)", Mo_ta(Cay))
    End Sub

    ' Reading a file again replaces its earlier copy in the set, so links are not counted twice.
    <Fact>
    Public Sub Doc_lai_thay_ban_cu()
        ' The second Doc of the same file has the same BaseURI, so the first copy leaves the set.
        ' Without that removal, B would be found twice and the count would be 2.
        Dim Ten_tap_tin As String = Ghi("lai.xml", "<Goc_L><A Ma_so='L_A'/><B Ma_so='L_B' Lien_ket='L_A'/></Goc_L>")
        XL_DOI_TUONG.Doc(Ten_tap_tin)
        Dim A As XL_DOI_TUONG = XL_DOI_TUONG.Doc(Ten_tap_tin).Con(0)
        Assert.Equal(1, A.Lien_ket_nghich.Count)
    End Sub
End Class
