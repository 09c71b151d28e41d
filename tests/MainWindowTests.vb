Imports System.IO.Compression

<Collection("UI")>
Public Class MainWindowTests

    <Fact>
    Public Sub StartLoadsTheMainFormAndMakesTheBackupFolder()
        Ui.Run(Sub()
                   ' The main form is closed first, so that the Show below loads it again with the
                   ' settings and project.log written here.
                   Ui.Forms.Main_Frm.Close()
                   ' Each line of project.log becomes one item of the project list once the form
                   ' has loaded.
                   File.WriteAllLines(Path.Combine(Ui.AppDir, "project.log"), {"/saved.prj"})
                   Dim settings = DirectExplore.My.MySettings.Default
                   ' A width of 640 and a left edge of 12 must reappear on the form after it
                   ' loads.
                   settings.cnf_WithForm = 640
                   settings.cnf_XposForm = 12
                   Dim main = Ui.Forms.Main_Frm
                   main.Show()
                   ' The test waits 1500 ms before checking, so the form can finish its start-up
                   ' work.
                   Ui.Pump(1500)
                   Assert.Equal({640, 12}, {main.Width, main.Left})
                   ' Start-up creates the backup folder, which other tests write into directly.
                   Assert.True(Directory.Exists(Path.Combine(Ui.AppDir, "backup")))
                   Assert.Equal({"/saved.prj"}, main.VerifNameProject_Lsb.Items.Cast(Of String))
                   Assert.Empty(Ui.Shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub VerifyUpdateComparesThePublishedVersionWithItsOwn()
        Ui.Run(Sub()
                   Ui.Forms.Main_Frm.Show()
                   Ui.Forms.Main_Frm.UpdateVerifclik_Mnu.PerformClick()
                   Ui.WaitFor(Function() Ui.Shown.Count = 1)
                   ' Against the default update address, the check reports that no update is
                   ' available.
                   Assert.Equal("No update available.", Ui.Shown(0))

                   Dim published As String = DirectExplore.My.MySettings.Default.cnf_UpdtUrl
                   Dim folder As String = Ui.NewFolder()
                   ' The served page holds only "16", a version that the main form treats as newer
                   ' than its own.
                   File.WriteAllText(Path.Combine(folder, "updt_directexplore.html"), "16")
                   Try
                       Ui.Forms.Main_Frm.Close()
                       DirectExplore.My.MySettings.Default("cnf_UpdtUrl") = Ui.Serve(folder)
                       ' "No" answers the prompt that follows an update notice, so nothing further
                       ' is started.
                       Ui.Answer("No")
                       Ui.Forms.Main_Frm.Show()
                       ' No menu click is needed here: showing the form runs the check again and
                       ' adds the second message.
                       Ui.WaitFor(Function() Ui.Shown.Count = 2)
                       Assert.Equal("An update is available for the software DirectExplore", Ui.Shown(1))
                   Finally
                       DirectExplore.My.MySettings.Default("cnf_UpdtUrl") = published
                       Ui.Forms.Main_Frm.Close()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub CleanBackupFolderEmptiesIt()
        Ui.Run(Sub()
                   Ui.Forms.Main_Frm.Show()
                   Dim backup As String = Path.Combine(Ui.AppDir, "backup")
                   File.WriteAllText(Path.Combine(backup, "old.txt"), "x")
                   ' A name without an extension is included to show that the cleanup removes
                   ' every file, not only those with extensions.
                   File.WriteAllText(Path.Combine(backup, "NOEXT"), "x")
                   Ui.Forms.Main_Frm.CleanBackup_Mnu.PerformClick()
                   ' The test waits for the folder to empty rather than checking at once, since
                   ' the cleanup may finish after the click returns.
                   Ui.WaitFor(Function() Directory.GetFiles(backup).Length = 0)
                   Assert.Equal({"Folder cleanup ok"}, Ui.Shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClosingDeletesTheListingsAndSavesTheWindowPlace()
        Ui.Run(Sub()
                   Dim main = Ui.Forms.Main_Frm
                   main.Show()
                   main.Width = 700
                   File.WriteAllText(Path.Combine(Ui.AppDir, "listing.ica"), "")
                   File.WriteAllText(Path.Combine(Ui.AppDir, "kept.txt"), "")
                   main.Close()
                   ' Closing deletes the .ica listing while kept.txt stays, and the width of 700
                   ' is saved to the settings.
                   Ui.WaitFor(Function() Not File.Exists(Path.Combine(Ui.AppDir, "listing.ica")))
                   Assert.True(File.Exists(Path.Combine(Ui.AppDir, "kept.txt")))
                   Assert.Equal(700, DirectExplore.My.MySettings.Default.cnf_WithForm)
                   File.Delete(Path.Combine(Ui.AppDir, "kept.txt"))
               End Sub)
    End Sub

    <Fact>
    Public Sub SevenZipZipsTheActiveLocalFolderIntoItself()
        Ui.Run(Sub()
                   Dim folder As String = Ui.NewFolder("a.txt", "b.log")
                   Ui.OpenFolder(folder)
                   Ui.Forms.Main_Frm.Zip_Mnu.PerformClick()
                   Dim archive As String = Path.Combine(folder, "data.zip")
                   ' The archive is named after the folder and written inside it, with entries
                   ' under "data/"; the wait lasts until both entries can be read.
                   Ui.WaitFor(Function() ZipHolds(archive, "data/a.txt", "data/b.log"))
                   Assert.Equal({"Archive create successful"}, Ui.Shown)
                   Ui.OpenFolder(Ui.NewFolder("data.zip")) ' a data.zip that is no archive: 7za fails
                   Ui.Forms.Main_Frm.Zip_Mnu.PerformClick()
                   Ui.WaitFor(Function() Ui.Shown.Count = 2)
                   ' The second message must be the error, following the earlier success message.
                   Assert.StartsWith("Error, the program will continue!", Ui.Shown(1))
                   Ui.Forms.Main_Frm.CloseAllChild_Mnu.PerformClick()
               End Sub)
    End Sub

    ''' <summary>
    ''' FileNotFoundException is an IOException, so an archive that does not exist yet also yields
    ''' False and WaitFor keeps polling.
    ''' </summary>
    Private Shared Function ZipHolds(archive As String, ParamArray names As String()) As Boolean
        Try
            Using zip As ZipArchive = ZipFile.OpenRead(archive)
                Return names.All(Function(n) zip.Entries.Any(Function(entry) entry.FullName = n))
            End Using
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is InvalidDataException ' still being written
            Return False
        End Try
    End Function

    <Fact>
    Public Sub FileErrorWithoutALogSaysSo()
        Ui.Run(Sub()
                   File.Delete(Path.Combine(Ui.AppDir, "errorFile.log"))
                   Ui.Forms.Main_Frm.Show()
                   Ui.Forms.Main_Frm.SprErrorFile_Mnu.PerformClick()
                   Ui.WaitFor(Function() Ui.Shown.Count = 1)
                   ' With the log deleted first, the error-file item reports that there is no log.
                   Assert.Equal("No error log file.", Ui.Shown(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub ShortcutsDoWhatTheirMenuItemsDo()
        Ui.Run(Sub()
                   Dim main = Ui.Forms.Main_Frm
                   main.Show()
                   Ui.OpenFolder(Ui.NewFolder())
                   Ui.OpenFolder(Ui.NewFolder())
                   ' OnKeyDown is protected, so it is called through reflection with Control
                   ' combined with the given key.
                   Dim press = Sub(key As Keys) main.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, {New KeyEventArgs(Keys.Control Or key)})

                   press(Keys.V)
                   ' Ctrl+V leaves both children with the same Top, so they sit side by side.
                   Assert.Equal(1, main.MdiChildren.Select(Function(c) c.Top).Distinct().Count())
                   press(Keys.H)
                   ' Ctrl+H leaves both with the same Left, one above the other.
                   Assert.Equal(1, main.MdiChildren.Select(Function(c) c.Left).Distinct().Count())
                   main.MdiChildren(0).Location = New Drawing.Point(40, 40)
                   ' One child is moved first, so Ctrl+F can only pass if it sets a shared Left
                   ' again.
                   press(Keys.F)
                   Assert.Equal(1, main.MdiChildren.Select(Function(c) c.Left).Distinct().Count())
                   press(Keys.C)
                   ' Ctrl+C leaves two different Left values for the two children.
                   Assert.Equal(2, main.MdiChildren.Select(Function(c) c.Left).Distinct().Count())
                   press(Keys.O)
                   ' Ctrl+O opens the new-window menu's drop-down, which is closed again before
                   ' the next key.
                   Assert.True(main.NewDirectories_Mnu.DropDown.Visible)
                   main.NewDirectories_Mnu.HideDropDown()
                   press(Keys.P)
                   Assert.True(Ui.Forms.OpenRecentProject_Frm.Visible)
                   Ui.Forms.OpenRecentProject_Frm.Close()
                   press(Keys.X)
                   ' Ctrl+X closes every child window.
                   Assert.Empty(main.MdiChildren)
               End Sub)
    End Sub

    <Fact>
    Public Sub WindowLayoutIsRememberedAndReappliedAndTheWindowMenuToggles()
        Ui.Run(Sub()
                   Dim main = Ui.Forms.Main_Frm
                   main.Show()
                   main.CloseAllChild_Mnu.PerformClick()
                   Ui.OpenFolder(Ui.NewFolder())
                   Ui.OpenFolder(Ui.NewFolder())
                   main.Vertical_Mnu.PerformClick()
                   Dim third = Ui.OpenFolder(Ui.NewFolder())
                   ' True when every child has the same Top and a different Left, that is, side by
                   ' side in one row.
                   Dim tiled = Function() main.MdiChildren.Select(Function(c) c.Top).Distinct().Count() = 1 AndAlso main.MdiChildren.Select(Function(c) c.Left).Distinct().Count() = main.MdiChildren.Length
                   Assert.True(tiled())
                   main.MdiChildren(0).Location = New Drawing.Point(25, 60)
                   ' This item reapplies the remembered vertical layout after a child has been
                   ' moved.
                   main.ReplaceFenBTN_Mnu.PerformClick()
                   Assert.True(tiled())
                   main.MdiChildren(0).Location = New Drawing.Point(25, 60)
                   ' Changing the main form's height alone also reapplies the layout to the moved
                   ' child.
                   main.Height -= 40
                   Assert.True(tiled())
                   main.MdiChildren.First(Function(c) c IsNot third).Location = New Drawing.Point(25, 60)
                   ' Closing a window reapplies the layout to the ones that remain, including the
                   ' moved one.
                   third.Close()
                   Assert.True(tiled())

                   main.TopNotop_Mnu.PerformClick()
                   ' Each click toggles TopMost, and the menu text names the state the next click
                   ' gives.
                   Assert.Equal({"True", "No Top"}, {main.TopMost.ToString(), main.TopNotop_Mnu.Text})
                   main.TopNotop_Mnu.PerformClick()
                   Assert.Equal({"False", "Top"}, {main.TopMost.ToString(), main.TopNotop_Mnu.Text})
                   main.Opacity_Mnu.PerformClick()
                   ' Opacity alternates between 0.3 and 1.0, compared to two decimal places.
                   Assert.Equal(0.3, main.Opacity, 2)
                   main.Opacity_Mnu.PerformClick()
                   Assert.Equal(1.0, main.Opacity, 2)
                   main.CloseAllChild_Mnu.PerformClick()
                   Assert.Empty(main.MdiChildren)
                   Assert.Empty(Ui.Shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub SystemDirectoryItemsListTheirFolders()
        Ui.Run(Sub()
                   Dim main = Ui.Forms.Main_Frm
                   main.Show()
                   Dim items As New Dictionary(Of ToolStripMenuItem, String) From {
                       {main.DesktopBTN_Mnu, FileIO.SpecialDirectories.Desktop},
                       {main.MyDocBTN_Mnu, FileIO.SpecialDirectories.MyDocuments},
                       {main.MySongBTN_Mnu, FileIO.SpecialDirectories.MyMusic},
                       {main.MyPictureBTN_Mnu, FileIO.SpecialDirectories.MyPictures},
                       {main.TempsBTN_Mnu, FileIO.SpecialDirectories.Temp},
                       {main.SaveBTN_Mnu, Ui.AppDir & "\backup"}}
                   ' Folders that did not exist before the test are recorded here so that only
                   ' those are deleted at the end.
                   Dim made = items.Values.Where(Function(folder) Not Directory.Exists(folder)).ToList()
                   For Each item In items
                       Directory.CreateDirectory(item.Value)
                       Dim window = CType(Ui.NewChild(item.Key), DirectExplore.NewDirectories_Frm)
                       Assert.Equal(item.Value, window.URLdirectories_Txt.Text)
                       ' The title is the folder's last name; the backslashes are swapped for "/"
                       ' before GetFileName takes that name.
                       Assert.Equal(Path.GetFileName(item.Value.Replace("\", "/")), window.Text)
                   Next
                   Assert.Empty(Ui.Shown)
                   main.CloseAllChild_Mnu.PerformClick()
                   made.ForEach(Sub(folder) Directory.Delete(folder))
               End Sub)
    End Sub
End Class
