Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports EnterpriseDT.Net.Ftp
''' <summary>
''' Form for browsing one FTP server: the connection fields are copied into Main_Frm by ChangeCONF,
''' most remote calls read host and credentials back from Main_Frm, and every listing goes through a
''' local text file named by FTPsaveresult before it is loaded into AffichDirectoriesFTP_Lsb.
''' Connection settings can be stored as DES-encrypted .cnf files under APPDIRFTP, always passing
''' through the plain-text file FTPFileNameTMP on the way in and out.
''' </summary>
Public Class FTPdirectories_Frm
    ''' <summary>
    ''' Relative file name for the directory listing, set once by RenameFile on Load; every refresh
    ''' overwrites this same file in the current working directory.
    ''' </summary>
    Public FTPsaveresult As String = ""
    Private ReadOnly APPDIRFTP As String = Application.StartupPath & "\Conftp"
    ''' <summary>
    ''' Shared plain-text scratch file: SaveFTP_Btn_Click writes it before encryption and
    ''' OpnConfFTPfile reads it after decryption, and both paths delete it afterwards.
    ''' </summary>
    Private ReadOnly FTPFileNameTMP As String = APPDIRFTP & "\cryftp"


    Private Sub FTPdirectories_Frm_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Main_Frm.ZipFTPonoff_Txt.Text = "ON"
    End Sub
    Private Sub FTPdirectories_Frm_Load(sender As Object, e As EventArgs) Handles Me.Load
        RenameFile()
        SelectColorTheme()
        'load DIR FTPDirectory
        Text = FTPdir_Txt.Text
    End Sub

    ''' <summary>
    ''' Builds FTPsaveresult from today's short date and the 24-hour TimeString with ":" and "/"
    ''' turned into ".", so a load at 14:03:27 ends in "_14.03.27.ica".
    ''' </summary>
    Private Sub RenameFile()
        ' Assigning a Date to a String uses the current culture's short date format, so separators
        ' other than "/" stay in the name.
        Dim DataJOUR As String = Date.Today
        Dim TimeMin As String = TimeString
        TimeMin = Replace(TimeMin, ":", ".")
        DataJOUR = Replace(DataJOUR, "/", ".")
        FTPsaveresult = DataJOUR & "_" & TimeMin & ".ica"
    End Sub

    ''' <summary>
    ''' Theme values 1 to 10 each set the list colours; any other value leaves the designer colours,
    ''' which the last three lines then copy to the tooltip, status label and form.
    ''' </summary>
    Private Sub SelectColorTheme()
        If Main_Frm.ValColorTheme = 1 Then
            AffichDirectoriesFTP_Lsb.ForeColor = Color.Black
            AffichDirectoriesFTP_Lsb.BackColor = Color.White
        End If
        If Main_Frm.ValColorTheme = 2 Then
            AffichDirectoriesFTP_Lsb.ForeColor = Color.Lime
            AffichDirectoriesFTP_Lsb.BackColor = Color.Black
        End If
        If Main_Frm.ValColorTheme = 3 Then
            AffichDirectoriesFTP_Lsb.ForeColor = Color.Black
            AffichDirectoriesFTP_Lsb.BackColor = Color.Yellow
        End If
        If Main_Frm.ValColorTheme = 4 Then
            AffichDirectoriesFTP_Lsb.ForeColor = Color.White
            AffichDirectoriesFTP_Lsb.BackColor = Color.DarkSlateBlue
        End If
        If Main_Frm.ValColorTheme = 5 Then
            AffichDirectoriesFTP_Lsb.ForeColor = Color.White
            AffichDirectoriesFTP_Lsb.BackColor = Color.Teal
        End If
        If Main_Frm.ValColorTheme = 6 Then
            AffichDirectoriesFTP_Lsb.ForeColor = Color.Black
            AffichDirectoriesFTP_Lsb.BackColor = Color.PaleTurquoise
        End If
        If Main_Frm.ValColorTheme = 7 Then
            AffichDirectoriesFTP_Lsb.ForeColor = Color.White
            AffichDirectoriesFTP_Lsb.BackColor = Color.MediumBlue
        End If
        If Main_Frm.ValColorTheme = 8 Then
            AffichDirectoriesFTP_Lsb.ForeColor = Color.White
            AffichDirectoriesFTP_Lsb.BackColor = Color.Fuchsia
        End If
        If Main_Frm.ValColorTheme = 9 Then
            AffichDirectoriesFTP_Lsb.ForeColor = Color.White
            AffichDirectoriesFTP_Lsb.BackColor = Color.OliveDrab
        End If
        If Main_Frm.ValColorTheme = 10 Then
            AffichDirectoriesFTP_Lsb.ForeColor = Color.Black
            AffichDirectoriesFTP_Lsb.BackColor = Color.SpringGreen
        End If

        TTS2.BackColor = AffichDirectoriesFTP_Lsb.BackColor
        NbrFileInDirectory.ForeColor = AffichDirectoriesFTP_Lsb.ForeColor
        BackColor = AffichDirectoriesFTP_Lsb.BackColor
    End Sub

    ''' <summary>
    ''' Selecting an entry pushes the current connection to Main_Frm and makes the entry the target
    ''' file for DeleteFileFTP_Btn, which joins FTPdir_Txt with Main_Frm.NameFileFTP_Txt.
    ''' </summary>
    Private Sub AffichDirectoriesFTP_Lsb_Click(sender As Object, e As EventArgs) Handles AffichDirectoriesFTP_Lsb.Click
        Try
            If AffichDirectoriesFTP_Lsb.Text = "" Then Exit Sub
            ChangeCONF()
            Main_Frm.FTPformFile = "ON"
            Main_Frm.NameFileFTP_Txt.Text = AffichDirectoriesFTP_Lsb.Text
        Catch err As Exception
            Main_Frm.AlertERROR("AffichDirectoriesFTP_Lsb_Click -- FTPdirectories_Frm", err.Message & "--" & err.GetType.ToString)
        End Try
    End Sub

    Private Sub AffichDirectoriesFTP_Lsb_DoubleClick(sender As Object, e As EventArgs) Handles AffichDirectoriesFTP_Lsb.DoubleClick
        Try
            ' The trailing "/" keeps FTPdir_Txt ending in a separator if the entry turns out to be
            ' a directory, e.g. "/pub/" and "docs" give "/pub/docs/".
            Dim nameDir As String = FTPdir_Txt.Text & AffichDirectoriesFTP_Lsb.Text & "/"
            FTP_DirectoryExist(nameDir)
        Catch err As Exception
            Main_Frm.AlertERROR("AffichDirectoriesFTP_Lsb_DoubleClick -- FTPdirectories_Frm", err.Message & "--" & err.GetType.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Masks both credential fields again whenever the pointer leaves them for the list; the
    ''' fields' own MouseMove handlers unmask them.
    ''' </summary>
    Private Sub AffichDirectoriesFTP_Lsb_MouseMove(sender As Object, e As MouseEventArgs) Handles AffichDirectoriesFTP_Lsb.MouseMove
        FTPusername_Txt.PasswordChar = "°"
        FTPpwd_Txt.PasswordChar = "°"
        AffichDirectoriesFTP_Lsb.Focus()
    End Sub

    ''' <summary>
    ''' Most FTP methods below read host, user, password and sometimes directory from Main_Frm
    ''' rather than from this form, so this copy must run before they are called for new values to
    ''' take effect.
    ''' </summary>
    Private Sub ChangeCONF()
        Main_Frm.FTPurl_Txt.Text = FTPurl_Txt.Text
        Main_Frm.FTPusername_Txt.Text = FTPusername_Txt.Text
        Main_Frm.FTPpwd_Txt.Text = FTPpwd_Txt.Text
        Main_Frm.FTPdir_Txt.Text = FTPdir_Txt.Text
    End Sub

    'buttons
    Private Sub ConnectFTP_Btn_Click(sender As Object, e As EventArgs) Handles ConnectFTP_Btn.Click, RFRSH_Btn.Click
        ConnectRefresh()
    End Sub

    Private Sub CopyFile_Btn_Click(sender As Object, e As EventArgs) Handles CopyFile_Btn.Click
        ' Uploads the file selected in Main_Frm, keeping the name shown in Main_Frm.NameFile_Txt,
        ' into the current remote directory.
        FTP_UploadFile(Main_Frm.operationFileSelect_Txt.Text, Main_Frm.NameFile_Txt.Text)
    End Sub

    Private Sub DeleteFileFTP_Btn_Click(sender As Object, e As EventArgs) Handles DeleteFileFTP_Btn.Click
        FTP_DeleteFile(FTPdir_Txt.Text & Main_Frm.NameFileFTP_Txt.Text)
    End Sub

    Private Sub CreateDirectory_Btn_Click(sender As Object, e As EventArgs) Handles CreateDirectory_Btn.Click
        Dim NameDIR = InputBox("Select directory name")
        FTP_CreateDirectory(FTPdir_Txt.Text & NameDIR)
    End Sub

    Private Sub DeleteDirectory_Btn_Click(sender As Object, e As EventArgs) Handles DeleteDirectory_Btn.Click
        ' Removes the directory currently shown, not a selected entry; the list is not reloaded
        ' afterwards.
        FTP_DeleteDirectory(FTPdir_Txt.Text)
    End Sub

    Private Sub OpnConfig_Mnu_Click(sender As Object, e As EventArgs) Handles OpnPANOCnf_Mnu.Click
        ' The menu caption doubles as the open/closed state of the config panel, so the two
        ' literal captions must stay identical in both branches.
        If OpnPANOCnf_Mnu.Text = "FTP server connect" Then
            Config_Pnl.Visible = True
            OpnPANOCnf_Mnu.Text = "Close"
            OpnSaveCNF_Mnu.Visible = True
            ToolStripSeparator3.Visible = True
        Else
            Config_Pnl.Visible = False
            OpnPANOCnf_Mnu.Text = "FTP server connect"
            OpnSaveCNF_Mnu.Visible = False
            ToolStripSeparator3.Visible = False
        End If
    End Sub

    Private Sub OpnSaveCNF_Mnu_Click(sender As Object, e As EventArgs) Handles OpnSaveCNF_Mnu.Click
        Try
            If Not Directory.Exists(APPDIRFTP) Then
                MessageBox.Show("Not FTP config exist!", "DirectExplore", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim newVARopnCnf As New OpenFileDialog
            newVARopnCnf.InitialDirectory = APPDIRFTP
            newVARopnCnf.Title = "Open FTP config"
            newVARopnCnf.Filter = "Fichiers CNF(*.cnf)|*.cnf"
            newVARopnCnf.ShowDialog()
            If Err.Number = 32755 Then Exit Sub
            ' A cancelled dialog leaves FileName empty, which ends the handler before any
            ' decryption.
            If Len(newVARopnCnf.FileName) = 0 Then Exit Sub
            OpnConfFTPfile(newVARopnCnf.FileName)
            newVARopnCnf = Nothing
        Catch err As Exception
            Main_Frm.AlertERROR("OpnSaveCNF_Mnu_Click -- FTPdirectories_Frm", err.Message & "--" & err.GetType.ToString)
        End Try
    End Sub

    Private Sub SaveFTP_Btn_Click(sender As Object, e As EventArgs) Handles SaveFTP_Btn.Click
        Try
            ' All three of host, user and password must be filled; the directory may be empty and
            ' is then stored as an empty line.
            If FTPurl_Txt.Text = "" Or FTPusername_Txt.Text = "" Or FTPpwd_Txt.Text = "" Then
                MessageBox.Show("Write or open FTP config first!", "DirectExplore", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            Dim nameCNF As String

            Dim NameCONF = InputBox("Choice name config FTP")
            If NameCONF <> "" Then
                nameCNF = NameCONF & ".cnf"

                If Not Directory.Exists(APPDIRFTP) Then
                    Directory.CreateDirectory(APPDIRFTP)
                End If

                ' Line order here (host, directory, user, password) is the order OpnConfFTPfile
                ' reads back by index 0 to 3, so both must change together.
                Dim sw As IO.StreamWriter = New IO.StreamWriter(FTPFileNameTMP)
                sw.WriteLine(FTPurl_Txt.Text)
                sw.WriteLine(FTPdir_Txt.Text)
                sw.WriteLine(FTPusername_Txt.Text)
                sw.Write(FTPpwd_Txt.Text)
                sw.Close()

                ' EncryptFile deletes FTPFileNameTMP when it finishes, so the plain-text copy does
                ' not outlive this call unless encryption throws first.
                EncryptFile(FTPFileNameTMP, APPDIRFTP & "\" & nameCNF, "AefXc8Oi")
            End If
        Catch err As Exception
            Main_Frm.AlertERROR("SaveFTP_Btn_Click -- FTPdirectories_Frm", err.Message & "--" & err.GetType.ToString)
        End Try
    End Sub

    Private Sub Racine_Mnu_Click(sender As Object, e As EventArgs) Handles Racine_Mnu.Click
        ' Setting "/" also fires FTPdir_Txt_TextChanged, updating the title before the relist.
        FTPdir_Txt.Text = "/"
        ConnectRefresh()
    End Sub

    'PROCEDURES
    Private Sub OpnConfFTPfile(NameFile As String)
        Try
            ' If decryption fails, DecryptFile raises its own alert and the read below then fails
            ' or picks up whatever FTPFileNameTMP holds.
            DecryptFile(NameFile, FTPFileNameTMP, "AefXc8Oi")
            CnfFTP_Lst.Items.Clear()
            ' CnfFTP_Lst is only a holding list; a file with fewer than four lines throws on the
            ' index reads, skipping the delete of FTPFileNameTMP.
            CnfFTP_Lst.Items.AddRange(File.ReadAllLines(FTPFileNameTMP))

            FTPurl_Txt.Text = CnfFTP_Lst.Items(0).ToString
            FTPdir_Txt.Text = CnfFTP_Lst.Items(1).ToString
            FTPusername_Txt.Text = CnfFTP_Lst.Items(2).ToString
            FTPpwd_Txt.Text = CnfFTP_Lst.Items(3).ToString
            IO.File.Delete(FTPFileNameTMP)
        Catch err As Exception
            Main_Frm.AlertERROR("OpnConfFTPfile -- FTPdirectories_Frm", err.Message & "--" & err.GetType.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Order matters: ChangeCONF first, then the list is cleared, FTP_listdirectory writes
    ''' FTPsaveresult, and that file is read back; because the listing rethrows, a failed request
    ''' lands in this Catch and leaves the list empty instead of showing an older file.
    ''' </summary>
    Private Sub ConnectRefresh()
        Try
            If FTPurl_Txt.Text = "" Or FTPusername_Txt.Text = "" Or FTPpwd_Txt.Text = "" Then
                MessageBox.Show("Write or open FTP config first!", "DirectExplore", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ChangeCONF()
            AffichDirectoriesFTP_Lsb.Items.Clear()
            'listdirectory
            FTP_listdirectory()
            AffichDirectoriesFTP_Lsb.Items.AddRange(File.ReadAllLines(FTPsaveresult))
            FTPurl_Lbl.Text = FTPurl_Txt.Text
        Catch err As Exception
            Main_Frm.AlertERROR("ConnectRefresh -- FTPdirectories_Frm", err.Message & "--" & err.GetType.ToString)
        End Try
    End Sub
    Private Sub FTP_listdirectory()
        Try
            If FTPurl_Txt.Text = "" Or FTPusername_Txt.Text = "" Or FTPpwd_Txt.Text = "" Then
                MessageBox.Show("Write or open FTP config first!", "DirectExplore", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' An empty directory defaults to the root so the URL below always has a path.
            If FTPdir_Txt.Text = "" Then FTPdir_Txt.Text = "/"

            Dim myFTPrequest As Net.FtpWebRequest = Net.FtpWebRequest.Create("ftp://" & Main_Frm.FTPurl_Txt.Text & FTPdir_Txt.Text)
            ' ListDirectory returns bare names, one per line, which is why the saved file can be
            ' loaded line by line straight into the list.
            myFTPrequest.Method = Net.WebRequestMethods.Ftp.ListDirectory
            myFTPrequest.Credentials = New Net.NetworkCredential(Main_Frm.FTPusername_Txt.Text, Main_Frm.FTPpwd_Txt.Text)

            Using myFTPresponse As Net.FtpWebResponse = myFTPrequest.GetResponse()
                Dim myFTPresponseStream As Stream = myFTPresponse.GetResponseStream()
                Using myFTPresponseStreamReader As StreamReader = New StreamReader(myFTPresponseStream)

                    Using sw As StreamWriter = New StreamWriter(FTPsaveresult)
                        sw.Write(myFTPresponseStreamReader.ReadToEnd())
                        NbrFileInDirectory.Text = "Status " & myFTPresponse.StatusDescription
                    End Using
                End Using
            End Using
        Catch ex As Exception
            NbrFileInDirectory.Text = ex.ToString
            ' The callers load the listing file next: a failed listing must not pass for one.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Pushes the fields to Main_Frm first because the address, credentials and target directory
    ''' below are all read from there; Close in Finally runs even when Connect failed.
    ''' </summary>
    Private Sub FTP_UploadFile(fileSEND As String, nameFILE As String)
        Dim objFTP As New FTPConnection
        Try
            ChangeCONF()

            objFTP.ServerAddress = Main_Frm.FTPurl_Txt.Text
            objFTP.UserName = Main_Frm.FTPusername_Txt.Text
            objFTP.Password = Main_Frm.FTPpwd_Txt.Text
            objFTP.Connect()
            ' Binary mode keeps the file's bytes unchanged during transfer.
            objFTP.TransferType = FTPTransferType.BINARY
            objFTP.UploadFile(fileSEND, Main_Frm.FTPdir_Txt.Text & nameFILE)

            ' Relists after the upload so the new file appears; errors from the relist go to
            ' AlertERROR, not to the status label.
            ConnectRefresh()
        Catch ex As Exception
            NbrFileInDirectory.Text = ex.ToString
        Finally
            objFTP.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Saves the remote file into the backup folder under the application directory, then opens it
    ''' with the shell's default program for its extension.
    ''' </summary>
    Public Sub FTP_DownloadFile(fileDOWNLOAD As String, nameFILE As String)
        Dim objFTP As New FTPConnection
        Try
            objFTP.ServerAddress = Main_Frm.FTPurl_Txt.Text
            objFTP.UserName = Main_Frm.FTPusername_Txt.Text
            objFTP.Password = Main_Frm.FTPpwd_Txt.Text
            objFTP.Connect()
            objFTP.TransferType = FTPTransferType.BINARY
            Dim localFile As String = BackupFilePath(nameFILE)
            objFTP.DownloadFile(localFile, fileDOWNLOAD)
            System.Diagnostics.Process.Start(localFile)
        Catch ex As Exception
            NbrFileInDirectory.Text = ex.ToString
        Finally
            objFTP.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Resolves nameFILE inside StartupPath\backup and throws unless the result stays below that
    ''' folder, e.g. "a.txt" gives "...\backup\a.txt" while "..\a.txt" resolves beside backup and is
    ''' refused.
    ''' </summary>
    Private Shared Function BackupFilePath(nameFILE As String) As String
        Dim baseDir As String = Path.GetFullPath(Path.Combine(Application.StartupPath, "backup")).TrimEnd(Path.DirectorySeparatorChar)
        Dim target As String = Path.GetFullPath(Path.Combine(baseDir, nameFILE))
        ' Appending the separator before the prefix test stops a sibling such as "backup2\a.txt"
        ' from passing as inside "backup".
        If Not target.StartsWith(baseDir & Path.DirectorySeparatorChar, StringComparison.OrdinalIgnoreCase) Then
            Throw New IOException("Invalid file name: " & nameFILE)
        End If
        Return target
    End Function

    Private Sub FTP_DeleteFile(nameFILE As String)
        Dim objFTP As New FTPConnection
        Try
            Dim msg As String = "Delete file? " & Main_Frm.FTPurl_Txt.Text & nameFILE
            Dim title As String = "Delete file"
            ' Nothing is sent to the server unless the user answers Yes; the shown path joins host
            ' and remote path only for display.
            Dim klick As DialogResult = MessageBox.Show(msg, title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If klick = DialogResult.Yes Then
                objFTP.ServerAddress = Main_Frm.FTPurl_Txt.Text
                objFTP.UserName = Main_Frm.FTPusername_Txt.Text
                objFTP.Password = Main_Frm.FTPpwd_Txt.Text
                objFTP.Connect()
                objFTP.DeleteFile(nameFILE)
                ConnectRefresh()
            End If
        Catch ex As Exception
            NbrFileInDirectory.Text = ex.ToString
        Finally
            objFTP.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Uses DirectoryExists to decide between entering the entry as a folder and downloading it as
    ''' a file; this connection is only for the test, as listing and download open their own.
    ''' </summary>
    Private Sub FTP_DirectoryExist(nameDir As String)
        Dim objFTP As New FTPConnection
        Try
            objFTP.ServerAddress = Main_Frm.FTPurl_Txt.Text
            objFTP.UserName = Main_Frm.FTPusername_Txt.Text
            objFTP.Password = Main_Frm.FTPpwd_Txt.Text
            objFTP.Connect()

            If objFTP.DirectoryExists(nameDir) = True Then
                ' Appends the same text as nameDir, so FTPdir_Txt becomes the path just tested.
                FTPdir_Txt.Text = FTPdir_Txt.Text & AffichDirectoriesFTP_Lsb.Text & "/"
                ChangeCONF()
                AffichDirectoriesFTP_Lsb.Items.Clear()
                FTP_listdirectory()
                AffichDirectoriesFTP_Lsb.Items.AddRange(File.ReadAllLines(FTPsaveresult))
            Else
                Dim filenametoDOWN As String = AffichDirectoriesFTP_Lsb.Text
                ' The full remote path is the current directory plus the entry, and the bare entry
                ' name becomes the local file name inside the backup folder.
                FTP_DownloadFile(FTPdir_Txt.Text & filenametoDOWN, filenametoDOWN)
            End If
        Catch ex As Exception
            NbrFileInDirectory.Text = ex.ToString
        Finally
            objFTP.Close()
        End Try
    End Sub

    Private Sub FTP_CreateDirectory(nameDir As String)
        Dim objFTP As New FTPConnection
        Try
            objFTP.ServerAddress = Main_Frm.FTPurl_Txt.Text
            objFTP.UserName = Main_Frm.FTPusername_Txt.Text
            objFTP.Password = Main_Frm.FTPpwd_Txt.Text
            objFTP.Connect()
            ' nameDir is FTPdir_Txt plus the typed name; a cancelled prompt returns an empty name,
            ' so the request then targets the current directory itself.
            objFTP.CreateDirectory(nameDir)
            ConnectRefresh()
        Catch ex As Exception
            NbrFileInDirectory.Text = ex.ToString
        Finally
            objFTP.Close()
        End Try
    End Sub

    Private Sub FTP_DeleteDirectory(nameDir As String)
        Dim objFTP As New FTPConnection
        Try
            objFTP.ServerAddress = Main_Frm.FTPurl_Txt.Text
            objFTP.UserName = Main_Frm.FTPusername_Txt.Text
            objFTP.Password = Main_Frm.FTPpwd_Txt.Text
            objFTP.Connect()
            ' Errors such as a non-empty or missing directory are shown as text in the status
            ' label rather than as an alert.
            objFTP.DeleteDirectory(nameDir)
        Catch ex As Exception
            NbrFileInDirectory.Text = ex.ToString
        Finally
            objFTP.Close()
        End Try
    End Sub

    Private Sub FTPdir_Txt_TextChanged(sender As Object, e As EventArgs) Handles FTPdir_Txt.TextChanged
        ' Keeps the window title as host plus current path; the title set on Load is replaced on
        ' the first change.
        Text = FTPurl_Txt.Text & FTPdir_Txt.Text
    End Sub

    Private Sub FTPusername_Txt_MouseMove(sender As Object, e As MouseEventArgs) Handles FTPusername_Txt.MouseMove
        ' An empty PasswordChar shows the text, so the field is readable only while the pointer is
        ' over it.
        FTPusername_Txt.PasswordChar = ""
    End Sub

    Private Sub FTPpwd_Txt_MouseMove(sender As Object, e As MouseEventArgs) Handles FTPpwd_Txt.MouseMove
        FTPpwd_Txt.PasswordChar = ""
    End Sub

    ''' <summary>
    ''' Masks both credential fields again when the pointer moves over the panel, its labels or the
    ''' connect button.
    ''' </summary>
    Private Sub Config_Pnl_MouseMove(sender As Object, e As MouseEventArgs) Handles Config_Pnl.MouseMove, Label1.MouseMove, Label2.MouseMove, Label3.MouseMove, Label4.MouseMove, ConnectFTP_Btn.MouseMove
        FTPusername_Txt.PasswordChar = "°"
        FTPpwd_Txt.PasswordChar = "°"
    End Sub
#Region "Crypt/DeCrypt"
    ''' <summary>
    ''' DES needs an 8-byte Key and IV, so sKey must encode to exactly 8 bytes in the default code
    ''' page; here the same bytes serve as both.
    ''' </summary>
    Public Sub EncryptFile(ByVal sInputFilename As String, ByVal sOutputFilename As String, ByVal sKey As String)
        Try
            Dim objFileStreamRead As New FileStream(sInputFilename, FileMode.Open, FileAccess.Read)
            Dim objFileStreamWrite As New FileStream(sOutputFilename, FileMode.Create, FileAccess.Write)
            'Create a new Des object that is used to EncryptFile or DecryptFile a given CryptoStream
            Dim objICryptoTransform As ICryptoTransform = (New DESCryptoServiceProvider() With {
                .Key = Encoding.Default.GetBytes(sKey),
                .IV = Encoding.Default.GetBytes(sKey)
            }).CreateEncryptor()

            ' -------------------------------------------------------------------
            ' Here's the heart of the function:
            ' -Read from the source stream
            ' -EncryptFile the read block
            ' -And write to the target stream
            ' -------------------------------------------------------------------
            Dim objCryptoStream As New CryptoStream(objFileStreamWrite, objICryptoTransform, CryptoStreamMode.Write)
            ' The upper bound is Length - 1, so the array holds exactly Length bytes; an empty
            ' file gives a zero-length array.
            Dim arrInput(CInt(objFileStreamRead.Length - 1)) As Byte      'store length of open file in array
            objFileStreamRead.Read(arrInput, 0, arrInput.Length)      'read into the byte array
            objCryptoStream.Write(arrInput, 0, arrInput.Length)      'write to EncryptFile store
            ' Closing the CryptoStream writes the final padded block, so it must close before the
            ' output file stream or the .cnf is truncated.
            objCryptoStream.Close()
            objFileStreamRead.Close()
            objFileStreamWrite.Close()
            ' Deletes the shared scratch file rather than sInputFilename; the two are the same
            ' only when called from SaveFTP_Btn_Click.
            IO.File.Delete(FTPFileNameTMP)
        Catch err As Exception
            Main_Frm.AlertERROR("EncryptFile -- FTPdirectories_Frm", err.Message & "--" & err.GetType.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reverses EncryptFile with the same key bytes; a wrong key or damaged file normally fails on
    ''' padding and is reported through AlertERROR, leaving the output file unwritten.
    ''' </summary>
    Public Sub DecryptFile(ByVal sInputFilename As String, ByVal sOutputFilename As String, ByVal sKey As String)
        Try
            'Create a new DES object that is used to DecryptFile or EncryptFile a given CryptoStream
            Dim objDES As New DESCryptoServiceProvider
            objDES.Key = Encoding.Default.GetBytes(sKey)
            objDES.IV = Encoding.Default.GetBytes(sKey)
            Dim objFileStreamRead As New FileStream(sInputFilename, FileMode.Open, FileAccess.Read)
            Dim objICryptoTransform As ICryptoTransform = objDES.CreateDecryptor()
            ' Closing the crypto stream closes the config file as well.
            Using objCryptoStream As New CryptoStream(objFileStreamRead, objICryptoTransform, CryptoStreamMode.Read)
                Dim sw As StreamWriter = New StreamWriter(sOutputFilename)
                ' The decrypted bytes are read as text and rewritten, so the output is the four
                ' config lines that OpnConfFTPfile reads back.
                sw.Write(New StreamReader(objCryptoStream).ReadToEnd())
                sw.Flush()
                sw.Close()
            End Using
        Catch err As Exception
            Main_Frm.AlertERROR("DecryptFile -- FTPdirectories_Frm", err.Message & "--" & err.GetType.ToString)
        End Try
    End Sub
#End Region
End Class
