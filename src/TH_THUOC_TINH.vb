''' <summary>
''' Keeps the object chosen for a property view. Setting it only stores the value and draws nothing.
''' </summary>
Public Class TH_THUOC_TINH
#Region "Thuộc tính"
    ''' <summary>
    ''' Đối tượng cục bộ được chọn
    ''' </summary>
    Private Doi_tuong_cuc_bo As MOL10.XL_DOI_TUONG
    ''' <summary>
    ''' Đối tượng được chọn
    ''' </summary>
    Public Property Doi_tuong() As MOL10.XL_DOI_TUONG
        Get
            Return Doi_tuong_cuc_bo
        End Get
        Set(ByVal Value As MOL10.XL_DOI_TUONG)
            Doi_tuong_cuc_bo = Value
            If Value IsNot Nothing Then
            End If
        End Set
    End Property
#End Region
    Private Sub TH_THUOC_TINH_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
