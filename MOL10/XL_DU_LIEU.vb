Imports System.Xml
''' <summary>
''' A data item: one XML element, whose attributes of the same names hold its properties.
''' </summary>
Public Class XL_DU_LIEU
    ''' <summary>
    ''' The element is held by reference, so every property below reads and writes its attributes in
    ''' place. Items made on the same element share their changes, and those changes are part of the
    ''' element's document.
    ''' </summary>
    Protected Phan_tu As XmlElement
    Public Sub New(ByVal Phan_tu As XmlElement)
        Me.Phan_tu = Phan_tu
    End Sub
    '------------------------------------------------------------------------------
    Protected Function Doc_thuoc_tinh(ByVal Ten_thuoc_tinh As String) As String
        ' GetAttribute gives an empty string for an absent attribute, so each property reads ""
        ' rather than Nothing on an element without it.
        Return Phan_tu.GetAttribute(Ten_thuoc_tinh)
    End Function
    Protected Sub Ghi_thuoc_tinh(ByVal Ten_thuoc_tinh As String, ByVal Gia_tri As String)
        ' SetAttribute adds the attribute when it is absent and overwrites it otherwise. Writing
        ' "" leaves an empty attribute in place rather than removing it.
        Phan_tu.SetAttribute(Ten_thuoc_tinh, Gia_tri)
    End Sub
    '------------------------------------------------------------------------------
    Public Property Ma_so() As String
        Get
            ' XL_DOI_TUONG's links compare this value with the space-separated names in Lien_ket,
            ' so changing it changes which objects link here.
            Return Doc_thuoc_tinh("Ma_so")
        End Get
        Set(ByVal Gia_tri As String)
            Ghi_thuoc_tinh("Ma_so", Gia_tri)
        End Set
    End Property
    Public Property Ten() As String
        Get
            Return Doc_thuoc_tinh("Ten")
        End Get
        Set(ByVal Gia_tri As String)
            Ghi_thuoc_tinh("Ten", Gia_tri)
        End Set
    End Property
    Public Property Ngay_tao_lap() As String
        Get
            ' Dates are kept as plain strings and are neither parsed nor checked. The folder
            ' reader fills them in as "yyyy-MM-dd HH:mm:ss".
            Return Doc_thuoc_tinh("Ngay_tao_lap")
        End Get
        Set(ByVal Gia_tri As String)
            Ghi_thuoc_tinh("Ngay_tao_lap", Gia_tri)
        End Set
    End Property
    Public Property Ngay_cap_nhat() As String
        Get
            Return Doc_thuoc_tinh("Ngay_cap_nhat")
        End Get
        Set(ByVal Gia_tri As String)
            Ghi_thuoc_tinh("Ngay_cap_nhat", Gia_tri)
        End Set
    End Property
    Public Property Tom_tat() As String
        Get
            Return Doc_thuoc_tinh("Tom_tat")
        End Get
        Set(ByVal Gia_tri As String)
            Ghi_thuoc_tinh("Tom_tat", Gia_tri)
        End Set
    End Property
    Public Property Thuoc_tinh_khac() As String
        Get
            Return Doc_thuoc_tinh("Thuoc_tinh_khac")
        End Get
        Set(ByVal Gia_tri As String)
            Ghi_thuoc_tinh("Thuoc_tinh_khac", Gia_tri)
        End Set
    End Property
    '------------------------------------------------------------------------------
    ''' <summary>
    ''' A 100 px wide label showing Ten, with the item in Tag.
    ''' </summary>
    ''' <param name="Hinh">Picture shown above the name; Nothing for none.</param>
    Public Function The_hien_bieu_tuong(ByVal Hinh As System.Drawing.Image) As Control
        Dim Kq As New Label
        ' Ten is copied once, so the label does not follow later changes. Tag lets a handler get
        ' from the label back to the item.
        Kq.Text = Ten
        Kq.Tag = Me
        Kq.Image = Hinh
        Kq.Width = 100
        Return Kq
    End Function
End Class
