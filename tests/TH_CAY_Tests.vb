''' <summary>
''' The tree control and what it asks of MOL10 and LUU_TRU (jobs J1 to J8).
''' </summary>
Public Class TH_CAY_Tests
    Inherits Co_so

    ' An's links run An -> Bình -> Cúc -> An; D has no Ten.
    Private Const Vong As String =
        "<Goc_J1 Ten='Gốc'><A Ma_so='J1_A' Ten='An' Lien_ket='J1_B'/><B Ma_so='J1_B' Ten='Bình' Lien_ket='J1_C'/>" &
        "<C Ma_so='J1_C' Ten='Cúc' Lien_ket='J1_A'/><D/></Goc_J1>"

    <Fact>
    Public Sub J1_Cay_theo_con_lien_ket_thuan_nghich()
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

    <Fact>
    Public Sub J2_Chon_va_danh_dau()
        Dim Cay As TH_CAY = Hien(Of TH_CAY)()
        Dim Da_chon As New List(Of String)
        AddHandler Cay.Chon_doi_tuong, Sub(Doi_tuong) Da_chon.Add(Doi_tuong.Ten)
        Cay.Co_con = True
        Cay.Xuat(Doc_xml(Vong))
        Con(Of TreeView)(Cay, "Cay").SelectedNode = Tim_nut(Cay, "Bình")
        Assert.Equal({"Bình"}, Da_chon)
        Assert.Equal("J1_B", Cay.Doi_tuong_chon.Ma_so)

        Cay.Danh_dau = True
        Tim_nut(Cay, "Cúc").Checked = True
        Tim_nut(Cay, "Gốc").Checked = True
        Assert.Equal({"Gốc", "Cúc"}, Cay.Danh_sach_chon.Cast(Of XL_DOI_TUONG).Select(Function(D) D.Ten))
    End Sub

    <Fact>
    Public Sub J3_Tra_cuu()
        Dim Cay As TH_CAY = Hien(Of TH_CAY)()
        ' Before anything is shown, there is no root list to bring back and no list to search in.
        Tra_cuu(Cay, "")
        Tra_cuu(Cay, "sách")
        Assert.Equal("", Mo_ta(Cay))
        Cay.Co_con = True
        Cay.Xuat(Doc_xml("<Kho_J3 Ten='Thư viện'><Sach_J3 Ma_so='J3_1' Ten='Sách Một'/>" &
                         "<Sach_J3 Ma_so='J3_2' Ten='Sách Hai'/><Bao_J3 Ten='Báo'/></Kho_J3>"))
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
        Tra_cuu(Cay, "//Sach_J3[@Ma_so='J3_2']")
        Assert.Equal("Sách Hai", Mo_ta(Cay))
        Tra_cuu(Cay, "")
        Assert.Equal(Goc, Mo_ta(Cay))
        ' The rebuilt tree has no selection, so the search runs in the list shown.
        Tra_cuu(Cay, "sách")
        Assert.Equal("Sách Một,Sách Hai", Mo_ta(Cay))
        Tra_cuu(Cay, "//Sach_J3[")
        Assert.Equal("", Mo_ta(Cay))
    End Sub

    <Fact>
    Public Sub J4_Thuc_don_dong()
        Dim Cay As TH_CAY = Hien(Of TH_CAY)()
        Assert.Equal({"Cho tra cuu", "Cho chon dang the hien", "Khoi tao XML", "Doc cong", "Khoi tao thu muc", "Tao goc"},
                     Con(Of TreeView)(Cay, "Cay").ContextMenuStrip.Items.Cast(Of ToolStripItem).Select(Function(Muc) Muc.Text))
        Bam_thuc_don(Cay, "Cho tra cuu")
        Assert.True(Con(Of TextBox)(Cay, "Th_Chuoi_tra_cuu").Visible)
        Bam_thuc_don(Cay, "Cho tra cuu")
        Assert.False(Con(Of TextBox)(Cay, "Th_Chuoi_tra_cuu").Visible)
        Bam_thuc_don(Cay, "Cho chon dang the hien")
        Assert.True(Con(Of Panel)(Cay, "Th_Dang_the_hien").Visible)
        Assert.True(Con(Of TreeView)(Cay, "Cay").Top >= Con(Of Panel)(Cay, "Th_Dang_the_hien").Bottom)
    End Sub

    ' "Khoi tao XML" hands the chosen file to Doc and shows what it gives, if anything.
    <Fact>
    Public Sub J5_Khoi_tao_XML()
        Dim Cay As TH_CAY = Hien(Of TH_CAY)()
        Cay.Co_con = True
        Cay.Xuat(Doc_xml("<Goc_J5 Ten='Một'><Con_J5 Ten='Hai'/></Goc_J5>"))
        Assert.Equal("Một(Hai)", Mo_ta(Cay))
        Assert.Null(Doc_xml("<Goc_J5><Hong></Goc_J5>"))
    End Sub

    ' "Doc cong" hands the chosen folder to Doc_danh_sach and shows the list with forward links.
    <Fact>
    Public Sub J6_Doc_cong()
        Ghi("cong/b.xml", "<Tep_J6 Ma_so='J6_B' Ten='Bê'/>")
        Ghi("cong/a.xml", "<Tep_J6 Ma_so='J6_A' Ten='A' Lien_ket='J6_B'/>")
        Ghi("cong/hong.xml", "<Tep_J6>")
        Ghi("cong/khac.txt", "<Tep_J6 Ten='Khác'/>")
        Dim Cay As TH_CAY = Hien(Of TH_CAY)()
        Cay.Co_lien_ket_thuan = True
        Cay.Xuat(XL_DOI_TUONG.Doc_danh_sach(Path.Combine(Thu_muc_tam, "cong")))
        Assert.Equal("A(Bê),Bê", Mo_ta(Cay))
    End Sub

    ' "Khoi tao thu muc" hands the tag name and folder to Tiep_nhan_thu_muc_phan_cap.
    <Fact>
    Public Sub J7_Khoi_tao_thu_muc()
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
    Public Sub J8_Tao_goc()
        Dim Cay As TH_CAY = Hien(Of TH_CAY)()
        Cay.Co_con = True
        Cay.Xuat(Doc_xml("<Goc_J8 Ten='Gốc'><A Ten='An'><B Ten='Bình'/></A></Goc_J8>"))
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
        Dim Ten_tap_tin As String = Ghi("lai.xml", "<Goc_L><A Ma_so='L_A'/><B Ma_so='L_B' Lien_ket='L_A'/></Goc_L>")
        XL_DOI_TUONG.Doc(Ten_tap_tin)
        Dim A As XL_DOI_TUONG = XL_DOI_TUONG.Doc(Ten_tap_tin).Con(0)
        Assert.Equal(1, A.Lien_ket_nghich.Count)
    End Sub
End Class
