''' <summary>
''' A two-pane file browser: a directory tree on the left selects a folder, and a file list on the
''' right shows that folder's contents. The folder picked in the tree becomes the target for moving,
''' copying or deleting the file chosen in the main window, whose text fields hold that file's full
''' path, name and folder. Each operation reads those fields and refreshes the list afterwards. The
''' tree must be clicked before any file operation, because only the selection handler sets the
''' working folder.
''' </summary>
Public Class RepDirectories_Frm
    ''' <summary>
    ''' Created in the Load handler rather than the designer, so both are Nothing until the form has
    ''' loaded.
    ''' </summary>
    Private dtvwDirectory As DirectoryTreeView
    Private flvFiles As FileListView

    ''' <summary>
    ''' Full path of the folder last selected in the tree. It is empty until the first selection,
    ''' and every move, copy, delete and refresh uses it.
    ''' </summary>
    Dim DirWorkFile As String
    ''' <summary>
    ''' Deleted files are kept in a "backup" folder under the application's startup folder.
    ''' </summary>
    ReadOnly APPDIR As String = Application.StartupPath

    Private Sub RepDirectories_Frm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        flvFiles = New FileListView
        SplitContainer1.Panel2.Controls.Add(flvFiles)
        flvFiles.Dock = DockStyle.Fill
        flvFiles.Font = New Font("Verdana", 10)
        flvFiles.BackColor = Color.White

        dtvwDirectory = New DirectoryTreeView With {
            .Parent = Me
        }
        SplitContainer1.Panel1.Controls.Add(dtvwDirectory)
        dtvwDirectory.Dock = DockStyle.Fill
        dtvwDirectory.Font = New Font("Verdana", 10)
        dtvwDirectory.BackColor = Color.Cornsilk

        ' Wired after the tree is placed in its panel, so selection events only arrive once the
        ' file list exists to show results.
        AddHandler dtvwDirectory.AfterSelect, AddressOf DirectoryTreeViewOnAfterSelect
    End Sub

    Public Sub DirectoryTreeViewOnAfterSelect(ByVal obj As Object, ByVal tvea As TreeViewEventArgs)
        ' The selected node is turned into a full path, which becomes the working folder for later
        ' operations.
        DirWorkFile = DirectoryTreeView.FolderPath(tvea.Node)
        flvFiles.ShowFiles(DirWorkFile)
        ' Selecting a folder clears the chosen file name, so move, copy and delete do nothing until a
        ' file is chosen again.
        Main_Frm.operationRepZip_Txt.Text = DirWorkFile
        Main_Frm.ZipFTPonoff_Txt.Text = "OFF"
        Main_Frm.NameFile_Txt.Text = ""
        Me.Text = DirWorkFile
    End Sub

    Private Sub Large_Mnu_Click(sender As Object, e As EventArgs) Handles Large_Mnu.Click
        flvFiles.View = View.LargeIcon
    End Sub

    Private Sub Small_Mnu_Click(sender As Object, e As EventArgs) Handles Small_Mnu.Click
        flvFiles.View = View.SmallIcon
    End Sub

    Private Sub ListT_Mnu_Click(sender As Object, e As EventArgs) Handles ListT_Mnu.Click
        flvFiles.View = View.List
    End Sub

    Private Sub Details_Mnu_Click(sender As Object, e As EventArgs) Handles Details_Mnu.Click
        flvFiles.View = View.Details
    End Sub

    Private Sub DeplaceFile_Btn_Click(sender As Object, e As EventArgs) Handles DeplaceFile_Btn.Click
        Dim DirSource As String
        Dim DirTarget As String
        Dim NewNameFile As String
        ' A move is allowed only when the tree's folder differs from the chosen file's own folder;
        ' moving a file onto itself would fail.
        If Main_Frm.operationRepertoryFileSelect_Txt.Text <> DirWorkFile Then
            If Main_Frm.NameFile_Txt.Text <> "" Then
                If Main_Frm.FTPformFile = "OFF" Then
                    ' On a name clash in the target folder, the file gets a time prefix with
                    ' colons turned into dots. For example, at 14:05:09 "a.txt" becomes
                    ' "14.05.09_a.txt".
                    If System.IO.File.Exists(DirWorkFile & "\" & Main_Frm.NameFile_Txt.Text) Then
                        NewNameFile = TimeString
                        NewNameFile = Replace(NewNameFile, ":", ".")
                        NewNameFile = NewNameFile & "_" & Main_Frm.NameFile_Txt.Text
                        DirSource = Main_Frm.operationFileSelect_Txt.Text
                        DirTarget = DirWorkFile & "\" & NewNameFile
                        System.IO.File.Move(DirSource, DirTarget)
                        flvFiles.ShowFiles(DirWorkFile)
                    Else
                        ' With no clash, the file keeps its name. The target folder is also
                        ' written back to the main window.
                        Main_Frm.operationRepertorySelect_Txt.Text = DirWorkFile
                        DirSource = Main_Frm.operationFileSelect_Txt.Text
                        DirTarget = Main_Frm.operationRepertorySelect_Txt.Text & "\" & Main_Frm.NameFile_Txt.Text
                        System.IO.File.Move(DirSource, DirTarget)
                        flvFiles.ShowFiles(DirWorkFile)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub CopyFile_Btn_Click(sender As Object, e As EventArgs) Handles CopyFile_Btn.Click
        Dim DirSource As String
        Dim DirTarget As String
        Dim NewNameFile As String
        ' There is no folder-differs check here, so copying into the file's own folder always hits
        ' the clash branch and creates a time-prefixed duplicate.
        If Main_Frm.FTPformFile = "OFF" Then
            If Main_Frm.NameFile_Txt.Text <> "" Then
                If System.IO.File.Exists(DirWorkFile & "\" & Main_Frm.NameFile_Txt.Text) Then
                    NewNameFile = TimeString
                    NewNameFile = Replace(NewNameFile, ":", ".")
                    NewNameFile = NewNameFile & "_" & Main_Frm.NameFile_Txt.Text
                    DirSource = Main_Frm.operationFileSelect_Txt.Text
                    DirTarget = DirWorkFile & "\" & NewNameFile
                    System.IO.File.Copy(DirSource, DirTarget)
                    flvFiles.ShowFiles(DirWorkFile)
                Else
                    Main_Frm.operationRepertorySelect_Txt.Text = DirWorkFile
                    DirSource = Main_Frm.operationFileSelect_Txt.Text
                    DirTarget = Main_Frm.operationRepertorySelect_Txt.Text & "\" & Main_Frm.NameFile_Txt.Text
                    System.IO.File.Copy(DirSource, DirTarget)
                    flvFiles.ShowFiles(DirWorkFile)
                End If
            End If
        Else
            ' In FTP mode the local file name is taken from the FTP name after its first "/".
            ' InStr is 1-based and Substring 0-based, so for "pub/a.zip" InStr gives 4 and
            ' Substring(4) gives "a.zip". With no slash, InStr gives 0 and the whole name is kept.
            Dim Find As String
            Dim Start As Integer
            Find = "/"
            Start = InStr(Main_Frm.NameFileFTP_Txt.Text, Find)
            NewNameFile = Main_Frm.NameFileFTP_Txt.Text.Substring(Start)
            ' Both main-window folder fields are set to the tree's folder before the download
            ' call.
            Main_Frm.operationRepertorySelect_Txt.Text = DirWorkFile
            Main_Frm.operationRepertoryFileSelect_Txt.Text = DirWorkFile
            NewDirectories_Frm.FTP_DownloadFile(Main_Frm.FTPdir_Txt.Text & NewNameFile, NewNameFile)
            flvFiles.ShowFiles(DirWorkFile)
        End If
    End Sub

    Private Sub SuppressFile_Btn_Click(sender As Object, e As EventArgs) Handles SuppressFile_Btn.Click
        Dim DirSource As String
        Dim DirTarget As String
        Dim NewNameFile As String
        ' Deleting only works while the tree shows the folder of the file chosen in the main
        ' window, and a file name is chosen.
        If Main_Frm.operationRepertoryFileSelect_Txt.Text = DirWorkFile And Main_Frm.NameFile_Txt.Text <> "" Then
            ' The clash check is against the backup folder, not the current one. An existing
            ' backup of the same name leads to a time-prefixed copy instead of an error.
            If System.IO.File.Exists(APPDIR & "\backup\" & Main_Frm.NameFile_Txt.Text) Then
                NewNameFile = TimeString
                NewNameFile = Replace(NewNameFile, ":", ".")
                NewNameFile = NewNameFile & "_" & Main_Frm.NameFile_Txt.Text
                DirSource = Main_Frm.operationFileSelect_Txt.Text
                DirTarget = APPDIR & "\backup\" & NewNameFile
                ' Copying before deleting means a failed copy throws before the source is removed,
                ' so the file is not lost.
                System.IO.File.Copy(DirSource, DirTarget)
                System.IO.File.Delete(DirSource)
                flvFiles.ShowFiles(DirWorkFile)
            Else
                Main_Frm.operationRepertorySelect_Txt.Text = DirWorkFile
                DirSource = Main_Frm.operationFileSelect_Txt.Text
                DirTarget = APPDIR & "\backup\" & Main_Frm.NameFile_Txt.Text
                System.IO.File.Copy(DirSource, DirTarget)
                System.IO.File.Delete(DirSource)
                flvFiles.ShowFiles(DirWorkFile)
            End If
        End If
    End Sub

    Private Sub OpenRepExplorer_Btn_Click(sender As Object, e As EventArgs) Handles OpenRepExplorer_Btn.Click
        ' Guards the state before any tree selection. In Visual Basic, a Nothing string also
        ' compares equal to "".
        If DirWorkFile <> "" Then
            ' Starting a folder path opens it with the shell's default folder handler.
            Process.Start(DirWorkFile)
        End If
    End Sub


    Private Sub RFRSH_Btn_Click(sender As Object, e As EventArgs) Handles RFRSH_Btn.Click
        flvFiles.ShowFiles(DirWorkFile)
        ' Relists the working folder and rebuilds the tree, picking up changes made outside the
        ' form.
        dtvwDirectory.RefreshTree()
    End Sub
End Class
