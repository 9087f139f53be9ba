''' <summary>
''' Folders chosen by the user.
''' </summary>
Public Class LT_THU_MUC
    ''' <summary>
    ''' Shows a folder dialog and gives the chosen folder, "" on Cancel.
    ''' </summary>
    Public Shared Function Chon_thu_muc() As String
        Using Hop_thoai As New FolderBrowserDialog
            If Hop_thoai.ShowDialog() = DialogResult.OK Then
                Return Hop_thoai.SelectedPath
            End If
        End Using
        Return ""
    End Function
End Class
