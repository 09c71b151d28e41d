''' <summary>
''' Drives the single-folder list window through its controls and checks what it lists, counts and
''' does to files on disk. Each test runs its body through Ui.Run, builds a throwaway folder with
''' Ui.NewFolder, opens it with Ui.OpenFolder and closes its windows at the end, so the next test in
''' the shared "UI" collection starts without leftover children. Pick is the common click step:
''' later move, copy and delete steps act on the selection that this click leaves on the main form.
''' </summary>
<Collection("UI")>
Public Class FileDirectoryTests

    ''' <summary>
    ''' Setting SelectedItem alone does not raise Click, so the handler that records the chosen file
    ''' runs only because OnClick is raised right after the selection is set.
    ''' </summary>
    Private Shared Sub Pick(window As DirectExplore.NewDirectories_Frm, name As String)
        window.AffichDirectories_Lsb.SelectedItem = name
        Ui.Raise(window.AffichDirectories_Lsb, "OnClick")
    End Sub

    <Fact>
    Public Sub OpenListsTheTypedFolderWithItsNameAndCount()
        Ui.Run(Sub()
                   Dim folder As String = Ui.NewFolder("a.txt", "b.txt", "c")
                   Dim window = Ui.OpenFolder(folder)
                   ' "c" has no extension and is still listed, so the plain listing shows every
                   ' entry whatever its name.
                   Assert.Equal({"a.txt", "b.txt", "c"}, Ui.Listed(window.AffichDirectories_Lsb))
                   ' The title is the folder's own name (compare the GetFileName check in
                   ' MainWindowTests), so every folder Ui.NewFolder makes is expected to be named
                   ' data.
                   Assert.Equal("data", window.Text)
                   ' The count label has the form "[ n ]", with one space inside each bracket;
                   ' three entries give "[ 3 ]".
                   Assert.Equal("[ 3 ]", window.NbrFileInDirectory.Text)
                   Assert.Empty(Ui.Shown)
                   window.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub OpenWithAnEmptyBoxPicksTheFolderInADialog()
        Ui.Run(Sub()
                   Dim folder As String = Ui.NewFolder("picked.txt")
                   Dim window = Ui.OpenFolder("")
                   ' The answer is queued before the click because the folder dialog opens inside
                   ' the click handler and takes its answer then.
                   Ui.Answer(folder)
                   window.SelectNewDirectories_Btn.PerformClick()
                   Assert.Equal(folder, window.URLdirectories_Txt.Text)
                   Assert.Equal({"picked.txt"}, Ui.Listed(window.AffichDirectories_Lsb))
                   Assert.Equal("data", window.Text)
                   window.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub MissingFolderIsLoggedAndShown()
        Ui.Run(Sub()
                   Dim log As String = Path.Combine(Ui.AppDir, "errorFile.log")
                   ' The log is removed first so that the Contains check below can only match an
                   ' entry written by this open.
                   File.Delete(log)
                   Dim window = Ui.OpenFolder("/no/such/folder")
                   ' The logged entry names the failing method and its form, separated by " -- ".
                   Assert.Contains("GoDirectoryURL -- NewDirectories_Frm", File.ReadAllText(log))
                   ' The message gives the log's full path, built from the application folder and
                   ' a backslash.
                   Assert.Equal({"Error, the program will continue! Log file here: " & Ui.AppDir & "\errorFile.log"}, Ui.Shown)
                   window.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ExtensionFilterKeepsOnlyThatExtension()
        Ui.Run(Sub()
                   ' The names differ in the case of the extension, and one has no extension at
                   ' all, so the filter's matching rule is visible in the result.
                   Dim window = Ui.OpenFolder(Ui.NewFolder("a.txt", "b.TXT", "c.log", "noext"))
                   ' A single click on the extension box empties it before the filter is typed.
                   Ui.Raise(window.SelectEXT_Txt, "OnClick")
                   Assert.Equal("", window.SelectEXT_Txt.Text)
                   window.SelectEXT_Txt.Text = "txt"
                   window.RFRSH_Btn.PerformClick()
                   ' "b.TXT" is dropped, so the extension match is case-sensitive: of the four
                   ' names only a.txt survives and the count reads "[ 1 ]".
                   Assert.Equal({"a.txt"}, Ui.Listed(window.AffichDirectories_Lsb))
                   Assert.Equal("[ 1 ]", window.NbrFileInDirectory.Text)
                   Ui.Raise(window.SelectEXT_Txt, "OnDoubleClick")
                   Assert.Equal("", window.SelectEXT_Txt.Text)
                   window.RFRSH_Btn.PerformClick()
                   ' With the box emptied again, a refresh brings all four names back, so an empty
                   ' extension applies no filter.
                   Assert.Equal(4, Ui.Listed(window.AffichDirectories_Lsb).Length)
                   window.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ClickedFileBecomesTheSelection()
        Ui.Run(Sub()
                   Dim folder As String = Ui.NewFolder("a.txt")
                   Dim window = Ui.OpenFolder(folder)
                   Pick(window, "a.txt")
                   Dim main = Ui.Forms.Main_Frm
                   ' One click fills four main-form values: the full path (folder plus "\a.txt"),
                   ' the folder, the bare name, and FTPformFile set to "OFF" for a pick made in a
                   ' local window.
                   Assert.Equal({folder & "\a.txt", folder, "a.txt", "OFF"}, {main.operationFileSelect_Txt.Text, main.operationRepertoryFileSelect_Txt.Text, main.NameFile_Txt.Text, main.FTPformFile})
                   window.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub MoveAndCopyBringTheSelectionHereWithATimePrefixOnAClash()
        Ui.Run(Sub()
                   Dim source = Ui.OpenFolder(Ui.NewFolder("moved.txt", "copied.txt"))
                   Dim target As String = Ui.NewFolder("copied.txt")
                   Dim here = Ui.OpenFolder(target)
                   Pick(source, "moved.txt")
                   ' The button belongs to the destination window; the file it moves is the one
                   ' Pick last recorded on the main form from the other window.
                   here.DeplaceFile_Btn.PerformClick()
                   Assert.True(File.Exists(Path.Combine(target, "moved.txt")))
                   ' The source list is refreshed before checking, so the assertion reads the
                   ' folder as it now is on disk.
                   source.RFRSH_Btn.PerformClick()
                   Assert.Equal({"copied.txt"}, Ui.Listed(source.AffichDirectories_Lsb))

                   Pick(source, "copied.txt")
                   here.CopyFile_Btn.PerformClick()
                   Assert.Equal({"copied.txt"}, Ui.Listed(source.AffichDirectories_Lsb))
                   ' Because target already holds copied.txt, the copy is written under a prefixed
                   ' name such as 14.05.09_copied.txt, and the existing file is left as it was.
                   Dim prefixed As String = Ui.Listed(here.AffichDirectories_Lsb).Single(Function(n) n.EndsWith("_copied.txt"))
                   Assert.Matches("^\d\d\.\d\d\.\d\d_copied\.txt$", prefixed)
                   Assert.Equal("copied.txt", File.ReadAllText(Path.Combine(target, prefixed)))
                   ' The destination now holds three entries: its own copied.txt, the moved file
                   ' and the prefixed copy.
                   Assert.Equal("[ 3 ]", here.NbrFileInDirectory.Text)
                   ' Closing all children closes both windows of this test in one step.
                   Ui.Forms.Main_Frm.CloseAllChild_Mnu.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteMovesTheFileIntoBackup()
        Ui.Run(Sub()
                   Dim folder As String = Ui.NewFolder("doomed.txt")
                   Dim window = Ui.OpenFolder(folder)
                   Dim backup As String = Path.Combine(Ui.AppDir, "backup")
                   ' A backup file of the same name already exists, so the delete must not
                   ' overwrite it.
                   File.WriteAllText(Path.Combine(backup, "doomed.txt"), "older")
                   Pick(window, "doomed.txt")
                   window.SuppressFile_Btn.PerformClick()
                   Assert.Empty(Ui.Listed(window.AffichDirectories_Lsb))
                   Assert.False(File.Exists(Path.Combine(folder, "doomed.txt")))
                   ' The deleted file reaches the backup folder under a prefixed name ending in
                   ' _doomed.txt and keeps its own content, while the older backup is left alone.
                   Assert.Contains(Directory.GetFiles(backup, "*_doomed.txt"), Function(f) File.ReadAllText(f) = "doomed.txt")
                   window.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub DroppedFileIsCopiedInUnlessItsNameExists()
        Ui.Run(Sub()
                   Dim dropped As String = Path.Combine(Ui.NewFolder("dropped.txt"), "dropped.txt")
                   Dim folder As String = Ui.NewFolder()
                   Dim window = Ui.OpenFolder(folder)
                   ' The drop carries one path in the FileDrop format, allows every effect and
                   ' asks for Copy, as a drag from the shell would.
                   Dim drop = Sub() Ui.Raise(window, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, {dropped}), 0, 0, 0, DragDropEffects.All, DragDropEffects.Copy))
                   drop()
                   Assert.Equal({"dropped.txt"}, Ui.Listed(window.AffichDirectories_Lsb))
                   Assert.Empty(Ui.Shown)
                   drop()
                   ' A second drop of the same name is refused with this message instead of
                   ' replacing the existing file.
                   Assert.Equal({"The file exists in the directory!"}, Ui.Shown)
                   window.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClickClearsThePathBox()
        Ui.Run(Sub()
                   Dim window = Ui.OpenFolder(Ui.NewFolder())
                   ' A double click on the path box empties it.
                   Ui.Raise(window.URLdirectories_Txt, "OnDoubleClick")
                   Assert.Equal("", window.URLdirectories_Txt.Text)
                   window.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub EachNewWindowTakesTheNextColourTheme()
        Ui.Run(Sub()
                   Ui.Forms.Main_Frm.Show()
                   ' Every child is closed first, because the test expects the first of the next
                   ' three windows to take SpringGreen.
                   Ui.Forms.Main_Frm.CloseAllChild_Mnu.PerformClick()
                   Dim colours = Enumerable.Range(0, 3).Select(Function(i) Ui.OpenFolder(Ui.NewFolder()).AffichDirectories_Lsb.BackColor).ToArray()
                   ' The three windows take SpringGreen, White and Black in turn, each one reading
                   ' a different list background.
                   Assert.Equal({Drawing.Color.SpringGreen, Drawing.Color.White, Drawing.Color.Black}, colours)
                   Ui.Forms.Main_Frm.CloseAllChild_Mnu.PerformClick()
               End Sub)
    End Sub
End Class
