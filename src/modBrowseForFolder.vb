''' <summary>
''' The folder picker behind the two Browse buttons of frmSync.
''' </summary>
Module modBrowseForFolder
    Public Enum BrowseForFolderFlags
        BIF_RETURNONLYFSDIRS = &H1
    End Enum

    ''' <summary>
    ''' Shows a folder dialog owned by the window hwndOwner, with sPrompt as its description, and
    ''' returns the chosen folder's path, or "" when the dialog is cancelled. The dialog only ever
    ''' returns file system folders, so BIF_RETURNONLYFSDIRS needs nothing more.
    ''' </summary>
    Public Function BrowseForFolder(ByVal hwndOwner As Integer, ByVal sPrompt As String, ByVal lFlags As BrowseForFolderFlags) As String
        Using Dialog As New System.Windows.Forms.FolderBrowserDialog
            Dialog.Description = sPrompt
            If Dialog.ShowDialog(System.Windows.Forms.Control.FromHandle(New IntPtr(hwndOwner))) = System.Windows.Forms.DialogResult.OK Then
                Return Dialog.SelectedPath
            End If
        End Using
        Return ""
    End Function
End Module
