' Lists the files of one local folder in a child window, optionally filtered by an extension, and
' lets the user open, move, copy, drag in, or back up and delete files. Much of the state lives in
' Main_Frm text boxes. Clicking a file here writes its full path, folder and name into Main_Frm,
' and the move, copy and delete buttons read those values back, so a file picked in one folder can
' be acted on from a window showing another folder. GoDirectoryURL is the shared relisting routine
' that most actions call after changing files; it also retitles the form and updates the count
' label. When Main_Frm.FTPformFile is not "OFF", the copy button downloads the FTP selection into
' this folder through FTP_DownloadFile instead of copying a local file.
Imports System.IO
Imports EnterpriseDT.Net.Ftp

Public Class NewDirectories_Frm

    ''' <summary>
    ''' Base of the backup folder: the delete button copies each file into APPDIR\backup before
    ''' removing it.
    ''' </summary>
    ReadOnly APPDIR As String = Application.StartupPath ' var chemin application

    Public Lol As String = ""
    ''' <summary>
    ''' Set by GoDirectoryURL for each file while the filter is on: the 1-based position of the
    ''' first "." in the name, or 0 when there is none.
    ''' </summary>
    Public PosMot As Integer

#Region "FORM"
    Private Sub NewDirectories_Frm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            SelectColorTheme()
            ' When Main_Frm asks for a folder to be opened at startup (flag "ON"), it is listed at
            ' once. GoDirectoryURL then sets the flag back to "OFF", so the request is used only
            ' once.
            If Main_Frm.ValOpenDirectorySysteme = "ON" Then
                URLdirectories_Txt.Text = Main_Frm.OpenDirectorySysteme : GoDirectoryURL()
            End If
        Catch ex As Exception
            ' Errors go to Main_Frm.AlertERROR with the method and form name, followed by the
            ' message and the exception type.
            Main_Frm.AlertERROR("NewDirectories_Frm_Load -- NewDirectories_Frm", ex.Message & "--" & ex.GetType.ToString)
        End Try
    End Sub
    Private Sub NewDirectories_Frm_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' Each time this window gets focus, its folder becomes Main_Frm's zip target and the zip
        ' FTP flag is set to "OFF".
        Main_Frm.operationRepZip_Txt.Text = URLdirectories_Txt.Text
        Main_Frm.ZipFTPonoff_Txt.Text = "OFF"
    End Sub
    Private Sub NewDirectories_Frm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Main_Frm.VerifPosChildForm()
    End Sub
    Private Sub NewDirectories_Frm_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        Try
            ' Fixed margins keep the controls inside the form as it resizes. A form 500 pixels
            ' wide gives a list 457 wide and a path box 420 wide.
            AffichDirectories_Lsb.Width = (Me.Width - 43) 'largeur de la form
            AffichDirectories_Lsb.Height = (Me.Height - 120) ' hauteur de la form
            URLdirectories_Txt.Width = (Me.Width - 80) 'largeur de la form
        Catch ex As Exception
            Main_Frm.AlertERROR("NewDirectories_Frm_Resize -- NewDirectories_Frm", ex.Message & "--" & ex.GetType.ToString)
        End Try
    End Sub
    Private Sub SelectColorTheme()
        ' Theme values outside 1–10 leave the list colours as they are, and the lines after the
        ' Select still copy those colours to the other controls and the form.
        Select Case Main_Frm.ValColorTheme ' selet color theme
            Case 1
                AffichDirectories_Lsb.ForeColor = Color.Black
                AffichDirectories_Lsb.BackColor = Color.White
            Case 2
                AffichDirectories_Lsb.ForeColor = Color.Lime
                AffichDirectories_Lsb.BackColor = Color.Black
            Case 3
                AffichDirectories_Lsb.ForeColor = Color.Black
                AffichDirectories_Lsb.BackColor = Color.Yellow
            Case 4
                AffichDirectories_Lsb.ForeColor = Color.White
                AffichDirectories_Lsb.BackColor = Color.DarkSlateBlue
            Case 5
                AffichDirectories_Lsb.ForeColor = Color.White
                AffichDirectories_Lsb.BackColor = Color.Teal
            Case 6
                AffichDirectories_Lsb.ForeColor = Color.Black
                AffichDirectories_Lsb.BackColor = Color.PaleTurquoise
            Case 7
                AffichDirectories_Lsb.ForeColor = Color.White
                AffichDirectories_Lsb.BackColor = Color.MediumBlue
            Case 8
                AffichDirectories_Lsb.ForeColor = Color.White
                AffichDirectories_Lsb.BackColor = Color.Fuchsia
            Case 9
                AffichDirectories_Lsb.ForeColor = Color.White
                AffichDirectories_Lsb.BackColor = Color.OliveDrab
            Case 10
                AffichDirectories_Lsb.ForeColor = Color.Black
                AffichDirectories_Lsb.BackColor = Color.SpringGreen
        End Select
        TTS2.BackColor = AffichDirectories_Lsb.BackColor
        SelectEXT_Txt.BackColor = AffichDirectories_Lsb.BackColor
        SelectEXT_Txt.ForeColor = AffichDirectories_Lsb.ForeColor

        NbrFileInDirectory.ForeColor = AffichDirectories_Lsb.ForeColor
        Me.BackColor = AffichDirectories_Lsb.BackColor

    End Sub
#End Region

    ''' <summary>
    ''' Reads the folder from URLdirectories_Txt, so callers must set that box first. It relists the
    ''' folder, retitles the form, clears Main_Frm's startup flag and shows the file count.
    ''' </summary>
    Public Sub GoDirectoryURL()
        Try
            ' The list is cleared before the folder is read. If reading throws, the list stays
            ' empty and the lines after the loop are skipped, so the title and count keep their
            ' old values.
            AffichDirectories_Lsb.Items.Clear()
            Dim TheFilesDirectory = New DirectoryInfo(URLdirectories_Txt.Text)
            For Each FilesDirectory As FileInfo In TheFilesDirectory.GetFiles()

                ' The filter is active unless the box is empty or still shows the ".Choice Ext"
                ' placeholder. The extension is typed without its dot, so "txt" matches "a.txt".
                If SelectEXT_Txt.Text <> "" And SelectEXT_Txt.Text <> ".Choice Ext" Then
                    Dim Text As String = FilesDirectory.Name
                    Dim Mot As String = "." ' chaine de caractere  recherhcer
                    PosMot = InStr(Text, Mot) ' Récupere la position de la chaine de caractere si existe
                    ' An Integer compared with Nothing is compared with 0, so while the filter is
                    ' on, a name with no dot is never listed.
                    If PosMot <> Nothing Then

                        ' Takes everything from the last dot to the end. For "report.v2.txt" the
                        ' length is 13 and the last dot is at 9, so Longeur is 4 and ValExt is
                        ' ".txt".
                        Dim Longeur As Integer = Text.Length - Text.LastIndexOf(".")
                        Dim ValExt As String = Text.Substring(Text.LastIndexOf("."), Longeur)
                        If ValExt = "." & SelectEXT_Txt.Text Then
                            AffichDirectories_Lsb.Items.Add(FilesDirectory.Name) ' affichage des fichiers du répertoire
                        End If

                    End If
                Else
                    AffichDirectories_Lsb.Items.Add(FilesDirectory.Name) ' affichage des fichiers du répertoire
                End If

            Next
            RenamTEXTform(URLdirectories_Txt.Text) 'Renomer le titre du formulaire 
            Main_Frm.ValOpenDirectorySysteme = "OFF"
            ' The label shows the count of listed entries, for example "[ 12 ]", so it counts
            ' filtered files only.
            NbrFileInDirectory.Text = "[" & " " & AffichDirectories_Lsb.Items.Count & " " & "]"
        Catch ex As Exception
            Main_Frm.AlertERROR("GoDirectoryURL -- NewDirectories_Frm", ex.Message & "--" & ex.GetType.ToString)
        End Try
    End Sub
    Private Sub RenamTEXTform(TextAffich As String)
        ' Keeps the text after the last "\" or "/", so "C:\Data\Photos" and "/home/Photos" give
        ' the title "Photos", and "C:\" gives an empty title. A path with neither separator keeps
        ' its whole text.
        Dim nom As String = TextAffich.Substring(TextAffich.LastIndexOfAny({"\"c, "/"c}) + 1)
        Me.Text = nom
    End Sub

#Region "LSBOX"
    Private Sub AffichDirectories_Lsb_Click(sender As Object, e As EventArgs) Handles AffichDirectories_Lsb.Click
        ' clique sur le nom du fichier
        Try
            ' An empty Text means no item is selected, so the Main_Frm selection is left
            ' unchanged.
            If AffichDirectories_Lsb.Text = "" Then Exit Sub
            ' Marks the selection as local, so the copy button takes its file-copy branch and not
            ' the FTP download.
            Main_Frm.FTPformFile = "OFF"
            Dim Texte As String = URLdirectories_Txt.Text
            ' Avoids a doubled separator: "C:\" with "a.txt" gives "C:\a.txt", while "C:\Data"
            ' gives "C:\Data\a.txt".
            Dim DernCaract As String = Texte.Substring(Texte.Length - 1)
            If DernCaract = "\" Then
                Main_Frm.operationFileSelect_Txt.Text = URLdirectories_Txt.Text & AffichDirectories_Lsb.Text
            Else
                Main_Frm.operationFileSelect_Txt.Text = URLdirectories_Txt.Text & "\" & AffichDirectories_Lsb.Text
            End If
                ' The move and delete buttons compare this recorded folder with their own window's
                ' folder to decide whether to act.
                Main_Frm.operationRepertoryFileSelect_Txt.Text = URLdirectories_Txt.Text
                Main_Frm.NameFile_Txt.Text = AffichDirectories_Lsb.Text
        Catch ex As Exception
            Main_Frm.AlertERROR("AffichDirectories_Lsb_Click -- NewDirectories_Frm", ex.Message & "--" & ex.GetType.ToString)
        End Try
    End Sub
    Private Sub AffichDirectories_Lsb_DoubleClick(sender As Object, e As EventArgs) Handles AffichDirectories_Lsb.DoubleClick
        ' double-clique ouvre le fichier 
        Try
            If AffichDirectories_Lsb.Text = "" Then Exit Sub
            ' WinForms raises Click before DoubleClick, so this path was just set for the same
            ' item. The shell opens it with the default handler for its type.
            Process.Start(Main_Frm.operationFileSelect_Txt.Text)
        Catch ex As Exception
            Main_Frm.AlertERROR("AffichDirectories_Lsb_DoubleClick -- NewDirectories_Frm", ex.Message & "--" & ex.GetType.ToString)
        End Try
    End Sub
    Private Sub AffichDirectories_Lsb_DrawItem(sender As Object, e As DrawItemEventArgs) Handles AffichDirectories_Lsb.DrawItem
        Try
            ' Draws one owner-drawn row. If the list is empty, nothing is drawn. Any exception
            ' while drawing is dropped without an alert.
            If sender.Items.Count <= 0 Then Exit Sub
            e.DrawBackground()
            ' Selected rows are filled red over the default background before their text is drawn.
            If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
                e.Graphics.FillRectangle(Brushes.Red, e.Bounds)
            End If
            Using brush = New SolidBrush(e.ForeColor)
                e.Graphics.DrawString(AffichDirectories_Lsb.GetItemText(AffichDirectories_Lsb.Items(e.Index)), e.Font, brush, e.Bounds)
            End Using
            e.DrawFocusRectangle()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub AffichDirectories_Lsb_MouseMove(sender As Object, e As MouseEventArgs) Handles AffichDirectories_Lsb.MouseMove
        ' Gives the list focus whenever the pointer moves over it, so keyboard and wheel input go
        ' to it without a click.
        AffichDirectories_Lsb.Focus()
    End Sub
#End Region

#Region "TXTBOX"


    Private Sub URLdirectories_Txt_DoubleClick(sender As Object, e As EventArgs) Handles URLdirectories_Txt.DoubleClick
        ' Clearing the path box makes the browse button show the folder dialog on its next click
        ' instead of relisting.
        URLdirectories_Txt.Text = ""
    End Sub

#End Region

#Region "BTN"
    Private Sub SelectNewDirectories_Btn_Click(sender As Object, e As EventArgs) Handles SelectNewDirectories_Btn.Click
        ' Browse repertory
        Try
            Dim FBD2 As New FolderBrowserDialog
            ' If the path box has text, the button only relists that folder. The dialog opens only
            ' when the box is empty.
            If URLdirectories_Txt.Text <> "" Then ' non vride
                GoDirectoryURL()
            Else
                FBD2.RootFolder = Environment.SpecialFolder.Desktop
                FBD2.Description = "Select Directory"
                FBD2.ShowDialog() ' Affichage
                ' A cancelled dialog leaves SelectedPath empty, so the list and path stay as they
                ' were.
                If FBD2.SelectedPath <> String.Empty Then ' Erroer si field vide
                    AffichDirectories_Lsb.Items.Clear() ' Remise à zero de la liste
                    URLdirectories_Txt.Text = FBD2.SelectedPath ' Attribut le répertoire sélectionné dans l'objet
                    Dim TheFilesDirectory = New DirectoryInfo(FBD2.SelectedPath) ' Choix du répertoire
                    ' This listing adds every file with no extension filter. It does not update
                    ' the count label or Main_Frm's startup flag.
                    For Each FilesDirectory As FileInfo In TheFilesDirectory.GetFiles()
                        AffichDirectories_Lsb.Items.Add(FilesDirectory.Name) ' affichage des fichiers du répertoire
                    Next
                    RenamTEXTform(FBD2.SelectedPath) 'Renomer le titre du formulaire

                End If
                FBD2.Dispose()
            End If
            NewDirectories_Frm_Activated(sender, e) ' hands the listed folder to Main_Frm for 7Zip
        Catch ex As Exception
            Main_Frm.AlertERROR("SelectNewDirectories_Btn_Click -- NewDirectories_Frm", ex.Message & "--" & ex.GetType.ToString)
        End Try
    End Sub
    Private Sub RFRSH_Btn_Click(sender As Object, e As EventArgs) Handles RFRSH_Btn.Click
        ' Relisting also applies any change made to the extension box.
        GoDirectoryURL()
    End Sub
    Private Sub OpenRepExplorer_Btn_Click(sender As Object, e As EventArgs) Handles OpenRepExplorer_Btn.Click
        ' ouvre l'explorer au chemin du repertoire choisi 
        Try
            If URLdirectories_Txt.Text = "" Then Exit Sub
            ' Starting a folder path opens that folder in the shell's file browser.
            Process.Start(URLdirectories_Txt.Text)
        Catch ex As Exception
            Main_Frm.AlertERROR("OpenRepExporeur_Btn_Click -- NewDirectories_Frm", ex.Message & "--" & ex.GetType.ToString)
        End Try
    End Sub
    Private Sub DeplaceFile_Btn_Click(sender As Object, e As EventArgs) Handles DeplaceFile_Btn.Click
        ' Déplacé le fichier à partir d'un autre reprtoire
        Try
            ' The move runs only when the selected file's folder differs from this one, a name is
            ' chosen and the selection is local. The two empty branches do nothing.
            If Main_Frm.operationRepertoryFileSelect_Txt.Text = URLdirectories_Txt.Text Then

            ElseIf Main_Frm.NameFile_Txt.Text = "" Then

            ElseIf Main_Frm.FTPformFile = "OFF" Then

                ' Vérifie si le fichier existe dans le répertoire
                If File.Exists(URLdirectories_Txt.Text & "\" & Main_Frm.NameFile_Txt.Text) Then

                    ' If a file with that name already exists here, the moved file gets the
                    ' current time as a prefix. At 14:05:09, "a.txt" becomes "14.05.09_a.txt". The
                    ' colons are replaced because Windows file names cannot contain them.
                    Dim NewNameFile As String = TimeString
                    NewNameFile = Replace(NewNameFile, ":", ".")
                    NewNameFile = NewNameFile & "_" & Main_Frm.NameFile_Txt.Text
                    Dim FileDirectory As String = Main_Frm.operationFileSelect_Txt.Text
                    Dim NewFileDirectory As String = URLdirectories_Txt.Text & "\" & NewNameFile
                    File.Move(FileDirectory, NewFileDirectory)
                    GoDirectoryURL()
                Else
                    ' Records this folder in Main_Frm as the destination. FTP_DownloadFile reads
                    ' the same box for its local target.
                    Main_Frm.operationRepertorySelect_Txt.Text = URLdirectories_Txt.Text
                    Dim FileDirectory As String = Main_Frm.operationFileSelect_Txt.Text
                    Dim NewFileDirectory As String = Main_Frm.operationRepertorySelect_Txt.Text & "\" & Main_Frm.NameFile_Txt.Text
                    File.Move(FileDirectory, NewFileDirectory)
                    GoDirectoryURL()
                End If

            End If

        Catch ex As Exception
            Main_Frm.AlertERROR("DeplaceFile_Btn_Click -- NewDirectories_Frm", ex.Message & "--" & ex.GetType.ToString)
        End Try
    End Sub
    Private Sub CopyFile_Btn_Click(sender As Object, e As EventArgs) Handles CopyFile_Btn.Click
        ' Copie le fichier à partir d'un autre reprtoire
        Try
            ' "OFF" means the last file was picked from a local list. Any other value sends the
            ' FTP selection to the download branch.
            If Main_Frm.FTPformFile = "OFF" Then
                If Main_Frm.NameFile_Txt.Text = "" Then
                    Exit Sub
                Else
                    ' Vérifie si le fichier existe dans le répertoire
                    If File.Exists(URLdirectories_Txt.Text & "\" & Main_Frm.NameFile_Txt.Text) Then

                        ' Uses the same time-prefix naming as the move button, but keeps the
                        ' source file.
                        Dim NewNameFile As String = TimeString
                        NewNameFile = Replace(NewNameFile, ":", ".")
                        NewNameFile = NewNameFile & "_" & Main_Frm.NameFile_Txt.Text
                        Dim FileDirectory As String = Main_Frm.operationFileSelect_Txt.Text
                        Dim NewFileDirectory As String = URLdirectories_Txt.Text & "\" & NewNameFile
                        File.Copy(FileDirectory, NewFileDirectory)
                        GoDirectoryURL()
                    Else
                        Main_Frm.operationRepertorySelect_Txt.Text = URLdirectories_Txt.Text
                        Dim FileDirectory As String = Main_Frm.operationFileSelect_Txt.Text
                        Dim NewFileDirectory As String = Main_Frm.operationRepertorySelect_Txt.Text & "\" & Main_Frm.NameFile_Txt.Text
                        File.Copy(FileDirectory, NewFileDirectory)
                        GoDirectoryURL()
                    End If
                End If
            Else
                Dim valseek As Integer = 0
                Dim sep2 = "/"
                ' The 1-based position of the first "/" is also the 0-based index just past it. So
                ' "dir/file.zip" gives 4 and NewNameFile is "file.zip". With no "/", InStr returns 0
                ' and the whole name is kept.
                valseek = InStr(Main_Frm.NameFileFTP_Txt.Text, sep2)
                Dim NewNameFile As String = Main_Frm.NameFileFTP_Txt.Text.Substring(valseek)
                ' FTP_DownloadFile takes its local folder from operationRepertorySelect_Txt, so
                ' the box is set before the call. The remote path joins FTPdir_Txt and the name
                ' with no separator added.
                Main_Frm.operationRepertorySelect_Txt.Text = URLdirectories_Txt.Text
                Main_Frm.operationRepertoryFileSelect_Txt.Text = URLdirectories_Txt.Text
                FTP_DownloadFile(Main_Frm.FTPdir_Txt.Text & NewNameFile, NewNameFile)
                GoDirectoryURL()
            End If
        Catch ex As Exception
            Main_Frm.AlertERROR("CopyFile_Btn_Click -- NewDirectories_Frm", ex.Message & "--" & ex.GetType.ToString)
        End Try
    End Sub
    Private Sub SuppressFile_Btn_Click(sender As Object, e As EventArgs) Handles SuppressFile_Btn.Click
        ' renvoi dans le répertoire de backup un fichier et le supprime 
        Try
            ' Deletion happens only when the selected file's folder is this window's folder and a
            ' file name is chosen. A selection made in another folder is ignored.
            If Main_Frm.operationRepertoryFileSelect_Txt.Text = URLdirectories_Txt.Text And Main_Frm.NameFile_Txt.Text <> "" Then

                ' If a file with that name is already in the backup folder, the new copy gets the
                ' time prefix so the older backup is kept.
                If File.Exists(APPDIR & "\backup" & "\" & Main_Frm.NameFile_Txt.Text) Then

                    Dim NewNameFile As String = TimeString
                    NewNameFile = Replace(NewNameFile, ":", ".")
                    NewNameFile = NewNameFile & "_" & Main_Frm.NameFile_Txt.Text
                    Dim FileDirectory As String = Main_Frm.operationFileSelect_Txt.Text
                    Dim NewFileDirectory As String = APPDIR & "\backup" & "\" & NewNameFile
                    ' The copy comes before the delete, so if the copy throws, the original file
                    ' is not removed.
                    File.Copy(FileDirectory, NewFileDirectory)

                    File.Delete(FileDirectory)
                    GoDirectoryURL()
                Else
                    Main_Frm.operationRepertorySelect_Txt.Text = URLdirectories_Txt.Text
                    Dim FileDirectory As String = Main_Frm.operationFileSelect_Txt.Text
                    Dim NewFileDirectory As String = APPDIR & "\backup" & "\" & Main_Frm.NameFile_Txt.Text
                    File.Copy(FileDirectory, NewFileDirectory)
                    File.Delete(FileDirectory)
                    GoDirectoryURL()
                End If

            End If
        Catch ex As Exception
            Main_Frm.AlertERROR("SuppressFile_Btn_Click -- NewDirectories_Frm", ex.Message & "--" & ex.GetType.ToString)
        End Try
    End Sub

#End Region

    Public Sub FTP_DownloadFile(fileDOWNLOAD As String, nameFILE As String)
        ' download File 
        ' Server and credentials are read from Main_Frm at each call, and a new connection is
        ' opened for every download.
        Dim ftpc As FTPConnection = New FTPConnection With {
            .ServerAddress = Main_Frm.FTPurl_Txt.Text,
            .UserName = Main_Frm.FTPusername_Txt.Text,
            .Password = Main_Frm.FTPpwd_Txt.Text
        }
        Try
            ftpc.Connect()
            ftpc.TransferType = FTPTransferType.BINARY
            ' The local target is the destination folder plus nameFILE. Binary mode transfers the
            ' file bytes unchanged, with no ASCII line-ending conversion.
            ftpc.DownloadFile((Main_Frm.operationRepertorySelect_Txt.Text & "\" & nameFILE), fileDOWNLOAD)
        Catch ex As Exception
            ' Reported through AlertERROR: the callers relist the folder, which rewrites the count
            ' label, and the folder tree window calls this on a window that is not shown.
            Main_Frm.AlertERROR("FTP_DownloadFile -- NewDirectories_Frm", ex.Message & "--" & ex.GetType.ToString)
        Finally
            ' The connection is closed whether the download succeeds or fails.
            ftpc.Close()
        End Try
    End Sub

    Private Sub SelectEXT_Txt_DoubleClick(sender As Object, e As EventArgs) Handles SelectEXT_Txt.DoubleClick
        SelectEXT_Txt.Text = ""
    End Sub
    Private Sub SelectEXT_Txt_Click(sender As Object, e As EventArgs) Handles SelectEXT_Txt.Click
        ' A single click removes only the placeholder so the user can type. A double-click clears
        ' any text.
        If SelectEXT_Txt.Text = ".Choice Ext" Then SelectEXT_Txt.Text = ""
    End Sub

    Private Sub NewDirectories_Frm_DragDrop(sender As Object, e As DragEventArgs) Handles Me.DragDrop
        ' drap and drog file et copy file
        Try
            Dim ValVerifcopyfile = "The file exists in the directory!"
            If e.Data.GetDataPresent(DataFormats.FileDrop) Then
                ' Only the first dropped file is copied. Any others in the drop are ignored.
                Dim files() As String = e.Data.GetData(DataFormats.FileDrop)
                Main_Frm.operationRepertorySelect_Txt.Text = URLdirectories_Txt.Text
                Dim NewFileDirectory As String = Main_Frm.operationRepertorySelect_Txt.Text & "\" & Path.GetFileName(files(0))
                ' Unlike the buttons, a drop whose name already exists here is not renamed with a
                ' time prefix. It only shows a warning.
                If File.Exists(Main_Frm.operationRepertorySelect_Txt.Text & "\" & Path.GetFileName(files(0))) = True Then
                    MessageBox.Show(ValVerifcopyfile, "DirectExplore", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                Else
                    File.Copy(Path.GetFullPath(files(0)), NewFileDirectory)
                    GoDirectoryURL()
                End If
            End If
        Catch ex As Exception
            Main_Frm.AlertERROR("NewDirectories_Frm_DragDrop -- NewDirectories_Frm", ex.Message & "--" & ex.GetType.ToString)
        End Try
    End Sub
    Private Sub NewDirectories_Frm_DragEnter(sender As Object, e As DragEventArgs) Handles Me.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' Setting an effect accepts file drops. Without it, the drop is refused and DragDrop
            ' is never raised.
            e.Effect = DragDropEffects.All
        End If
    End Sub

End Class
