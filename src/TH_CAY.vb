''' <summary>
''' A tree-view control that shows MOL10.XL_DOI_TUONG objects as nodes, lets the user pick one or
''' check several, and raises Chon_doi_tuong on each selection change. Every loading path (a read
''' file, a folder list, a folder hierarchy, the current selection) ends in Xuat. Xuat clears the
''' tree, keeps the shown list in Cay.Tag and, for root loads, in Me.Tag, then builds nodes
''' according to the three option checkboxes. Each node's Tag holds its object, which Doi_tuong_chon
''' and Danh_sach_chon read back. The search box uses Cay.Tag and Me.Tag to narrow results or to
''' return to the root list.
''' </summary>
Public Class TH_CAY
    Implements GD_CHON_DOI_TUONG

    Public Event Chon_doi_tuong As GD_CHON_DOI_TUONG.Chon_doi_tuongEventHandler Implements GD_CHON_DOI_TUONG.Chon_doi_tuong
    '----------------------------------------------------------------------------------
    Private Ten_lop_cuc_bo, Ten_lop_lien_ket_thuan_cuc_bo, Ten_lop_lien_ket_nghich_cuc_bo As String
    ' Thuộc tính: Tên lớp lưu trữ
    Public Property Ten_lop() As String
        Get
            Return Ten_lop_cuc_bo
        End Get
        Set(ByVal Gia_tri As String)
            Ten_lop_cuc_bo = Gia_tri
        End Set
    End Property
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Property Ten_lop_lien_ket_thuan() As String
        Get
            Return Ten_lop_lien_ket_thuan_cuc_bo
        End Get
        Set(ByVal Gia_tri As String)
            Ten_lop_lien_ket_thuan_cuc_bo = Gia_tri
        End Set
    End Property
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Property Ten_lop_lien_ket_nghich() As String
        Get
            Return Ten_lop_lien_ket_nghich_cuc_bo
        End Get
        Set(ByVal Gia_tri As String)
            Ten_lop_lien_ket_nghich_cuc_bo = Gia_tri
        End Set
    End Property
    '------------------------------------------------------------------------------
    Public Property Co_con() As Boolean
        Get
            ' The option flags live in checkboxes, so the user can change them directly. Only the
            ' next Xuat call picks up the new values; nodes already built are not redrawn.
            Return Th_Co_con.Checked
        End Get
        Set(ByVal Gia_tri As Boolean)
            Th_Co_con.Checked = Gia_tri
        End Set
    End Property
    '---------------------------------------------------------------------------------
    Dim Co_lien_ket_thuan_cuc_bo As Boolean = False
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Property Co_lien_ket_thuan() As Boolean
        Get
            Return Th_Co_lien_ket_thuan.Checked
        End Get
        Set(ByVal Gia_tri As Boolean)
            Th_Co_lien_ket_thuan.Checked = Gia_tri
        End Set
    End Property
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Property Co_lien_ket_nghich() As Boolean
        Get
            Return Th_Co_lien_ket_nghich.Checked
        End Get
        Set(ByVal Gia_tri As Boolean)
            Th_Co_lien_ket_nghich.Checked = Gia_tri
        End Set
    End Property
    '------------------------------------------------------------------------------
    Public Property Tra_cuu() As Boolean
        Get
            ' Visibility of the search box doubles as the on/off state, which Xl_Cho_tra_cuu
            ' flips.
            Return Th_Chuoi_tra_cuu.Visible
        End Get
        Set(ByVal Gia_tri As Boolean)
            Th_Chuoi_tra_cuu.Visible = Gia_tri
        End Set
    End Property
    '------------------------------------------------------------------------------
    Public Property Chon_dang_the_hien() As Boolean
        Get
            Return Th_Dang_the_hien.Visible
        End Get
        Set(ByVal Gia_tri As Boolean)
            Th_Dang_the_hien.Visible = Gia_tri
        End Set
    End Property
    '------------------------------------------------------------------------------
    Private Sub TH_CAY_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The context menu is built from this control. After that, every option is switched off,
        ' so the first load shows bare objects, and the search box and display-choice control
        ' start hidden.
        Me.Cay.ContextMenuStrip = MOL10.XL_DOI_TUONG.Thuc_don_dong_doi_tuong(Me)
        Me.Co_con = False
        Me.Co_lien_ket_thuan = False
        Me.Co_lien_ket_nghich = False
        Me.Chon_dang_the_hien = False
        Me.Tra_cuu = False
    End Sub
    '------------------------------------------------------------------------------
    Private Sub Cay_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles Cay.AfterSelect
        ' By the time AfterSelect fires, SelectedNode is already the new node, so Doi_tuong_chon
        ' returns its object, or Nothing.
        RaiseEvent Chon_doi_tuong(Doi_tuong_chon)
    End Sub
    '------------------------------------------------------------------------------
    Public Sub Xl_Cho_tra_cuu()
        Tra_cuu = Not Tra_cuu
    End Sub
    '------------------------------------------------------------------------------
    Public Sub Xl_Cho_chon_dang_the_hien()
        Chon_dang_the_hien = Not Chon_dang_the_hien
    End Sub
    '------------------------------------------------------------------------------
    Public Sub Xl_Khoi_tao_XML()
        Dim Ten_tap_tin As String = LUU_TRU.LT_TAP_TIN.Chon_tap_tin_doc("", "")
        ' An empty file name skips loading and leaves the tree unchanged.
        If Ten_tap_tin <> "" Then
            Dim Doi_tuong As MOL10.XL_DOI_TUONG = MOL10.XL_DOI_TUONG.Doc(Ten_tap_tin)
            If Doi_tuong IsNot Nothing Then
                Xuat(Doi_tuong)
            End If
        End If
    End Sub
    '------------------------------------------------------------------------------
    Public Sub Xl_Doc_cong()
        Dim Ten_thu_muc As String = LUU_TRU.LT_THU_MUC.Chon_thu_muc
        If Ten_thu_muc <> "" Then

            Dim Danh_sach As System.Collections.ArrayList = MOL10.XL_DOI_TUONG.Doc_danh_sach(Ten_thu_muc)
            ' Showing a folder's list forces children off and forward links on, overriding
            ' whatever the checkboxes held. An empty list leaves the tree as it was.
            If Danh_sach.Count > 0 Then
                Me.Co_con = False
                Me.Co_lien_ket_thuan = True
                Xuat(Danh_sach)
            End If
        End If
    End Sub
    '------------------------------------------------------------------------------
    Public Sub Xl_Khoi_tao_thu_muc()
        ' The name is asked for before the folder, so it is requested even if no folder is then
        ' chosen.
        Dim Ten_the As String = InputBox("Tên thẻ", , "")
        Dim Ten_thu_muc As String = LUU_TRU.LT_THU_MUC.Chon_thu_muc
        If Ten_thu_muc <> "" Then
            Dim Doi_tuong As MOL10.XL_DOI_TUONG = MOL10.XL_DOI_TUONG.Tiep_nhan_thu_muc_phan_cap(Ten_thu_muc, Ten_the, True)
            If Doi_tuong IsNot Nothing Then
                Xuat(Doi_tuong)
            End If
        End If
    End Sub
    '------------------------------------------------------------------------------
    Public Sub Xl_Tao_goc()
        If Doi_tuong_chon IsNot Nothing Then
            ' Re-roots the tree at the selected object. Because Xuat's Luu_goc defaults to True,
            ' this object becomes the root list that an empty or "*" search brings back.
            Xuat(Doi_tuong_chon)
        End If
    End Sub
    '------------------------------------------------------------------------------
    Public ReadOnly Property Nut_chon() As TreeNode
        Get
            Return Cay.SelectedNode
        End Get
    End Property
    '------------------------------------------------------------------------------
    Public Property Danh_dau() As Boolean Implements GD_CHON_DOI_TUONG.Danh_dau
        Get
            ' Danh_sach_chon finds checked nodes only while checkboxes are shown.
            Return Cay.CheckBoxes
        End Get
        Set(ByVal Gia_tri As Boolean)
            Cay.CheckBoxes = Gia_tri
        End Set
    End Property
    '------------------------------------------------------------------------------
    Public ReadOnly Property Danh_sach_chon() As System.Collections.ArrayList Implements GD_CHON_DOI_TUONG.Danh_sach_chon
        Get
            Dim Kq As New System.Collections.ArrayList
            ' Each top-level node is walked depth-first, so results come in tree order with
            ' parents before their children.
            For Each Th As TreeNode In Cay.Nodes
                Kq.AddRange(Danh_sach_the_hien_chon(Th))
            Next
            Return Kq
        End Get
    End Property
    '------------------------------------------------------------------------------
    Public ReadOnly Property Doi_tuong_chon() As MOL10.XL_DOI_TUONG Implements GD_CHON_DOI_TUONG.Doi_tuong_chon
        Get
            Dim Kq As MOL10.XL_DOI_TUONG = Nothing
            If Nut_chon IsNot Nothing Then
                ' Gives the object stored on the node when The_hien_nut built it.
                Kq = CType(Nut_chon.Tag, MOL10.XL_DOI_TUONG)
            End If
            Return Kq
        End Get
    End Property
    '--------------------------------------------
    Public Sub Xuat(ByVal Doi_tuong As MOL10.XL_DOI_TUONG) Implements GD_CHON_DOI_TUONG.Xuat
        Dim Danh_sach As New System.Collections.ArrayList
        ' Wrapping the single object lets both overloads share one path. The default Luu_goc of
        ' True makes it the new root.
        Danh_sach.Add(Doi_tuong)
        Xuat(Danh_sach)
    End Sub
    '------------------------------------------------------------------------------
    Public Sub Xuat(ByVal Danh_sach As System.Collections.ArrayList, Optional ByVal Luu_goc As Boolean = True) Implements GD_CHON_DOI_TUONG.Xuat

        ' Clearing first means every call replaces the whole tree rather than appending to it.
        Cay.Nodes.Clear()
        ' Mono keeps a removed node as SelectedNode, so the selection is dropped by hand.
        Cay.SelectedNode = Nothing
        ' Cay.Tag always holds the list now shown, and it is the scope of a search made with no
        ' selection.
        Cay.Tag = Danh_sach 'Luu lại danh sách để tra cứu
        If Luu_goc Then
            ' Search results pass False here, so Me.Tag keeps the last root list for an empty or
            ' "*" search to restore.
            Me.Tag = Danh_sach
        End If
        For Each Doi_tuong As MOL10.XL_DOI_TUONG In Danh_sach
            ' The flags are read here, at build time. Each object builds its own node subtree,
            ' whose Tags the selection properties rely on.
            Cay.Nodes.Add(Doi_tuong.The_hien_nut(Co_con, Co_lien_ket_thuan, Co_lien_ket_nghich, Nothing))
        Next
        ' Expanding everything makes nested and checked nodes visible at once.
        Cay.ExpandAll() 'Mở thẻ phụ
    End Sub
    '------------------------------------------------------------------------------
    Private Function Danh_sach_the_hien_chon(ByVal Th As TreeNode) As System.Collections.ArrayList
        Dim Kq As New System.Collections.ArrayList
        ' A node's own object is added before its descendants, and children are searched whether
        ' or not the parent is checked. For example, an unchecked root with checked children A and
        ' B gives [A, B].
        If Th.Checked Then
            Kq.Add(Th.Tag)
        End If
        For Each The_hien As TreeNode In Th.Nodes
            Kq.AddRange(Danh_sach_the_hien_chon(The_hien))
        Next
        Return Kq
    End Function
    '------------------------------------------------------------------------------

    Private Sub Th_Chuoi_tra_cuu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Th_Chuoi_tra_cuu.KeyDown

        ' KeyData includes modifier keys, so Shift+Enter or Ctrl+Enter does not start a search.
        If e.KeyData = Keys.Enter Then
            Dim Ts As String = Me.Th_Chuoi_tra_cuu.Text.Trim
            ' Or evaluates both sides, which is harmless here since both are plain string
            ' comparisons.
            If Ts = "" Or Ts = "*" Then
                'Hien thi goc
                Dim Danh_sach As System.Collections.ArrayList = CType(Me.Tag, System.Collections.ArrayList)
                ' Before any root list is shown there is none to bring back, and the tree is left as it is.
                If Danh_sach IsNot Nothing Then
                    Xuat(Danh_sach)
                End If
            ElseIf Ts.Contains("[") Then
                'Tra cứu cả tập
                Dim Danh_sach As System.Collections.ArrayList = MOL10.XL_DOI_TUONG.Tra_cuu_doi_tuong(Ts, Nothing)
                ' A query containing "[" searches the whole set, not the shown list. The result is
                ' displayed without replacing the saved root.
                Xuat(Danh_sach, False)
            Else
                If Doi_tuong_chon IsNot Nothing Then
                    ' With a node selected, the search runs inside that object. Xuat then clears
                    ' the selection, so a following search falls to the branch below and narrows
                    ' these results.
                    Dim Danh_sach As System.Collections.ArrayList = Doi_tuong_chon.Tra_cuu(Ts)
                    Xuat(Danh_sach, False)
                ElseIf Me.Cay.Tag IsNot Nothing Then
                    ' With no selection, the search runs inside the list now shown. Repeated
                    ' searches therefore narrow the previous results until "" or "*" restores the
                    ' root. Before any list is shown there is nothing to search, and the tree is left as it is.
                    Dim Danh_sach As System.Collections.ArrayList = MOL10.XL_DOI_TUONG.Tra_cuu_doi_tuong(Ts, CType(Me.Cay.Tag, System.Collections.ArrayList))
                    Xuat(Danh_sach, False)
                End If

            End If
        End If
    End Sub
End Class
