''' <summary>
''' The FTP window against the local FTP server of the README: user tester, password secret,
''' folder /tmp/directexplore-ftp. Each test works in a folder of its own on the server.
''' </summary>
<Collection("UI")>
Public Class FtpTests
    Implements IDisposable
    ''' <summary>
    ''' The server's root as seen on the local disk; the tests set up and check server files through
    ''' this path, so the server must share this machine's file system.
    ''' </summary>
    Private Const Root As String = "/tmp/directexplore-ftp"
    ''' <summary>
    ''' "t" plus the first eight hex digits of a new GUID, for example t3f2a9c1b; xUnit builds a new
    ''' instance for each test, so each test gets its own folder.
    ''' </summary>
    Private ReadOnly folder As String = "t" & Guid.NewGuid().ToString("N").Substring(0, 8)

    Private ReadOnly Property ServerFolder As String
        Get
            Return Path.Combine(Root, folder)
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Dispose runs after each test, pass or fail, and removes the test's folder with
        ' everything in it.
        If Directory.Exists(ServerFolder) Then Directory.Delete(ServerFolder, True)
    End Sub

    ''' <summary>New Window > FTP Directory, the settings typed in, then OPEN FTP on this test's folder.</summary>
    Private Function Connect(ParamArray files As String()) As DirectExplore.FTPdirectories_Frm
        ' The files are written before connecting so that the first listing already shows them,
        ' each holding "server " plus its name.
        Directory.CreateDirectory(ServerFolder)
        For Each name As String In files
            File.WriteAllText(Path.Combine(ServerFolder, name), "server " & name)
        Next
        Dim ftp = CType(Ui.NewChild(Ui.Forms.Main_Frm.NewDirFTP_Mnu), DirectExplore.FTPdirectories_Frm)
        ' This menu item shows the connect panel; a second click hides it again, as the panel test
        ' shows.
        ftp.OpnPANOCnf_Mnu.PerformClick()
        ftp.FTPurl_Txt.Text = "127.0.0.1"
        ' The directory is written with a slash on both sides, and entering a subfolder appends
        ' "name/" to it.
        ftp.FTPdir_Txt.Text = "/" & folder & "/"
        ftp.FTPusername_Txt.Text = "tester"
        ftp.FTPpwd_Txt.Text = "secret"
        ftp.ConnectFTP_Btn.PerformClick()
        Return ftp
    End Function

    ''' <summary>
    ''' The default handler OnClick only selects; passing "OnDoubleClick" enters a folder or
    ''' downloads a file instead.
    ''' </summary>
    Private Shared Sub Pick(ftp As DirectExplore.FTPdirectories_Frm, name As String, Optional handler As String = "OnClick")
        ftp.AffichDirectoriesFTP_Lsb.SelectedItem = name
        Ui.Raise(ftp.AffichDirectoriesFTP_Lsb, handler)
    End Sub

    <Fact>
    Public Sub OpenFtpListsTheDirectory()
        Ui.Run(Sub()
                   Dim ftp = Connect("a.txt", "b.txt")
                   Assert.Equal({"a.txt", "b.txt"}, Ui.Listed(ftp.AffichDirectoriesFTP_Lsb))
                   ' After connecting, the label repeats the server address that was typed.
                   Assert.Equal("127.0.0.1", ftp.FTPurl_Lbl.Text)
                   Assert.Empty(Ui.Shown)
                   ftp.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ConnectPanelShowsAndHidesAndUnmasksUnderThePointer()
        Ui.Run(Sub()
                   Dim ftp = Connect()
                   Assert.True(ftp.Config_Pnl.Visible)
                   Assert.True(ftp.OpnSaveCNF_Mnu.Visible)
                   ' Moving the pointer over the password box shows it in clear text (PasswordChar
                   ' becomes ChrW(0)).
                   Ui.Raise(ftp.FTPpwd_Txt, "OnMouseMove")
                   Assert.Equal(ChrW(0), ftp.FTPpwd_Txt.PasswordChar)
                   ' Moving over the panel masks both the password and the user name again with
                   ' "°".
                   Ui.Raise(ftp.Config_Pnl, "OnMouseMove")
                   Assert.Equal("°"c, ftp.FTPpwd_Txt.PasswordChar)
                   Assert.Equal("°"c, ftp.FTPusername_Txt.PasswordChar)
                   ftp.OpnPANOCnf_Mnu.PerformClick()
                   Assert.False(ftp.Config_Pnl.Visible)
                   ' Once the panel is hidden, the menu item's text offers to open the connection
                   ' panel again.
                   Assert.Equal("FTP server connect", ftp.OpnPANOCnf_Mnu.Text)
                   ftp.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub OpenFtpWithoutAUriWarns()
        Ui.Run(Sub()
                   Dim ftp = Connect("a.txt")
                   ftp.FTPurl_Txt.Text = ""
                   ' With the address box empty, refresh only warns and leaves the previous
                   ' listing unchanged.
                   ftp.RFRSH_Btn.PerformClick()
                   Assert.Equal({"Write or open FTP config first!"}, Ui.Shown)
                   Assert.Equal({"a.txt"}, Ui.Listed(ftp.AffichDirectoriesFTP_Lsb))
                   ftp.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub RootButtonListsTheRoot()
        Ui.Run(Sub()
                   Dim ftp = Connect()
                   ftp.Racine_Mnu.PerformClick()
                   ' The root item sets the directory to "/", whose listing includes this test's
                   ' own folder.
                   Assert.Equal("/", ftp.FTPdir_Txt.Text)
                   Assert.Contains(folder, Ui.Listed(ftp.AffichDirectoriesFTP_Lsb))
                   ftp.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClickEntersAFolderAndDownloadsAFileIntoBackup()
        Ui.Run(Sub()
                   Directory.CreateDirectory(Path.Combine(ServerFolder, "sub"))
                   File.WriteAllText(Path.Combine(ServerFolder, "sub", "inner.txt"), "inner bytes")
                   Dim ftp = Connect()
                   ' A double click on a folder appends "sub/" to the directory and lists its
                   ' contents.
                   Pick(ftp, "sub", "OnDoubleClick")
                   Assert.Equal("/" & folder & "/sub/", ftp.FTPdir_Txt.Text)
                   Assert.Equal({"inner.txt"}, Ui.Listed(ftp.AffichDirectoriesFTP_Lsb))
                   Dim backup As String = Path.Combine(Ui.AppDir, "backup", "inner.txt")
                   ' Any earlier backup copy is removed so the read below proves that this double
                   ' click downloaded the file.
                   File.Delete(backup)
                   Pick(ftp, "inner.txt", "OnDoubleClick")
                   Assert.Equal("inner bytes", File.ReadAllText(backup))
                   ftp.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ClickedFtpFileIsDownloadedByCopyHereInBothLocalWindows()
        Ui.Run(Sub()
                   Dim ftp = Connect("remote.bin")
                   Pick(ftp, "remote.bin")
                   ' Clicking an FTP entry records its name on the main form, where the local
                   ' windows' copy buttons find it.
                   Assert.Equal("remote.bin", Ui.Forms.Main_Frm.NameFileFTP_Txt.Text)

                   Dim local As String = Ui.NewFolder()
                   Dim window = Ui.OpenFolder(local)
                   window.CopyFile_Btn.PerformClick()
                   ' The content "server remote.bin" proves the file came from the server and not
                   ' from a local folder.
                   Assert.Equal("server remote.bin", File.ReadAllText(Path.Combine(local, "remote.bin")))
                   Assert.Contains("remote.bin", window.AffichDirectories_Lsb.Items.Cast(Of String))

                   Dim treeFolder As String = Ui.NewFolder()
                   Dim tree = FolderTreeTests.OpenTree(treeFolder)
                   ' The tree window's copy button downloads the same recorded file into its own
                   ' folder.
                   tree.CopyFile_Btn.PerformClick()
                   Assert.Equal("server remote.bin", File.ReadAllText(Path.Combine(treeFolder, "remote.bin")))
                   Assert.Empty(Ui.Shown)
                   ' With the file gone from the server, the next download fails and exactly one
                   ' error message is shown.
                   File.Delete(Path.Combine(ServerFolder, "remote.bin"))
                   window.CopyFile_Btn.PerformClick()
                   Assert.StartsWith("Error, the program will continue!", Ui.Shown.Single())
                   Ui.Forms.Main_Frm.CloseAllChild_Mnu.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub CopyHereUploadsTheLocalSelection()
        Ui.Run(Sub()
                   Dim local As String = Ui.NewFolder("up.txt")
                   Dim window = Ui.OpenFolder(local)
                   window.AffichDirectories_Lsb.SelectedItem = "up.txt"
                   ' The local pick is made before the FTP window opens; its copy button then
                   ' uploads that selection.
                   Ui.Raise(window.AffichDirectories_Lsb, "OnClick")
                   Dim ftp = Connect()
                   ftp.CopyFile_Btn.PerformClick()
                   ' The server file holds "up.txt", the local file's own content, so the upload
                   ' carried the local bytes.
                   Assert.Equal("up.txt", File.ReadAllText(Path.Combine(ServerFolder, "up.txt")))
                   Assert.Equal({"up.txt"}, Ui.Listed(ftp.AffichDirectoriesFTP_Lsb))
                   Ui.Forms.Main_Frm.CloseAllChild_Mnu.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheClickedFileAfterYes()
        Ui.Run(Sub()
                   Dim ftp = Connect("gone.txt", "stays.txt")
                   Pick(ftp, "gone.txt")
                   ' "No" is queued first, so the first delete must leave the file on the server.
                   Ui.Answer("No")
                   ftp.DeleteFileFTP_Btn.PerformClick()
                   Assert.True(File.Exists(Path.Combine(ServerFolder, "gone.txt")))
                   Ui.Answer("Yes")
                   ftp.DeleteFileFTP_Btn.PerformClick()
                   Assert.False(File.Exists(Path.Combine(ServerFolder, "gone.txt")))
                   ' Only the other file remains after the "Yes" answer, and the listing is
                   ' refreshed to show it.
                   Assert.Equal({"stays.txt"}, Ui.Listed(ftp.AffichDirectoriesFTP_Lsb))
                   ftp.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub CreateFolderMakesItAndDeleterFolderRemovesTheCurrentOne()
        Ui.Run(Sub()
                   Dim ftp = Connect()
                   ' The queued answer becomes the new folder's name when the create button asks
                   ' for one.
                   Ui.Answer("made")
                   ftp.CreateDirectory_Btn.PerformClick()
                   Assert.True(Directory.Exists(Path.Combine(ServerFolder, "made")))
                   Assert.Equal({"made"}, Ui.Listed(ftp.AffichDirectoriesFTP_Lsb))
                   ' Entering the new folder makes it the current directory, which is what the
                   ' delete-folder button removes.
                   Pick(ftp, "made", "OnDoubleClick")
                   ftp.DeleteDirectory_Btn.PerformClick()
                   Assert.False(Directory.Exists(Path.Combine(ServerFolder, "made")))
                   ftp.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub SavedConfigIsEncryptedAndOpensBackIntoTheFields()
        Ui.Run(Sub()
                   Dim ftp = Connect()
                   ' The config name carries the test's folder, so saved files from different
                   ' tests never collide.
                   Dim name As String = "cfg-" & folder
                   Ui.Answer(name)
                   ftp.SaveFTP_Btn.PerformClick()
                   Dim saved As String = Path.Combine(Ui.AppDir, "Conftp", name & ".cnf")
                   ' The password never appears in plain text in the saved file.
                   Assert.DoesNotContain("secret", File.ReadAllText(saved))
                   ftp.Close()

                   Dim other = Connect()
                   other.FTPurl_Txt.Text = ""
                   other.FTPdir_Txt.Text = ""
                   other.FTPusername_Txt.Text = ""
                   other.FTPpwd_Txt.Text = ""
                   ' The queued answer is the full path of the saved file, which the open item
                   ' loads back into the four cleared fields.
                   Ui.Answer(saved)
                   other.OpnSaveCNF_Mnu.PerformClick()
                   Assert.Equal({"127.0.0.1", "/" & folder & "/", "tester", "secret"}, {other.FTPurl_Txt.Text, other.FTPdir_Txt.Text, other.FTPusername_Txt.Text, other.FTPpwd_Txt.Text})
                   Assert.Empty(Ui.Shown)
                   other.Close()
                   ' The saved config is removed because its name is unique to this test and would
                   ' otherwise pile up.
                   File.Delete(saved)
               End Sub)
    End Sub
End Class
