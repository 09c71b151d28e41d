''' <summary>
''' Exercises the tree-and-list window: a folder is chosen by walking the tree from its "/" node,
''' and the file list in the second panel is checked for names, details, colours, sorting, view
''' modes and file operations. OpenTree is also used by FtpTests. Files and Names reach the list by
''' its position in the split container, so they depend on each panel's first control being the tree
''' and the file list. Every test closes its windows at the end so the shared UI collection sees no
''' leftovers.
''' </summary>
<Collection("UI")>
Public Class FolderTreeTests

    ''' <summary>New Window > File and Folder Directory, then the folder chosen in its tree.</summary>
    Friend Shared Function OpenTree(folder As String) As DirectExplore.RepDirectories_Frm
        ' The cast fails at once if the menu item opens any other kind of window.
        Dim window = CType(Ui.NewChild(Ui.Forms.Main_Frm.FolderDirLOCAL_Mnu), DirectExplore.RepDirectories_Frm)
        Dim tree = CType(window.SplitContainer1.Panel1.Controls(0), TreeView)
        Dim node As TreeNode = tree.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "/")
        ' The path is split only on "/", dropping empty parts, so "/a/b/data" walks a, b, data
        ' below the root node; paths must use forward slashes.
        For Each part As String In folder.Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
            ' Each level is expanded before its children are searched; First throws if a segment
            ' is not found, and the test fails there.
            node.Expand()
            node = node.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = part)
        Next
        ' Setting SelectedNode raises AfterSelect, which is how the chosen folder's files reach
        ' the list.
        tree.SelectedNode = node
        Return window
    End Function

    Private Shared Function Files(window As DirectExplore.RepDirectories_Frm) As DirectExplore.FileListView
        Return CType(window.SplitContainer1.Panel2.Controls(0), DirectExplore.FileListView)
    End Function

    Private Shared Function Names(list As ListView) As String()
        Return list.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
    End Function

    <Fact>
    Public Sub SelectedFolderListsItsFilesWithDetailsAndColours()
        Ui.Run(Sub()
                   Dim folder As String = Ui.NewFolder("a.txt", "b.zip")
                   Dim window = OpenTree(folder)
                   Dim list = Files(window)
                   ' The names are sorted before comparing because the listing order is not what
                   ' this test checks.
                   Assert.Equal({"a.txt", "b.zip"}, Names(list).OrderBy(Function(n) n))
                   Dim text As ListViewItem = list.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "a.txt")
                   ' The size column gives bytes: the file holds its own five-character name, so
                   ' it reads "5".
                   Assert.Equal("5", text.SubItems(1).Text)
                   ' The date column uses DateTime.ToString of the last write time, so it follows
                   ' the current culture.
                   Assert.Equal(File.GetLastWriteTime(Path.Combine(folder, "a.txt")).ToString(), text.SubItems(2).Text)
                   Assert.Equal(Drawing.Color.RoyalBlue, text.ForeColor)
                   Assert.Equal(Drawing.Color.Gray, list.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "b.zip").ForeColor)
                   Assert.EndsWith("data", window.Text)
                   ' The title must contain "de-" as well as end with the folder name.
                   Assert.True(window.Text.Contains("de-"))
                   Assert.Empty(Ui.Shown)
                   window.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ColumnClickSortsAndASecondClickReverses()
        Ui.Run(Sub()
                   Dim window = OpenTree(Ui.NewFolder("b.txt", "a.txt", "c.txt"))
                   Dim list = Files(window)
                   Ui.Raise(list, "OnColumnClick", New ColumnClickEventArgs(0))
                   ' The first click on column 0 sorts ascending: b, a, c becomes a, b, c.
                   Assert.Equal({"a.txt", "b.txt", "c.txt"}, Names(list))
                   Ui.Raise(list, "OnColumnClick", New ColumnClickEventArgs(0))
                   ' A second click on the same column reverses it to c, b, a.
                   Assert.Equal({"c.txt", "b.txt", "a.txt"}, Names(list))
                   window.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ViewMenuSwitchesTheListView()
        Ui.Run(Sub()
                   Dim window = OpenTree(Ui.NewFolder())
                   Dim list = Files(window)
                   ' Each of the four View menu items sets the matching ListView.View value,
                   ' checked one after another.
                   window.Large_Mnu.PerformClick()
                   Assert.Equal(View.LargeIcon, list.View)
                   window.Small_Mnu.PerformClick()
                   Assert.Equal(View.SmallIcon, list.View)
                   window.ListT_Mnu.PerformClick()
                   Assert.Equal(View.List, list.View)
                   window.Details_Mnu.PerformClick()
                   Assert.Equal(View.Details, list.View)
                   window.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub FilesMoveCopyAndDeleteThroughTheTreeWindow()
        Ui.Run(Sub()
                   Dim source As String = Ui.NewFolder("moved.txt", "copied.txt")
                   Dim from = OpenTree(source)
                   Dim target As String = Ui.NewFolder("copied.txt")
                   Dim here = OpenTree(target)
                   Dim list = Files(from)
                   list.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "moved.txt").Selected = True
                   ' Selecting the item does not raise Click, so OnClick is raised to publish the
                   ' name to the main form.
                   Ui.Raise(list, "OnClick")
                   Dim main = Ui.Forms.Main_Frm
                   Assert.Equal({"moved.txt", "OFF"}, {main.NameFile_Txt.Text, main.FTPformFile})
                   Dim tree = CType(from.SplitContainer1.Panel1.Controls(0), TreeView)
                   Ui.Raise(tree, "OnAfterSelect", New TreeViewEventArgs(tree.SelectedNode)) ' clears the file name
                   ' With the name cleared, delete has no file to act on, so moved.txt must still
                   ' be there afterwards.
                   from.SuppressFile_Btn.PerformClick()
                   Assert.True(File.Exists(Path.Combine(source, "moved.txt")))
                   list.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "moved.txt").Selected = True
                   Ui.Raise(list, "OnClick")
                   ' The move is driven from the destination window and takes the selection made
                   ' in the source window.
                   here.DeplaceFile_Btn.PerformClick()
                   Assert.True(File.Exists(Path.Combine(target, "moved.txt")))
                   Assert.False(File.Exists(Path.Combine(source, "moved.txt")))

                   ' The earlier selection is cleared so that only copied.txt is selected after
                   ' the refresh.
                   list.SelectedItems.Cast(Of ListViewItem).ToList().ForEach(Sub(i) i.Selected = False)
                   from.RFRSH_Btn.PerformClick()
                   list.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "copied.txt").Selected = True
                   Ui.Raise(list, "OnClick")
                   here.CopyFile_Btn.PerformClick()
                   ' target already held copied.txt, so exactly one prefixed copy must appear and
                   ' the source file stays.
                   Assert.Single(Directory.GetFiles(target, "*_copied.txt"))
                   Assert.True(File.Exists(Path.Combine(source, "copied.txt")))

                   Dim backup As String = Path.Combine(Ui.AppDir, "backup", "copied.txt")
                   ' Removing any earlier backup copied.txt means the delete stores the file under
                   ' its plain name, which the read below expects.
                   File.Delete(backup)
                   from.SuppressFile_Btn.PerformClick()
                   Assert.False(File.Exists(Path.Combine(source, "copied.txt")))
                   ' The list is empty afterwards because moved.txt was already moved and
                   ' copied.txt is now deleted.
                   Assert.Empty(Names(list))
                   Assert.Equal("copied.txt", File.ReadAllText(backup))
                   Assert.Empty(Ui.Shown)
                   main.CloseAllChild_Mnu.PerformClick()
               End Sub)
    End Sub
End Class
