<Collection("UI")>
Public Class FolderTreeTests

    ''' <summary>New Window > File and Folder Directory, then the folder chosen in its tree.</summary>
    Friend Shared Function OpenTree(folder As String) As DirectExplore.RepDirectories_Frm
        Dim main = Ui.Forms.Main_Frm
        main.Show()
        Dim before = main.MdiChildren
        main.FolderDirLOCAL_Mnu.PerformClick()
        Dim window = CType(main.MdiChildren.Except(before).Single(), DirectExplore.RepDirectories_Frm)
        Dim tree = CType(window.SplitContainer1.Panel1.Controls(0), TreeView)
        Dim node As TreeNode = tree.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "/")
        For Each part As String In folder.Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
            node.Expand()
            node = node.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = part)
        Next
        tree.SelectedNode = node
        Return window
    End Function
End Class
