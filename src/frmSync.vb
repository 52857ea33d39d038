''' <summary>
''' Mirrors a source folder into a destination folder. The Start handler checks both boxes and
''' records each root and its length. DirSync then copies new files, and files whose last-write
''' times differ, recursing through subfolders and creating any that are missing. DelDes and DelFile
''' next walk the destination and remove folders and files with no counterpart under the source.
''' Every helper maps a path by cutting the stored root length off it and appending the rest to the
''' other root, so Source, SourceLen, Des and DesLen must be set before any helper runs.
''' </summary>
Public Class frmSync
    Public Source As String
    Public SourceLen As Integer
    Public Des As String
    Public DesLen As Integer

    Private Sub Start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Start.Click
        If SourceBox.Text = "" Then
            MsgBox("Select Source Folder.")
            SourceBox.Focus()
            Exit Sub
        End If
        If DesBox.Text = "" Then
            MsgBox("Select Destination Folder.")
            DesBox.Focus()
            Exit Sub
        End If
        Try
            ' Both folders lose their trailing backslash, except a drive root such as "C:\", which keeps
            ' it so that it still names the root. The lengths leave such a separator out, so cutting a
            ' folder's length off a child path leaves a part that starts with "\". For example,
            ' "C:\A\sub" minus 4 characters gives "\sub", which joins as "D:\B\sub".
            If SourceBox.Text.EndsWith("\") = True And SourceBox.Text <> System.IO.Path.GetPathRoot(SourceBox.Text) Then
                SourceBox.Text = SourceBox.Text.TrimEnd("\"c)
            End If
            If DesBox.Text.EndsWith("\") = True And DesBox.Text <> System.IO.Path.GetPathRoot(DesBox.Text) Then
                DesBox.Text = DesBox.Text.TrimEnd("\"c)
            End If
            Source = SourceBox.Text
            SourceLen = Source.TrimEnd(System.IO.Path.DirectorySeparatorChar).Length
            Des = DesBox.Text
            DesLen = Des.TrimEnd(System.IO.Path.DirectorySeparatorChar).Length
            ' Copying runs before deleting. DelDes handles every destination subfolder, while the
            ' later DelFile call clears stray files from the destination root itself, which DelDes
            ' never reaches.
            CopiedFiles.Items.Clear()
            DirSync(Source)
            DelDes(Des)
            DelFile(Des)
            CopiedFiles.Items.Add("Done!")
        Catch ex As Exception
            ' Any exception, such as a locked file, stops the remaining steps, so the destination
            ' can be left partly synchronized.
            MsgBox("Synchronize failed!!!")
        End Try

    End Sub

    ''' <summary>
    ''' Works depth-first. A subfolder missing from the source is emptied by recursion and DelFile
    ''' before Directory.Delete, which fails on a non-empty folder. A subfolder still in the source
    ''' only has its contents pruned.
    ''' </summary>
    Private Function DelDes(ByVal DesDir As String)
        If System.IO.Directory.Exists(DesDir) = True Then
            Dim Newdirlist As Array = System.IO.Directory.GetDirectories(DesDir)
            Dim Newdir As String
            For Each Newdir In Newdirlist
                If Newdir > " " Then
                    Newdir = Newdir.Remove(0, DesLen)
                    If System.IO.Directory.Exists(Source & Newdir) = False Then
                        DelDes(Des & Newdir)
                        DelFile(Des & Newdir)
                        System.IO.Directory.Delete(Des & Newdir)
                    Else
                        DelDes(Des & Newdir)
                        DelFile(Des & Newdir)
                    End If
                End If
            Next
        End If
    End Function

    Private Function DelFile(ByVal DelDir As String)
        ' Lists only files directly in DelDir, because subfolders are reached through DelDes.
        Dim Filelist As Array = System.IO.Directory.GetFiles(DelDir)
        Dim File As String
        For Each File In Filelist
            If System.IO.File.Exists(Source & File.Remove(0, DesLen)) = False Then
                ' File.Delete throws on a read-only file, so attributes are reset to Normal first.
                System.IO.File.SetAttributes(File, IO.FileAttributes.Normal)
                System.IO.File.Delete(File)
            End If
        Next
    End Function

    ''' <summary>
    ''' Each missing destination subfolder is created before recursing into it, so copies deeper
    ''' down have a folder to land in. The files of a folder are handled after all of its
    ''' subfolders.
    ''' </summary>
    Private Function DirSync(ByVal SyncSource As String)
        If System.IO.Directory.Exists(SyncSource) Then
            Dim Newdirlist As Array = System.IO.Directory.GetDirectories(SyncSource)
            Dim Newdir As String
            For Each Newdir In Newdirlist
                If Newdir > " " Then
                    Newdir = Newdir.Remove(0, SourceLen)
                    If System.IO.Directory.Exists(Des & Newdir) = False Then
                        System.IO.Directory.CreateDirectory(Des & Newdir)
                    End If
                    DirSync(Source & Newdir)
                End If
            Next
        End If
        Dim Filelist As Array = System.IO.Directory.GetFiles(SyncSource)
        Dim SyncFile As String
        For Each SyncFile In Filelist
            If System.IO.File.Exists(SyncFile) Then
                If System.IO.File.Exists(SyncFile) Then
                    If System.IO.File.Exists(Des & SyncFile.Remove(0, SourceLen)) Then
                        ' Any difference in last-write time, older or newer, triggers an
                        ' overwrite. Size and content are never compared.
                        If System.IO.File.GetLastWriteTime(SyncFile) <> System.IO.File.GetLastWriteTime(Des & SyncFile.Remove(0, SourceLen)) Then
                            ' The work runs on the UI thread, so repainting here keeps the form
                            ' and list visible during long copies.
                            Me.Refresh()
                            System.IO.File.Copy(SyncFile, Des & SyncFile.Remove(0, SourceLen), True)
                            CopiedFiles.Items.Add(SyncFile)
                            CopiedFiles.Refresh()
                            Me.Refresh()
                        End If
                    Else
                        Me.Refresh()
                        ' No overwrite flag is given here because the target was just found
                        ' absent.
                        System.IO.File.Copy(SyncFile, Des & SyncFile.Remove(0, SourceLen))
                        CopiedFiles.Items.Add(SyncFile)
                        CopiedFiles.Refresh()
                        Me.Refresh()
                    End If
                End If
            End If

        Next
    End Function

    Private Sub SourceBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SourceBrowse.Click
        ' The chosen path goes into the box unchanged; Start trims any trailing backslash later.
        SourceBox.Text = BrowseForFolder(Me.Handle.ToInt32, "Choose a folder:", modBrowseForFolder.BrowseForFolderFlags.BIF_RETURNONLYFSDIRS)

    End Sub

    Private Sub DesBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DesBrowse.Click
        DesBox.Text = BrowseForFolder(Me.Handle.ToInt32, "Choose a folder:", modBrowseForFolder.BrowseForFolderFlags.BIF_RETURNONLYFSDIRS)
    End Sub

    Private Sub frmSync_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
