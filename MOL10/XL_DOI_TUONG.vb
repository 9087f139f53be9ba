Imports System.IO
Imports System.Reflection
Imports System.Xml
''' <summary>
''' An object: an XML element of the set, with its children and its links. The set holds every
''' document read or built so far; links and XPath searches look there.
''' </summary>
Public Class XL_DOI_TUONG
    Inherits XL_DU_LIEU
    Private Shared Tap As New List(Of XmlDocument)
    Public Sub New(ByVal Phan_tu As XmlElement)
        MyBase.New(Phan_tu)
    End Sub
#Region "Thuộc tính"
    ''' <summary>
    ''' The element's name.
    ''' </summary>
    Public ReadOnly Property Loai() As String
        Get
            Return Phan_tu.Name
        End Get
    End Property
    Public Property Man_hinh() As String
        Get
            Return Doc_thuoc_tinh("Man_hinh")
        End Get
        Set(ByVal Gia_tri As String)
            Ghi_thuoc_tinh("Man_hinh", Gia_tri)
        End Set
    End Property
    Public Property Nguon() As String
        Get
            Return Doc_thuoc_tinh("Nguon")
        End Get
        Set(ByVal Gia_tri As String)
            Ghi_thuoc_tinh("Nguon", Gia_tri)
        End Set
    End Property
    Public Property Thu_muc_co_so() As String
        Get
            Return Doc_thuoc_tinh("Thu_muc_co_so")
        End Get
        Set(ByVal Gia_tri As String)
            Ghi_thuoc_tinh("Thu_muc_co_so", Gia_tri)
        End Set
    End Property
    ''' <summary>
    ''' The path of the object's source: Thu_muc_co_so joined with Nguon.
    ''' </summary>
    Public ReadOnly Property Duong_dan() As String
        Get
            Return Path.Combine(Thu_muc_co_so, Nguon)
        End Get
    End Property
#End Region
#Region "Liên kết"
    Private Shared Function Danh_sach(ByVal Cac_phan_tu As IEnumerable) As ArrayList
        Dim Kq As New ArrayList
        For Each Phan_tu As XmlNode In Cac_phan_tu
            If TypeOf Phan_tu Is XmlElement Then
                Kq.Add(New XL_DOI_TUONG(Phan_tu))
            End If
        Next
        Return Kq
    End Function
    ''' <summary>
    ''' Every element of every document of the set.
    ''' </summary>
    Private Shared Function Tat_ca() As ArrayList
        Dim Kq As New ArrayList
        For Each Tai_lieu As XmlDocument In Tap
            Kq.AddRange(Danh_sach(Tai_lieu.GetElementsByTagName("*")))
        Next
        Return Kq
    End Function
    Private Shared Function Ma_so_lien_ket(ByVal Doi_tuong As XL_DOI_TUONG) As String()
        Return Doi_tuong.Phan_tu.GetAttribute("Lien_ket").Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
    End Function
    Public ReadOnly Property Con() As ArrayList
        Get
            Return Danh_sach(Phan_tu.ChildNodes)
        End Get
    End Property
    ''' <summary>
    ''' The objects of the set named by the Ma_so values in Lien_ket, the first one for each value.
    ''' </summary>
    Public ReadOnly Property Lien_ket_thuan() As ArrayList
        Get
            Dim Kq As New ArrayList
            Dim Cac_doi_tuong As ArrayList = Tat_ca()
            For Each Ma As String In Ma_so_lien_ket(Me)
                For Each Doi_tuong As XL_DOI_TUONG In Cac_doi_tuong
                    If Doi_tuong.Ma_so = Ma Then
                        Kq.Add(Doi_tuong)
                        Exit For
                    End If
                Next
            Next
            Return Kq
        End Get
    End Property
    ''' <summary>
    ''' The objects of the set whose Lien_ket names this object's Ma_so.
    ''' </summary>
    Public ReadOnly Property Lien_ket_nghich() As ArrayList
        Get
            Dim Kq As New ArrayList
            For Each Doi_tuong As XL_DOI_TUONG In Tat_ca()
                If Array.IndexOf(Ma_so_lien_ket(Doi_tuong), Ma_so) >= 0 Then
                    Kq.Add(Doi_tuong)
                End If
            Next
            Return Kq
        End Get
    End Property
#End Region
#Region "Các phương thức"
    ''' <summary>
    ''' Adds a document to the set; one read from the same file replaces its earlier copy.
    ''' </summary>
    Private Shared Sub Them_vao_tap(ByVal Tai_lieu As XmlDocument)
        Tap.RemoveAll(Function(Cu) Cu.BaseURI <> "" AndAlso Cu.BaseURI = Tai_lieu.BaseURI)
        Tap.Add(Tai_lieu)
    End Sub
    ''' <summary>
    ''' The object of the file's root element, or Nothing where the file is not well-formed XML.
    ''' </summary>
    Public Shared Function Doc(ByVal Ten_tap_tin As String) As XL_DOI_TUONG
        Dim Tai_lieu As New XmlDocument
        Try
            Tai_lieu.Load(Ten_tap_tin)
        Catch ex As XmlException
            Return Nothing
        End Try
        Them_vao_tap(Tai_lieu)
        Return New XL_DOI_TUONG(Tai_lieu.DocumentElement)
    End Function
    ''' <summary>
    ''' Doc of each *.xml file directly in the folder, in file-name order, leaving out those that give
    ''' Nothing.
    ''' </summary>
    Public Shared Function Doc_danh_sach(ByVal Ten_thu_muc As String) As ArrayList
        Dim Kq As New ArrayList
        Dim Cac_tap_tin As String() = Directory.GetFiles(Ten_thu_muc, "*.xml")
        Array.Sort(Cac_tap_tin, StringComparer.Ordinal)
        For Each Ten_tap_tin As String In Cac_tap_tin
            Dim Doi_tuong As XL_DOI_TUONG = Doc(Ten_tap_tin)
            If Doi_tuong IsNot Nothing Then
                Kq.Add(Doi_tuong)
            End If
        Next
        Return Kq
    End Function
    ''' <summary>
    ''' A new document of the folder hierarchy: one Ten_the element per folder, every depth when
    ''' Moi_cap, the first level only otherwise. Nothing where Ten_the is no valid XML name.
    ''' </summary>
    Public Shared Function Tiep_nhan_thu_muc_phan_cap(ByVal Ten_thu_muc As String, ByVal Ten_the As String, ByVal Moi_cap As Boolean) As XL_DOI_TUONG
        Dim Tai_lieu As New XmlDocument
        Try
            XmlConvert.VerifyName(Ten_the)
        Catch ex As Exception
            Return Nothing
        End Try
        Tai_lieu.AppendChild(Tao_phan_tu_thu_muc(Tai_lieu, Ten_the, New DirectoryInfo(Ten_thu_muc), Ten_thu_muc, "", If(Moi_cap, Integer.MaxValue, 1)))
        Them_vao_tap(Tai_lieu)
        Return New XL_DOI_TUONG(Tai_lieu.DocumentElement)
    End Function
    Private Shared Function Tao_phan_tu_thu_muc(ByVal Tai_lieu As XmlDocument, ByVal Ten_the As String, ByVal Thu_muc As DirectoryInfo, _
                                                ByVal Thu_muc_co_so As String, ByVal Nguon As String, ByVal So_cap As Integer) As XmlElement
        Dim Doi_tuong As New XL_DOI_TUONG(Tai_lieu.CreateElement(Ten_the))
        Doi_tuong.Ten = Thu_muc.Name
        Doi_tuong.Thu_muc_co_so = Thu_muc_co_so
        Doi_tuong.Nguon = Nguon
        Doi_tuong.Ngay_tao_lap = Thu_muc.CreationTime.ToString("yyyy-MM-dd HH:mm:ss")
        Doi_tuong.Ngay_cap_nhat = Thu_muc.LastWriteTime.ToString("yyyy-MM-dd HH:mm:ss")
        If So_cap > 0 Then
            Dim Cac_thu_muc_con As DirectoryInfo() = Thu_muc.GetDirectories()
            Array.Sort(Cac_thu_muc_con, Function(a, b) String.CompareOrdinal(a.Name, b.Name))
            For Each Thu_muc_con As DirectoryInfo In Cac_thu_muc_con
                Doi_tuong.Phan_tu.AppendChild(Tao_phan_tu_thu_muc(Tai_lieu, Ten_the, Thu_muc_con, Thu_muc_co_so, _
                                                                  Path.Combine(Nguon, Thu_muc_con.Name), So_cap - 1))
            Next
        End If
        Return Doi_tuong.Phan_tu
    End Function
    ''' <summary>
    ''' A node for the object, Text = Ten (Loai where Ten is empty), Tag = the object, with its
    ''' children and links under it as the flags say.
    ''' </summary>
    ''' <param name="Nhanh">The elements on the branch above, Nothing at a root: an object already
    ''' there is shown as a leaf, so that links in a circle end.</param>
    Public Function The_hien_nut(ByVal Co_con As Boolean, ByVal Co_lien_ket_thuan As Boolean, ByVal Co_lien_ket_nghich As Boolean, _
                                 ByVal Nhanh As ArrayList) As TreeNode
        Dim Kq As New TreeNode(If(Ten <> "", Ten, Loai))
        Kq.Tag = Me
        If Nhanh Is Nothing Then
            Nhanh = New ArrayList
        End If
        If Nhanh.Contains(Phan_tu) Then
            Return Kq
        End If
        Dim Cac_doi_tuong As New ArrayList
        If Co_con Then Cac_doi_tuong.AddRange(Con)
        If Co_lien_ket_thuan Then Cac_doi_tuong.AddRange(Lien_ket_thuan)
        If Co_lien_ket_nghich Then Cac_doi_tuong.AddRange(Lien_ket_nghich)
        Nhanh.Add(Phan_tu)
        For Each Doi_tuong As XL_DOI_TUONG In Cac_doi_tuong
            Kq.Nodes.Add(Doi_tuong.The_hien_nut(Co_con, Co_lien_ket_thuan, Co_lien_ket_nghich, Nhanh))
        Next
        Nhanh.RemoveAt(Nhanh.Count - 1)
        Return Kq
    End Function
    ''' <summary>
    ''' This object and the objects below it, at every depth, whose Ten contains Chuoi, case ignored.
    ''' </summary>
    Public Function Tra_cuu(ByVal Chuoi As String) As ArrayList
        Dim Kq As New ArrayList
        For Each Doi_tuong As XL_DOI_TUONG In Danh_sach(Phan_tu.SelectNodes("descendant-or-self::*"))
            If InStr(Doi_tuong.Ten, Chuoi, CompareMethod.Text) > 0 Then
                Kq.Add(Doi_tuong)
            End If
        Next
        Return Kq
    End Function
    ''' <summary>
    ''' Where Chuoi holds "[", the elements that XPath expression selects in every document of the set
    ''' (none where it is not valid XPath); else Tra_cuu(Chuoi) of each object of Danh_sach.
    ''' </summary>
    Public Shared Function Tra_cuu_doi_tuong(ByVal Chuoi As String, ByVal Danh_sach_tra_cuu As ArrayList) As ArrayList
        Dim Kq As New ArrayList
        If Chuoi.Contains("[") Then
            Try
                For Each Tai_lieu As XmlDocument In Tap
                    Kq.AddRange(Danh_sach(Tai_lieu.SelectNodes(Chuoi)))
                Next
            Catch ex As System.Xml.XPath.XPathException
                Kq.Clear()
            End Try
        Else
            For Each Doi_tuong As XL_DOI_TUONG In Danh_sach_tra_cuu
                Kq.AddRange(Doi_tuong.Tra_cuu(Chuoi))
            Next
        End If
        Return Kq
    End Function
    ''' <summary>
    ''' A menu made at run time: one item per public method of the object's class named Xl_... with no
    ''' parameter, in declaration order, its text the rest of the name with spaces; a click calls it.
    ''' </summary>
    Public Shared Function Thuc_don_dong_doi_tuong(ByVal Doi_tuong As Object) As ContextMenuStrip
        Dim Kq As New ContextMenuStrip
        Dim Cac_phuong_thuc As MethodInfo() = Doi_tuong.GetType().GetMethods(BindingFlags.Public Or BindingFlags.Instance)
        Array.Sort(Cac_phuong_thuc, Function(a, b) a.MetadataToken.CompareTo(b.MetadataToken))
        For Each Phuong_thuc As MethodInfo In Cac_phuong_thuc
            If Phuong_thuc.Name.StartsWith("Xl_") AndAlso Phuong_thuc.GetParameters().Length = 0 Then
                Kq.Items.Add(Phuong_thuc.Name.Substring(3).Replace("_", " "), Nothing, Sub() Phuong_thuc.Invoke(Doi_tuong, Nothing))
            End If
        Next
        Return Kq
    End Function
#End Region
End Class
