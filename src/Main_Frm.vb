Imports System.IO
Imports System.Net.Http

Public Class Main_Frm

    Private ReadOnly APPDIR As String = Application.StartupPath 'CHEMIN executer
    Private valArgument As String = ""
    Public NotifERROR As String
    ''' <summary>
    ''' 0 means no automatic layout. 1 is cascade, 2 is vertical tile and 3 is horizontal tile, and
    ''' VerifPosChildForm reapplies the chosen layout.
    ''' </summary>
    Dim ValFormPosition As Integer = 0
    Public OpenDirectorySysteme As String 'Open directory system
    Public ValOpenDirectorySysteme As String = "OFF" 'Open directory system
    Public ValColorTheme As Integer = 0
    Private OpacityVal As Integer = 0 'Condition Opacity Value
    Private OnOffBTN As String = "ON" 'Condition Selection Button
    Public FTPformFile As String = "OFF"
    Private ReadOnly updt As String = My.Settings.cnf_UpdtUrl
    Private ReadOnly WebPageUpdt As String = "https://update.example/product/directexplore/"
    Private ReadOnly versionNow As String = "15"

    Private Async Sub VerifyUPDT(softName As String, annoncE As Integer)
        Try
            Using updtClient As HttpClient = New HttpClient()
                Using updtResponse As HttpResponseMessage = Await updtClient.GetAsync(updt)
                    ' An error page throws here and is reported below, not read as a version.
                    updtResponse.EnsureSuccessStatusCode()
                    Dim versionPublished As String = Await updtResponse.Content.ReadAsStringAsync
                    ' The response body, without surrounding white space such as a final line
                    ' break, must equal versionNow. Any other body leads to the update prompt.
                    If versionNow = versionPublished.Trim() Then
                        If annoncE = 1 Then
                            MessageBox.Show("No update available.", softName)
                        End If
                        Return
                    Else
                        AnnonceUpdate(softName)
                    End If
                End Using
            End Using

        Catch ex As Exception
            AlertERROR("VerifyUPDT", ex.Message)
        End Try
    End Sub

    'Shortcuts named by the menu tooltips
    Private Sub Main_Frm_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If Not e.Control Then Exit Sub
        Select Case e.KeyCode
            Case Keys.P : OpenRecentProject_Mnu.PerformClick()
            Case Keys.O : NewDirectories_Mnu.ShowDropDown()
            Case Keys.C : Cascade_Mnu.PerformClick()
            Case Keys.V : Vertical_Mnu.PerformClick()
            Case Keys.H : Horizontale_Mnu.PerformClick()
            Case Keys.X : CloseAllChild_Mnu.PerformClick()
            Case Keys.F : ReplaceFenBTN_Mnu.PerformClick()
        End Select
    End Sub

    'Form Load MDI
    Private Sub Main_Frm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' This is not awaited, so loading continues while the request runs. Errors are
            ' reported inside VerifyUPDT.
            VerifyUPDT("DirectExplore", 0)
            ConfFormSizeAxesOpen()
            ' The backup folder must exist before SaveBTN opens it and before the backup cleanup
            ' runs "cd backup".
            If Not System.IO.Directory.Exists(APPDIR & "\backup\") Then
                System.IO.Directory.CreateDirectory(APPDIR & "\backup\")
            End If
            OpenRecentsProjectVerifName()
        Catch ex As Exception
            AlertERROR("Main_Frm_Load", ex.Message & "--" & ex.GetType.ToString)
        End Try
    End Sub

    Private Sub Main_Frm_LocationChanged(sender As Object, e As EventArgs) Handles MyBase.LocationChanged
        ' This uses the default instance of OpenRecentProject_Frm, the same one shown from the
        ' Project menu.
        OpenRecentProject_Frm.PlaceLoc()
    End Sub

    Private Sub Main_Frm_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ' The last chosen layout is reapplied after every resize.
        VerifPosChildForm()
    End Sub
    'Close form beach
    Private Sub Main_Frm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' On every normal close, *.ica files in APPDIR are deleted.
        CMDexecClean(0)
        ConfFormSizeAxesSave()

    End Sub
    'Open here the list of recent projects
    Sub OpenRecentsProjectVerifName()
        Try
            If System.IO.File.Exists(APPDIR & "\project.log") Then
                'Open name project save log
                VerifNameProject_Lsb.Items.Clear()
                ' Each line is one saved project path. This list is the duplicate check used by
                ' SaveProjectOpen.
                VerifNameProject_Lsb.Items.AddRange(File.ReadAllLines(APPDIR & "\project.log"))
            End If
        Catch ex As Exception
            AlertERROR("OpenRecentsProjectVerifName", ex.Message & "--" & ex.GetType.ToString)
        End Try
    End Sub

    Private Sub NewDirLOCAL_Mnu_Click(sender As Object, e As EventArgs) Handles NewDirLOCAL_Mnu.Click
        OnOffBTN = "OFF"
        OpenDirectoryLSB()
    End Sub

    Private Sub FolderDirLOCAL_Mnu_Click(sender As Object, e As EventArgs) Handles FolderDirLOCAL_Mnu.Click

        OnOffBTN = "OFF"
        OpenFolderDirectoryLSB()

    End Sub
    Private Sub NewDirFTP_Mnu_Click(sender As Object, e As EventArgs) Handles NewDirFTP_Mnu.Click

        OpenFTPLSB()

    End Sub

    Private Sub TopNotop_Mnu_Click(sender As Object, e As EventArgs) Handles TopNotop_Mnu.Click
        Try
            ' The menu text, read without its "&" mnemonic, doubles as the TopMost state, so
            ' changing the item text changes how the toggle behaves.
            If TopNotop_Mnu.Text.Replace("&", "") = "Top" Then
                Me.TopMost = True
                TopNotop_Mnu.Text = "No Top"
            Else
                Me.TopMost = False
                TopNotop_Mnu.Text = "Top"
            End If
        Catch ex As Exception
            AlertERROR("TopNotop_Mnu_Click", ex.Message & "--" & ex.GetType.ToString)
        End Try
    End Sub

    Private Sub Cascade_Mnu_Click(sender As Object, e As EventArgs) Handles Cascade_Mnu.Click
        ValFormPosition = 1
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub Vertical_Mnu_Click(sender As Object, e As EventArgs) Handles Vertical_Mnu.Click
        ValFormPosition = 2
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub Horizontale_Mnu_Click(sender As Object, e As EventArgs) Handles Horizontale_Mnu.Click
        ValFormPosition = 3
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub
    'Form opacity
    Private Sub Opacity_Mnu_Click(sender As Object, e As EventArgs) Handles Opacity_Mnu.Click
        Try
            ' This toggles between 30% opacity and fully opaque, and OpacityVal records the
            ' current state.
            If OpacityVal = 0 Then
                Me.Opacity = 0.3
                OpacityVal = 1
            Else
                Me.Opacity = 100
                OpacityVal = 0
            End If
        Catch ex As Exception
            AlertERROR("Opacity_Mnu_Click", ex.Message & "--" & ex.GetType.ToString)
        End Try
    End Sub
    'Close all Wnd Child
    Private Sub CloseAllChild_Mnu_Click(sender As Object, e As EventArgs) Handles CloseAllChild_Mnu.Click
        Try
            ' MdiChildren returns an array, so closing children does not change the array being
            ' looped.
            For Each child As Form In Me.MdiChildren
                child.Close()
            Next

            ' After closing all windows, the next window starts the colour cycle at 0.
            ValColorTheme = 0
        Catch ex As Exception
            AlertERROR("CloseAllChild_Mnu_Click", ex.Message & "--" & ex.GetType.ToString)
        End Try
        End Sub

    Private Sub DesktopBTN_Mnu_Click(sender As Object, e As EventArgs) Handles DesktopBTN_Mnu.Click
        Try
            ' Both public fields are set before OpenDirectoryLSB creates the child window.
            ValOpenDirectorySysteme = "ON"
            OpenDirectorySysteme = My.Computer.FileSystem.SpecialDirectories.Desktop
            OpenDirectoryLSB()
        Catch ex As Exception
            AlertERROR("DesktopBTN_Mnu_Click", ex.Message & "--" & ex.GetType.ToString)
        End Try
    End Sub

    Private Sub MyDocBTN_Mnu_Click(sender As Object, e As EventArgs) Handles MyDocBTN_Mnu.Click
        Try
            ValOpenDirectorySysteme = "ON"
            OpenDirectorySysteme = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            OpenDirectoryLSB()
        Catch ex As Exception
            AlertERROR("MyDocBTN_Mnu_Click", ex.Message & "--" & ex.GetType.ToString)
        End Try
    End Sub

    Private Sub MySongBTN_Mnu_Click(sender As Object, e As EventArgs) Handles MySongBTN_Mnu.Click
        Try
            ValOpenDirectorySysteme = "ON"
            OpenDirectorySysteme = My.Computer.FileSystem.SpecialDirectories.MyMusic
            OpenDirectoryLSB()
        Catch ex As Exception
            AlertERROR("MySongBTN_Mnu_Click", ex.Message & "--" & ex.GetType.ToString)
        End Try
    End Sub

    Private Sub MyPictureBTN_Mnu_Click(sender As Object, e As EventArgs) Handles MyPictureBTN_Mnu.Click
        Try
            ValOpenDirectorySysteme = "ON"
            OpenDirectorySysteme = My.Computer.FileSystem.SpecialDirectories.MyPictures
            OpenDirectoryLSB()
        Catch ex As Exception
            AlertERROR("MyPictureBTN_Mnu_Click", ex.Message & "--" & ex.GetType.ToString)
        End Try
    End Sub

    Private Sub ProgramFilesBTN_Mnu_Click(sender As Object, e As EventArgs) Handles ProgramFilesBTN_Mnu.Click
        Try
            ValOpenDirectorySysteme = "ON"
            OpenDirectorySysteme = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
            OpenDirectoryLSB()
        Catch ex As Exception
            AlertERROR("ProgramFilesBTN_Mnu_Click", ex.Message & "--" & ex.GetType.ToString)
        End Try
    End Sub

    Private Sub ProgramBTN_Mnu_Click(sender As Object, e As EventArgs) Handles ProgramBTN_Mnu.Click
        Try
            ValOpenDirectorySysteme = "ON"
            OpenDirectorySysteme = My.Computer.FileSystem.SpecialDirectories.Programs
            OpenDirectoryLSB()
        Catch ex As Exception
            AlertERROR("ProgramBTN_Mnu_Click", ex.Message & "--" & ex.GetType.ToString)
        End Try
    End Sub

    Private Sub TempsBTN_Mnu_Click(sender As Object, e As EventArgs) Handles TempsBTN_Mnu.Click
        Try
            ValOpenDirectorySysteme = "ON"
            OpenDirectorySysteme = My.Computer.FileSystem.SpecialDirectories.Temp
            OpenDirectoryLSB()
        Catch ex As Exception
            AlertERROR("TempsBTN_Mnu_Click", ex.Message & "--" & ex.GetType.ToString)
        End Try
    End Sub

    Private Sub SaveBTN_Mnu_Click(sender As Object, e As EventArgs) Handles SaveBTN_Mnu.Click
        Try
            ValOpenDirectorySysteme = "ON"
            OpenDirectorySysteme = APPDIR & "\backup"
            OpenDirectoryLSB()
        Catch ex As Exception
            AlertERROR("SaveBTN_Mnu_Click", ex.Message & "--" & ex.GetType.ToString)
        End Try
    End Sub

    'Clean backup folder
    Private Sub CleanBackup_Mnu_Click(sender As Object, e As EventArgs) Handles CleanBackup_Mnu.Click
        CMDexecClean(1)
    End Sub

    'Condition de la descente des fenetres enfants en fonction de la grandeur de la fenetre principale.
    Private Sub ReplaceFenBTN_Mnu_Click(sender As Object, e As EventArgs) Handles ReplaceFenBTN_Mnu.Click
        VerifPosChildForm()
    End Sub

    'Compress directory 7zip
    Private Sub Zip_Mnu_Click(sender As Object, e As EventArgs) Handles Zip_Mnu.Click
        CompressFolder()
    End Sub

    'Verification updateUPDT
    Private Sub UpdateVerifclik_Mnu_Click(sender As Object, e As EventArgs) Handles UpdateVerifclik_Mnu.Click
        VerifyUPDT("DirectExplore", 1)
    End Sub

    Private Sub Quitter_Mnu_Click(sender As Object, e As EventArgs) Handles Quitter_Mnu.Click
        ' Closing the main window ends the program through FormClosed, which cleans up and saves.
        Me.Close()
    End Sub
    'Open theme Local
    Sub OpenDirectoryLSB()
        Try
            ' This keeps ValColorTheme in 0..9. It wraps before a window opens and increments
            ' after, so windows 1 to 10 open with 0 to 9 and the 11th opens with 0 again.
            If ValColorTheme >= 10 Then
                ValColorTheme = 0
            End If
            Dim newMDIChild As New NewDirectories_Frm()

            ' Set the Parent Form of the Child window.
            newMDIChild.MdiParent = Me
            ' Display the new form.
            newMDIChild.Show()
            ' Only the two local "New Window" menu handlers set OFF. The button is shown after
            ' Show, and OnOffBTN goes back to ON so that system-folder and dropped-project windows
            ' do not get it.
            If OnOffBTN = "OFF" Then
                newMDIChild.SelectNewDirectories_Btn.Visible = True
            End If

            OnOffBTN = "ON"
            'Placement de l'ordre direction de la fenetre parente vers la fenetre enfant
            VerifPosChildForm()

            ValColorTheme += 1

        Catch ex As Exception
            AlertERROR("OpenDirectoryLSB", ex.Message & "--" & ex.GetType.ToString)
        End Try
    End Sub

    Sub OpenFolderDirectoryLSB()
        Dim newMDIChild As New RepDirectories_Frm()
        ' Set the Parent Form of the Child window.
        newMDIChild.MdiParent = Me
        ' Display the new form.
        newMDIChild.Show()
        'Placement de l'ordre direction de la fenetre parente vers la fenetre enfant
        VerifPosChildForm()
    End Sub

    'Open theme ftp
    Sub OpenFTPLSB()
        Try
            If ValColorTheme >= 10 Then
                ValColorTheme = 0
            End If
            Dim newMDIChild As New FTPdirectories_Frm

            ' Set the Parent Form of the Child window.
            newMDIChild.MdiParent = Me
            ' Display the new form.
            newMDIChild.Show()
            'Placement de l'ordre direction de la fenetre parente vers la fenetre enfant
            VerifPosChildForm()
            ValColorTheme += 1

        Catch ex As Exception
            AlertERROR("OpenFTPLSB", ex.Message & "--" & ex.GetType.ToString)
        End Try
    End Sub
    'Drag and Drop
    Private Sub Main_Frm_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MyBase.DragDrop
        Try
            If e.Data.GetDataPresent(DataFormats.FileDrop) Then
                ' Only the first dropped file is read. Each of its lines is a folder path, decoded
                ' with the system default ANSI code page.
                Dim s() As String = e.Data.GetData(DataFormats.FileDrop)
                ListREP_Lsb.Items.Clear()
                ListREP_Lsb.Items.AddRange(File.ReadAllLines(s(0), System.Text.Encoding.Default))
                SaveProjectOpen(System.IO.Path.GetFullPath(s(0)))
            End If

            For i As Integer = 0 To ListREP_Lsb.Items.Count - 1
                ' Blank lines in the project file are skipped, so they open no window.
                If ListREP_Lsb.Items(i).ToString <> "" Then
                    ValOpenDirectorySysteme = "ON"
                    OpenDirectorySysteme = ListREP_Lsb.Items(i).ToString
                    OpenDirectoryLSB()
                End If

            Next
            'Clean liste project open
            VerifNameProject_Lsb.Items.Clear()
            ' The list is reloaded here so the path just appended counts as known at the next
            ' drop.
            OpenRecentsProjectVerifName()

        Catch ex As Exception
            AlertERROR("Main_Frm_DragDrop", ex.Message & "--" & ex.GetType.ToString)
        End Try
    End Sub
    'Recherche nouveau project open 
    Public Function SaveProjectOpen(NameProjectOpenSave As String)
        ' The argument is returned unchanged. With no As clause, the return type is Object.
        Try
            ' FindStringExact ignores case and only checks the list loaded from project.log. Paths
            ' differing only by case are therefore treated as already saved.
            If VerifNameProject_Lsb.FindStringExact(NameProjectOpenSave) = -1 Then
                ' Open the file to append to.
                Dim sw As StreamWriter = File.AppendText(APPDIR & "\project.log")
                sw.Write(NameProjectOpenSave)
                sw.WriteLine() 'Write a newline
                sw.Close()
            End If
        Catch ex As Exception
            AlertERROR("SaveProjectOpen", ex.Message & "--" & ex.GetType.ToString)
        End Try
        Return NameProjectOpenSave
    End Function
    'Check Drag and Drop file representation
    Private Sub Main_Frm_DragEnter(sender As Object, e As DragEventArgs) Handles MyBase.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.All
        End If
    End Sub
    'Placement de l'ordre direction de la fenetre parente vers la fenetre enfant
    Public Sub VerifPosChildForm()
        Try
            'Placement de l'ordre direction de la fenetre parente vers la fenetre enfant
            If ValFormPosition = 1 Then
                Me.LayoutMdi(MdiLayout.Cascade)
            End If

            If ValFormPosition = 2 Then
                Me.LayoutMdi(MdiLayout.TileVertical)
            End If

            If ValFormPosition = 3 Then
                Me.LayoutMdi(MdiLayout.TileHorizontal)
            End If
        Catch ex As Exception
            AlertERROR("VerifPosChildForm", ex.Message & "--" & ex.GetType.ToString)
        End Try
    End Sub
    'Open project save
    Private Sub OpenRecentProject_Mnu_Click(sender As Object, e As EventArgs) Handles OpenRecentProject_Mnu.Click
        Try
            OpenRecentProject_Frm.Show()
        Catch ex As Exception
            AlertERROR("OpenRecentProject_Mnu_Click", ex.Message & "--" & ex.GetType.ToString)
        End Try
    End Sub

    Private Sub CompressFolder()
        Try
            ' Value_Panel is hidden, so its text boxes hold shared values rather than user input.
            ' Zipping runs only when this flag reads "OFF" and the folder exists.
            If ZipFTPonoff_Txt.Text = "OFF" Then
                If Directory.Exists(operationRepZip_Txt.Text) Then
                    Dim NameFolderZip As String = operationRepZip_Txt.Text
                    ' Worked example: for "C:\Data\Photos", the last "\" or "/" is at 7, so Substring(8)
                    ' gives "Photos"; "/tmp/data" and "/\tmp\data" give "data". The archive then
                    ' becomes "C:\Data\Photos\Photos.zip", inside the folder being zipped.
                    NameFolderZip = NameFolderZip.Substring(NameFolderZip.LastIndexOfAny({"\"c, "/"c}) + 1)

                    Dim p As New Process()
                    Dim psi As New ProcessStartInfo()
                    psi.CreateNoWindow = True
                    psi.WindowStyle = ProcessWindowStyle.Hidden
                    psi.FileName = "7za.exe"
                    ' The 7-Zip "u" command adds to or updates an existing archive of that name,
                    ' and -mtc=on stores file creation times. 7za.exe has no path, so it must be
                    ' reachable from the process search path.
                    psi.Arguments = "u " & ControlChars.Quote & operationRepZip_Txt.Text & "\" & NameFolderZip & ".zip" & ControlChars.Quote & " " & ControlChars.Quote & operationRepZip_Txt.Text & ControlChars.Quote & " -mtc=on"
                    psi.UseShellExecute = False
                    p.StartInfo = psi

                    p.Start()
                    ' Success is announced only once 7za has ended without an error.
                    p.WaitForExit()
                    If p.ExitCode <> 0 Then Throw New IOException("7za ended with exit code " & p.ExitCode)
                    MessageBox.Show("Archive create successful", "DirectExplore", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            AlertERROR("CompressFolder", ex.Message & "--" & ex.GetType.ToString)
        End Try

    End Sub

    Private Sub ConfFormSizeAxesOpen()
        'Resize from app setting; Manual keeps the saved place, which CenterScreen would replace under Mono
        Me.StartPosition = FormStartPosition.Manual
        Me.Width = My.Settings.cnf_WithForm
        Me.Height = My.Settings.cnf_HeightForm
        Me.Location = New Point(My.Settings.cnf_XposForm, My.Settings.cnf_YposForm)
    End Sub

    Private Sub ConfFormSizeAxesSave()
        'Setting Resize form; a minimized window saves the size and place it had before
        Dim place As Rectangle = If(Me.WindowState = FormWindowState.Minimized, Me.RestoreBounds, Me.Bounds)
        My.Settings.cnf_WithForm = place.Width
        My.Settings.cnf_HeightForm = place.Height
        My.Settings.cnf_XposForm = place.X
        My.Settings.cnf_YposForm = place.Y
        ' Values assigned above persist only after Save.
        My.Settings.Save()

    End Sub

    'Annonce update
    Private Sub AnnonceUpdate(ByVal softName As String)

        Dim userResponse As DialogResult = MessageBox.Show("An update is available for the software " & softName, "Update available", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        Try
            If userResponse = DialogResult.Yes Then
                System.Diagnostics.Process.Start(WebPageUpdt)
                ' Environment.Exit ends the process at once and FormClosed does not run, so the
                ' *.ica cleanup and the saving of window size and position are skipped on this
                ' path.
                System.Environment.Exit(0)
            End If
        Catch ex As Exception
            AlertERROR("AnnonceUpdate", ex.Message)
        End Try


    End Sub

    'Open error file log
    Private Sub SprErrorFile_Mnu_Click(sender As Object, e As EventArgs) Handles SprErrorFile_Mnu.Click

        If System.IO.File.Exists(APPDIR & "\errorFile.log") Then
            Process.Start(APPDIR & "\errorFile.log")
        Else
            MessageBox.Show("No error log file.", "DirectExplore", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    'Open backup project
    Private Sub SprBckpProj_Mnu_Click(sender As Object, e As EventArgs) Handles SprBckpProj_Mnu.Click

        If System.IO.File.Exists(APPDIR & "\project.log") Then

            Process.Start(APPDIR & "\project.log")
        End If

    End Sub
    ' Execute CMD with cleanup arg process
    Private Sub CMDexecClean(ValueSend As Integer)
        Try
            Dim p As New Process()
            Dim psi As New ProcessStartInfo()
            psi.CreateNoWindow = True
            psi.WindowStyle = ProcessWindowStyle.Hidden
            psi.FileName = "cmd"
            psi.WorkingDirectory = APPDIR
            psi.RedirectStandardInput = True
            psi.RedirectStandardOutput = False
            psi.UseShellExecute = False
            p.StartInfo = psi

            p.Start()
            Dim sw As StreamWriter = p.StandardInput
            ' A value of 1 empties the backup folder, and any other number deletes *.ica in APPDIR.
            If ValueSend = 1 Then 'Clean cmd
                ' This depends on WorkingDirectory being APPDIR and on the backup folder that
                ' Main_Frm_Load creates.
                sw.WriteLine("cd backup")
                ' /Q deletes *.* without the confirmation prompt, whose answer letter depends on
                ' the system's language, so the command runs unattended.
                sw.WriteLine("del /Q *.*")
            Else
                sw.WriteLine("del *.ica")
            End If
            sw.WriteLine("exit")
            sw.Close()
            If ValueSend = 1 Then 'Clean cmd
                MessageBox.Show("Folder cleanup ok", "DirectExplore", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            AlertERROR("CMDexecClean", ex.Message & "--" & ex.GetType.ToString)
        End Try

    End Sub
    'Open file error log
    Function AlertERROR(numERROR As String, NotifERROR As String) As String
        ' AlertERROR has no Try of its own, so an exception while appending the log reaches its
        ' caller.
        Dim MsgRetrun As String = "Error, the program will continue! Log file here: " & APPDIR & "\errorFile.log"

        'Write Error log file
        ' Open the file to append to.
        Dim sw As StreamWriter = File.AppendText(APPDIR & "\errorFile.log")
        sw.Write("----------------------------------------------------------------------------------")
        sw.WriteLine() 'Write a newline
        ' Date.Now is formatted with the current culture, so entries differ between machines.
        sw.Write("Date: [ " & Date.Now & " ] | DirectExplore - Main_Frm")
        sw.WriteLine() 'Write a newline
        sw.Write("Error section [ " & numERROR & " ]")
        sw.WriteLine() 'Write a newline
        sw.Write("Error message:" & vbNewLine & NotifERROR)
        sw.WriteLine() 'Write a newline
        sw.Write("----------------------------------------------------------------------------------")
        sw.WriteLine() 'Write a newline
        sw.Close()
        MessageBox.Show(MsgRetrun, "DirectExplore - Error -", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Return numERROR
    End Function

End Class
