Imports System.Xml
''' <summary>
''' The list, class, content and property views, and the example.
''' </summary>
Public Class Views_Tests
    Inherits Co_so

    ''' <summary>
    ''' The document is not added to the set, so these items take no part in links or XPath
    ''' searches.
    ''' </summary>
    Private Shared Function Phan_tu(ByVal Xml As String) As XmlElement
        Dim Tai_lieu As New XmlDocument
        Tai_lieu.LoadXml(Xml)
        Return Tai_lieu.DocumentElement
    End Function

    <Fact>
    Public Sub Danh_sach_bieu_tuong()
        Dim Th As TH_DU_LIEU_DANH_SACH = Hien(Of TH_DU_LIEU_DANH_SACH)()
        Dim Danh_sach As New ArrayList
        For Each Ten As String In {"Một", "Hai", "Ba"}
            Danh_sach.Add(New XL_DU_LIEU(Phan_tu("<D Ten='" & Ten & "'/>")))
        Next
        Th.Xuat(Danh_sach)
        ' The labels are 100 px wide and placed side by side, so three items sit at left positions
        ' 0, 100 and 200. Tag holds the very item from the list.
        Assert.Equal({"Một@0", "Hai@100", "Ba@200"}, Th.Controls.Cast(Of Control).Select(Function(C) C.Text & "@" & C.Left))
        Assert.Same(Danh_sach(2), Th.Controls(2).Tag)
    End Sub

    <Fact>
    Public Sub Chon_lop()
        Dim Th As TH_LOP_THANH_PHAN_CHON = Hien(Of TH_LOP_THANH_PHAN_CHON)()
        Dim Da_chon As XL_LOP_DOI_TUONG = Nothing
        AddHandler Th.Chon_lop_doi_tuong, Sub(Lop) Da_chon = Lop
        Dim Sach As New XL_LOP_DOI_TUONG With {.Ten = "Sách"}
        Th.Xuat(New ArrayList From {New XL_LOP_DOI_TUONG With {.Ten = "Báo"}, Sach})
        Dim Danh_sach As ListView = Con(Of ListView)(Th, "Th")
        Assert.Equal({"Báo", "Sách"}, Danh_sach.Items.Cast(Of ListViewItem).Select(Function(Muc) Muc.Text))
        ' DoEvents lets the selection event run before the handler's result is checked.
        Danh_sach.Items(1).Selected = True
        Application.DoEvents()
        Assert.Same(Sach, Da_chon)
        Assert.Same(Sach, Th.Lop_doi_tuong_chon)
        ' Passing a single class refills the list rather than appending to it, leaving one item.
        Th.Xuat(Sach)
        Assert.Equal(1, Danh_sach.Items.Count)
    End Sub

    <Fact>
    Public Sub Noi_dung_HTML()
        Dim Th As TH_NOI_DUNG = Hien(Of TH_NOI_DUNG)()
        Dim Noi_dung As New XL_NOI_DUNG With {.Chuoi = "<html><body>Xin chào</body></html>"}
        ' Only the round trip of the content object is checked here.
        Th.Noi_dung = Noi_dung
        Assert.Same(Noi_dung, Th.Noi_dung)
    End Sub

    <Fact>
    Public Sub Noi_dung_RTF()
        Dim Th As TH_NOI_DUNG_RTF = Hien(Of TH_NOI_DUNG_RTF)()
        Dim Hop As RichTextBox = Con(Of RichTextBox)(Th, "Th")
        Dim Noi_dung As New XL_NOI_DUNG With {.Chuoi = "{\rtf1\ansi Xin chao\par}"}
        Th.Noi_dung = Noi_dung
        Assert.Equal("Xin chao", Hop.Text.Trim())
        Hop.Text = "Tam biet"
        ' The edit reaches the same XL_NOI_DUNG object only after the field is left. Contains is
        ' used because the RTF written back wraps the text in control words.
        Roi_o(Hop)
        Assert.Contains("Tam biet", Noi_dung.Chuoi)
        ' A new content object replaces the text shown.
        Th.Noi_dung = New XL_NOI_DUNG With {.Chuoi = "{\rtf1\ansi Moi\par}"}
        Assert.Equal("Moi", Hop.Text.Trim())
    End Sub

    <Fact>
    Public Sub Thuoc_tinh_su_dung()
        Dim Th As TH_THUOC_TINH_SU_DUNG = Hien(Of TH_THUOC_TINH_SU_DUNG)()
        Dim Doi_tuong As New XL_DOI_TUONG(Phan_tu("<Sach Ma_so='S1' Ten='Kiều' Ngay_tao_lap='2026-01-05' Tom_tat='Thơ'/>"))
        Th.Doi_tuong = Doi_tuong
        Assert.Equal("Kiều", Con(Of TextBox)(Th, "Th_Ten").Text)
        Assert.Equal("2026-01-05", Con(Of TextBox)(Th, "Th_Ngay_tao_lap").Text)
        ' An absent attribute reads as "", so the field is empty.
        Assert.Equal("", Con(Of TextBox)(Th, "TH_Thuoc_tinh_khac").Text)
        Con(Of TextBox)(Th, "Th_Tom_tat").Text = "Truyện thơ"
        Roi_o(Th)
        Assert.Equal("Truyện thơ", Doi_tuong.Tom_tat)
        ' Assigning another object refreshes the fields.
        Th.Doi_tuong = New XL_DOI_TUONG(Phan_tu("<Sach Ma_so='S2'/>"))
        Assert.Equal("S2", Con(Of TextBox)(Th, "Th_Ma_so").Text)
    End Sub

    <Fact>
    Public Sub Thuoc_tinh_quan_tri()
        Dim Th As TH_THUOC_TINH_QUAN_TRI = Hien(Of TH_THUOC_TINH_QUAN_TRI)()
        Dim Doi_tuong As New XL_DOI_TUONG(Phan_tu("<Sach Man_hinh='Doc' Nguon='kieu.rtf' Thu_muc_co_so='kho'/>"))
        Th.Doi_tuong = Doi_tuong
        Assert.Equal("Sach", Con(Of TextBox)(Th, "Th_Loai").Text)
        Assert.Equal("Doc", Con(Of TextBox)(Th, "TH_Man_hinh").Text)
        Assert.Equal(Path.Combine("kho", "kieu.rtf"), Con(Of TextBox)(Th, "Th_Duong_dan").Text)
        Con(Of TextBox)(Th, "Th_Nguon").Text = "mau.rtf"
        Roi_o(Th)
        Assert.Equal("mau.rtf", Doi_tuong.Nguon)
        ' The path field is expected to keep its earlier value after Nguon is edited.
        Assert.Equal(Path.Combine("kho", "kieu.rtf"), Con(Of TextBox)(Th, "Th_Duong_dan").Text)
    End Sub

    <Fact>
    Public Sub Thuoc_tinh_du_lieu()
        Dim Th As TH_THUOC_TINH_DU_LIEU = Hien(Of TH_THUOC_TINH_DU_LIEU)()
        Dim Du_lieu As New XL_DU_LIEU(Phan_tu("<Muc Ma_so='M1' Ngay_cap_nhat='2026-02-01'/>"))
        ' A plain XL_DU_LIEU is enough for this view, so XL_DOI_TUONG is not needed.
        Th.Du_lieu = Du_lieu
        Assert.Equal("2026-02-01", Con(Of TextBox)(Th, "Th_Ngay_cap_nhat").Text)
        Con(Of TextBox)(Th, "Th_Ten").Text = "Mục một"
        Roi_o(Th)
        Assert.Equal("Mục một", Du_lieu.Ten)
    End Sub

    ' The example is a window that stays open until the user closes it.
    <Fact>
    Public Sub Vi_du_mo_cua_so()
        ' The example runs under mono. WaitForExit returning False means the process was still
        ' running after 5 seconds, so its window stayed open. Kill in Finally ends the process
        ' even when the assertion fails.
        Dim Tien_trinh As Process = Process.Start(New ProcessStartInfo("mono", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "VI_DU.exe")) With {.UseShellExecute = False})
        Try
            Assert.False(Tien_trinh.WaitForExit(5000))
        Finally
            Tien_trinh.Kill()
        End Try
    End Sub
End Class
