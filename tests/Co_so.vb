Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: a shown window for each control, temporary files, and the tree read back.
''' </summary>
Public MustInherit Class Co_so
    Implements IDisposable
    ''' <summary>
    ''' These are the windows opened by Hien, kept so that Dispose can close them after each test.
    ''' </summary>
    Private ReadOnly Cac_man_hinh As New List(Of Form)
    ''' <summary>
    ''' Each test instance gets its own folder, named with a new GUID, so tests never see each
    ''' other's files. Dispose deletes the folder with everything in it.
    ''' </summary>
    Protected ReadOnly Thu_muc_tam As String = Path.Combine(Path.GetTempPath(), "THEHIEN_" & Guid.NewGuid().ToString("N"))

    Protected Sub New()
        Directory.CreateDirectory(Thu_muc_tam)
    End Sub

    ''' <summary>Puts the control on a window and shows it, as a program does.</summary>
    Protected Function Hien(Of T As {Control, New})() As T
        ' The New constraint lets any control type be built. DoEvents after Show lets the window
        ' handle its pending messages before the test touches the control.
        Dim Dieu_khien As New T
        Dim Man_hinh As New Form
        Man_hinh.Controls.Add(Dieu_khien)
        Man_hinh.Show()
        Application.DoEvents()
        Cac_man_hinh.Add(Man_hinh)
        Return Dieu_khien
    End Function

    Protected Function Ghi(ByVal Ten As String, ByVal Noi_dung As String) As String
        Dim Ten_tap_tin As String = Path.Combine(Thu_muc_tam, Ten)
        ' Ten may contain subfolders, as in "cong/b.xml". They are created first so that
        ' WriteAllText finds its folder.
        Directory.CreateDirectory(Path.GetDirectoryName(Ten_tap_tin))
        File.WriteAllText(Ten_tap_tin, Noi_dung)
        Return Ten_tap_tin
    End Function

    Protected Function Doc_xml(ByVal Noi_dung As String) As XL_DOI_TUONG
        ' A new GUID name gives each document its own BaseURI, so Them_vao_tap adds it to the set
        ' instead of replacing an earlier one. The result is Nothing for XML that is not
        ' well-formed.
        Return XL_DOI_TUONG.Doc(Ghi(Guid.NewGuid().ToString("N") & ".xml", Noi_dung))
    End Function

    Protected Shared Function Con(Of T As Control)(ByVal Cha As Control, ByVal Ten As String) As T
        ' Find searches every depth. Index 0 throws when no control has the name, so a renamed
        ' control fails the test here.
        Return CType(Cha.Controls.Find(Ten, True)(0), T)
    End Function

    ''' <summary>The tree as text: Ten(child,child),root.</summary>
    Protected Shared Function Mo_ta(ByVal Cay As TH_CAY) As String
        Return Mo_ta(Con(Of TreeView)(Cay, "Cay").Nodes)
    End Function
    Private Shared Function Mo_ta(ByVal Cac_nut As TreeNodeCollection) As String
        ' Nodes are joined by commas, with each node's children in parentheses after its text. For
        ' example, root Gốc with children An and Bình gives "Gốc(An,Bình)", and an empty tree
        ' gives "".
        Return String.Join(",", Cac_nut.Cast(Of TreeNode).Select(
            Function(Nut) Nut.Text & If(Nut.Nodes.Count > 0, "(" & Mo_ta(Nut.Nodes) & ")", "")))
    End Function

    Protected Shared Function Tim_nut(ByVal Cay As TH_CAY, ByVal Ten As String) As TreeNode
        Return Tim_nut(Con(Of TreeView)(Cay, "Cay").Nodes, Ten)
    End Function
    Private Shared Function Tim_nut(ByVal Cac_nut As TreeNodeCollection, ByVal Ten As String) As TreeNode
        For Each Nut As TreeNode In Cac_nut
            ' The search is depth-first: a node is checked before its children, and the first
            ' match wins. It gives Nothing when no node matches.
            Dim Kq As TreeNode = If(Nut.Text = Ten, Nut, Tim_nut(Nut.Nodes, Ten))
            If Kq IsNot Nothing Then Return Kq
        Next
        Return Nothing
    End Function

    ''' <summary>Types the text in the search box and presses Enter.</summary>
    Protected Shared Sub Tra_cuu(ByVal Cay As TH_CAY, ByVal Chuoi As String)
        Dim Hop As TextBox = Con(Of TextBox)(Cay, "Th_Chuoi_tra_cuu")
        Hop.Text = Chuoi
        ' OnKeyDown is protected, so reflection is used to raise KeyDown with Enter without focus
        ' or a real key press.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Hop, {New KeyEventArgs(Keys.Enter)})
    End Sub

    Protected Shared Sub Bam_thuc_don(ByVal Cay As TH_CAY, ByVal Chu As String)
        ' Single throws unless exactly one item has this text.
        Con(Of TreeView)(Cay, "Cay").ContextMenuStrip.Items.Cast(Of ToolStripItem).Single(Function(Muc) Muc.Text = Chu).PerformClick()
    End Sub

    ''' <summary>Leaves the fields, as a user does after typing, so that bound values are written back.</summary>
    Protected Shared Sub Roi_o(ByVal Dieu_khien As Control)
        ' Validating the form's controls is what makes data bindings write the field values back
        ' into the bound object.
        Dieu_khien.FindForm().ValidateChildren()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each Man_hinh As Form In Cac_man_hinh
            Man_hinh.Close()
        Next
        ' The windows are closed before the folder is deleted recursively.
        Directory.Delete(Thu_muc_tam, True)
    End Sub
End Class
