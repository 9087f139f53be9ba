''' <summary>
''' Files chosen by the user.
''' </summary>
Public Class LT_TAP_TIN
    ''' <summary>
    ''' Shows an open-file dialog and gives the chosen file's path, "" on Cancel.
    ''' </summary>
    ''' <param name="Loc">The dialog's filter, such as "XML|*.xml"; "" for all files.</param>
    ''' <param name="Thu_muc_dau">The folder the dialog opens in; "" for the default.</param>
    Public Shared Function Chon_tap_tin_doc(ByVal Loc As String, ByVal Thu_muc_dau As String) As String
        Using Hop_thoai As New OpenFileDialog
            If Loc <> "" Then Hop_thoai.Filter = Loc
            If Thu_muc_dau <> "" Then Hop_thoai.InitialDirectory = Thu_muc_dau
            If Hop_thoai.ShowDialog() = DialogResult.OK Then
                Return Hop_thoai.FileName
            End If
        End Using
        Return ""
    End Function
End Class
