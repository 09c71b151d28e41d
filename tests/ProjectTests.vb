''' <summary>
''' Tests the program's project features: dropping a project file onto the main window, and the
''' recent-projects window that lists, opens and deletes entries of the project log. Every test runs
''' on the forms thread through Ui.Run and drives the program's default form instances, so shared
''' state carries over between tests. Tests that count child windows therefore close all of them
''' first and last. The log file in the program folder is written, read or deleted directly to set
''' up and check each case.
''' </summary>
<Collection("UI")>
Public Class ProjectTests
    Private Shared ReadOnly ProjectLog As String = Path.Combine(Ui.AppDir, "project.log")

    ''' <summary>A project file: one folder a line, with a blank line among them.</summary>
    Private Shared Function NewProject(ParamArray folders As String()) As String
        Dim project As String = Path.Combine(Ui.NewFolder(), "work.prj")
        File.WriteAllLines(project, folders.Concat({""}))
        Return project
    End Function

    Private Shared Function Titles() As String()
        ' Sorting makes comparisons ignore the order in which the child windows were opened.
        Return Ui.Forms.Main_Frm.MdiChildren.Select(Function(c) c.Text).OrderBy(Function(t) t).ToArray()
    End Function

    <Fact>
    Public Sub DroppedProjectOpensItsFoldersAndIsLoggedOnce()
        Ui.Run(Sub()
                   ' Deleting the log first means the final check sees only the entries added by
                   ' this test.
                   File.Delete(ProjectLog)
                   Dim main = Ui.Forms.Main_Frm
                   main.Show()
                   main.CloseAllChild_Mnu.PerformClick()
                   ' The first folder is "data" with one file; the second is the empty parent of
                   ' another new "data" folder, so the two windows get different titles.
                   Dim project As String = NewProject(Ui.NewFolder("a.txt"), Path.GetDirectoryName(Ui.NewFolder()))
                   ' OnDragDrop is protected, so Ui.Raise calls it by reflection with a file-drop
                   ' payload holding only the project path.
                   Dim drop = Sub() Ui.Raise(main, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, {project}), 0, 0, 0, DragDropEffects.All, DragDropEffects.Copy))
                   drop()
                   Assert.Equal(2, Titles().Length)
                   Assert.Contains("data", Titles())
                   drop()
                   ' The second drop opens two more windows (2 + 2 = 4), yet the log must still
                   ' hold the project only once.
                   Assert.Equal(4, Titles().Length)
                   Assert.Equal({project}, File.ReadAllLines(ProjectLog))
                   Assert.Empty(Ui.Shown)
                   main.CloseAllChild_Mnu.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub RecentProjectsListTheLogAndFollowTheMainWindow()
        Ui.Run(Sub()
                   File.WriteAllLines(ProjectLog, {"/one.prj", "/two.prj"})
                   Dim main = Ui.Forms.Main_Frm
                   main.Show()
                   main.OpenRecentProject_Mnu.PerformClick()
                   Dim recent = Ui.Forms.OpenRecentProject_Frm
                   Assert.Equal({"/one.prj", "/two.prj"}, recent.ProjetsRecents_Lst.Items.Cast(Of String))
                   ' The recent window sits at main's left edge, 70 pixels below its top; after
                   ' main moves by (30, 20), the same check runs against main's new position.
                   Assert.Equal(New Drawing.Point(main.Left, main.Top + 70), recent.Location)
                   main.Location = New Drawing.Point(main.Left + 30, main.Top + 20)
                   Assert.Equal(New Drawing.Point(main.Left, main.Top + 70), recent.Location)
                   Assert.Equal(main.Width, recent.Width)
                   recent.Close_Mnu.PerformClick()
                   Assert.False(recent.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub OpenProjectOpensAWindowForEachFolder()
        Ui.Run(Sub()
                   Dim main = Ui.Forms.Main_Frm
                   main.Show()
                   main.CloseAllChild_Mnu.PerformClick()
                   Dim project As String = NewProject(Ui.NewFolder("a.txt"), Ui.NewFolder("b.txt"))
                   File.WriteAllLines(ProjectLog, {project})
                   main.OpenRecentProject_Mnu.PerformClick()
                   Dim recent = Ui.Forms.OpenRecentProject_Frm
                   recent.ProjetsRecents_Lst.SelectedIndex = 0
                   recent.OpenProject_Mnu.PerformClick()
                   Assert.Equal({"data", "data"}, Titles())
                   ' Each folder holds one file, so both windows show a count of 1.
                   Assert.Equal({"[ 1 ]", "[ 1 ]"}, main.MdiChildren.Cast(Of DirectExplore.NewDirectories_Frm).Select(Function(w) w.NbrFileInDirectory.Text))
                   Assert.Empty(Ui.Shown)
                   recent.Close()
                   main.CloseAllChild_Mnu.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteProjectRemovesTheEntryAfterYesAndDeleteAllEmptiesTheLog()
        Ui.Run(Sub()
                   File.WriteAllLines(ProjectLog, {"/one.prj", "/two.prj", "/three.prj"})
                   Ui.Forms.Main_Frm.Show()
                   Ui.Forms.Main_Frm.OpenRecentProject_Mnu.PerformClick()
                   Dim recent = Ui.Forms.OpenRecentProject_Frm
                   recent.ProjetsRecents_Lst.SelectedItem = "/two.prj"
                   ' The queued "No" answers the confirmation box, so the log keeps all three
                   ' lines.
                   Ui.Answer("No")
                   recent.DeleteProject_Mnu.PerformClick()
                   Assert.Equal(3, File.ReadAllLines(ProjectLog).Length)
                   Ui.Answer("Yes")
                   recent.DeleteProject_Mnu.PerformClick()
                   Assert.Equal({"/one.prj", "/three.prj"}, File.ReadAllLines(ProjectLog))
                   Assert.Equal({"/one.prj", "/three.prj"}, recent.ProjetsRecents_Lst.Items.Cast(Of String))

                   File.AppendAllLines(ProjectLog, {"/four.prj"})
                   recent.Refresh_Mnu.PerformClick()
                   ' After the refresh, the list shows one, three and four, which are read back
                   ' from the log.
                   Assert.Equal(3, recent.ProjetsRecents_Lst.Items.Count)

                   Ui.Answer("Yes")
                   recent.DeleteAllProject_Mnu.PerformClick()
                   ' Deleting all entries removes the log file itself rather than leaving it
                   ' empty.
                   Assert.False(File.Exists(ProjectLog))
                   Assert.Empty(recent.ProjetsRecents_Lst.Items)
                   recent.Close()
               End Sub)
    End Sub
End Class
