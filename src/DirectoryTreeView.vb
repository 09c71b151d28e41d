Imports System.IO
''' <summary>
''' Directory Tree View class
''' </summary>
Class DirectoryTreeView
    Inherits TreeView
    Public Sub New()
        MyBase.New()
        'Call to refresh and set full parameters treeViews in this code.
        Me.Width = Me.Width * 2
        RefreshTree()
    End Sub
    Protected Overrides Sub OnBeforeExpand(ByVal tvcea As _
        TreeViewCancelEventArgs)
        ' Call base first
        MyBase.OnBeforeExpand(tvcea)
        BeginUpdate()
        ' Fill subdirectories of expanding node
        Dim tn As TreeNode
        'Expand Directories
        For Each tn In tvcea.Node.Nodes
            ' Filling each child's children one level ahead gives every child an expand arrow
            ' before the user opens it.
            AddDirectories(tn)
        Next tn
        EndUpdate()
    End Sub
    Public Sub AddDirectories(ByVal tn As TreeNode)
        ' Remove any dummy nodes (none right now)
        tn.Nodes.Clear()
        ' Get the path
        Dim path As String = FolderPath(tn)
        ' Use a DirectoryInfo object to access subdirectories
        Dim di As New DirectoryInfo(path)
        Dim diSub As DirectoryInfo
        Dim dir As DirectoryInfo()
        ' After Clear, an unreadable folder stays childless, so it shows no expand arrow.
        Try
            ' Get the subdirectories
            dir = di.GetDirectories()
        Catch e As Exception
            ' Access denied, bomb
            Exit Sub
        End Try
        ' Add each subdirectory
        For Each diSub In dir
            ' Image 1 when unselected, 2 when selected; drive nodes use 0.
            Dim tnNew As New TreeNode(diSub.Name, 1, 2)
            tn.Nodes.Add(tnNew)
        Next diSub
    End Sub
    ''' <summary>
    ''' The folder of a node; below the root "/" the tree gives "/\tmp", which Mono takes for a UNC path.
    ''' </summary>
    Public Shared Function FolderPath(ByVal tn As TreeNode) As String
        Return tn.FullPath.Replace("/\", "/")
    End Function
    ''' <summary>
    ''' Function to refresh TreeView Layout
    ''' </summary>
    Public Sub RefreshTree()
        BeginUpdate()
        Nodes.Clear()
        Dim drive As String
        For Each drive In Directory.GetLogicalDrives()
            Dim newnode As New TreeNode(drive, 0, 0)
            Nodes.Add(newnode)
            AddDirectories(newnode)
            ' GetLogicalDrives returns roots in the form "C:\", so only an exact match selects
            ' drive C.
            If drive = "C:\" Then SelectedNode = newnode
        Next drive
        ' Lists the first drive's children again, with the same image indices as AddDirectories.
        Explor(Nodes(0))
        EndUpdate()
    End Sub
    Private Sub Explor(ByVal Node As TreeNode)
        Try
            Node.Nodes.Clear()
            Dim sdir As String
            For Each sdir In Directory.GetDirectories(Node.FullPath)
                Node.Nodes.Add(New TreeNode(Path.GetFileName(sdir), 1, 2))
            Next sdir
        Catch
            'Completely ignore
        End Try
    End Sub
End Class
