' A ListView that lists the files of one directory in Details view with name, formatted size, last
' write time and attribute letters, colouring each row by file extension. ShowFiles stores the
' directory in strDirectory, and OnItemActivate and the Click handler later join that field with
' an item's text to build a full path. The constructor attaches lvwColumnSorter as the item
' sorter, and ClickListviewBTN changes its column and direction before re-sorting.
Imports System.IO

Friend Class FileListView
    Inherits ListView

    ''' <summary>
    ''' Directory last passed to ShowFiles; it stays Nothing until ShowFiles runs, and every full
    ''' path built here depends on it.
    ''' </summary>
    Private strDirectory As String
    ''' <summary>
    ''' Because it is set as ListViewItemSorter, Sort() compares items through this object, using
    ''' the SortColumn and Order that ClickListviewBTN sets.
    ''' </summary>
    Public lvwColumnSorter As ListViewColumnSorter

    Public Sub New()

        ' Sélectionne Details comme mode d'affichage par défaut.
        Me.View = View.Details

        ' Création du tri de colonne.
        lvwColumnSorter = New ListViewColumnSorter()

        ' Attache le tri de colonne au ListView.
        Me.ListViewItemSorter = lvwColumnSorter

        ' Column order fixes the subitem indices, 0 name, 1 size, 2 modified, 3 attributes, which
        ' match the SubItems added in ShowFiles and the e.Column values the sorter receives.
        With Me.Columns
            ' Crée quatre entêtes de colonne pour le listview.
            .Add("Name", 150, HorizontalAlignment.Left)
            .Add("Size", 100, HorizontalAlignment.Right)
            .Add("Modified", 190, HorizontalAlignment.Left)
            .Add("Attribute", 90, HorizontalAlignment.Left)
        End With
    End Sub

#Region "Evenement Overriding"


    ''' <summary>
    ''' Every selected item is launched separately, so activating three selected files starts three
    ''' processes.
    ''' </summary>
    Protected Overrides Sub OnItemActivate(ByVal ea As EventArgs)
        MyBase.OnItemActivate(ea)
        For Each item As ListViewItem In SelectedItems
            Process.Start(Path.Combine(strDirectory, item.Text))
        Next
    End Sub

#End Region

#Region "Affiche fichier"
    Public Sub ShowFiles(ByVal strDirectory As String)
        Me.strDirectory = strDirectory
        ' The list is cleared before reading, so if the directory read fails, the view is left
        ' empty rather than showing the previous folder.
        Items.Clear()
        Dim dirinfo As New DirectoryInfo(strDirectory)
        Dim arrFiles As FileInfo()

        ' Any exception from GetFiles, such as a missing or inaccessible directory, ends the
        ' method quietly with the list empty. Only files are listed, never subdirectories.
        Try
            arrFiles = dirinfo.GetFiles()
        Catch
            Return
        End Try

        For Each file As FileInfo In arrFiles
            Dim lvwItem As New ListViewItem(file.Name)
            Dim strFlags As String

            'Récupére l'extension et la met en capital
            Select Case System.IO.Path.GetExtension(file.Name).ToUpper()

#Region "Choix couleur"

                ' The extension is upper-cased before matching, so "photo.Jpg" gives ".JPG" and is
                ' shown DodgerBlue. A file with no extension gives an empty string, and unlisted
                ' extensions such as ".HTM" fall to Case Else and are shown black.
                Case ".DOCX"
                    lvwItem.ForeColor = Color.SaddleBrown
                Case ".DOC"
                    lvwItem.ForeColor = Color.Salmon
                Case ".TXT"
                    lvwItem.ForeColor = Color.RoyalBlue
                Case ".RTF"
                    lvwItem.ForeColor = Color.SeaGreen
                Case ".ODT"
                    lvwItem.ForeColor = Color.SlateGray
                Case ".MP3"
                    lvwItem.ForeColor = Color.SpringGreen
                Case ".WAV"
                    lvwItem.ForeColor = Color.SteelBlue
                Case ".AAC"
                    lvwItem.ForeColor = Color.Teal
                Case ".WMA"
                    lvwItem.ForeColor = Color.Thistle
                Case ".M4A"
                    lvwItem.ForeColor = Color.Tomato
                Case ".AVI"
                    lvwItem.ForeColor = Color.MediumVioletRed
                Case ".MP4"
                    lvwItem.ForeColor = Color.MediumVioletRed
                Case ".MKV"
                    lvwItem.ForeColor = Color.MediumVioletRed
                Case ".MOV"
                    lvwItem.ForeColor = Color.Olive
                Case ".FLV"
                    lvwItem.ForeColor = Color.OrangeRed
                Case ".MPG"
                    lvwItem.ForeColor = Color.MidnightBlue
                Case ".PDF"
                    lvwItem.ForeColor = Color.Purple
                Case ".XLS"
                    lvwItem.ForeColor = Color.Peru
                Case ".CSV"
                    lvwItem.ForeColor = Color.RosyBrown
                Case ".INI"
                    lvwItem.ForeColor = Color.Orange
                Case ".HTML"
                    lvwItem.ForeColor = Color.LightSeaGreen
                Case ".ZIP"
                    lvwItem.ForeColor = Color.Gray
                Case ".RAR"
                    lvwItem.ForeColor = Color.Gray
                Case ".7Z"
                    lvwItem.ForeColor = Color.Gray
                Case ".TAR"
                    lvwItem.ForeColor = Color.Gray
                Case ".GZ"
                    lvwItem.ForeColor = Color.Gray
                Case ".EXE"
                    lvwItem.ForeColor = Color.Red
                Case ".MSI"
                    lvwItem.ForeColor = Color.Blue
                Case ".BIN"
                    lvwItem.ForeColor = Color.DarkViolet
                Case ".APP"
                    lvwItem.ForeColor = Color.DarkSlateGray
                Case ".DMG"
                    lvwItem.ForeColor = Color.Chartreuse
                Case ".DLL"
                    lvwItem.ForeColor = Color.Crimson
                Case ".LOG"
                    lvwItem.ForeColor = Color.Gainsboro
                Case ".BAK"
                    lvwItem.ForeColor = Color.Gainsboro
                Case ".SYS"
                    lvwItem.ForeColor = Color.MediumOrchid
                Case ".PNG"
                    lvwItem.ForeColor = Color.DodgerBlue
                Case ".PSD"
                    lvwItem.ForeColor = Color.PowderBlue
                Case ".JPG"
                    lvwItem.ForeColor = Color.DodgerBlue
                Case ".BMP"
                    lvwItem.ForeColor = Color.DodgerBlue
                Case ".JPEG"
                    lvwItem.ForeColor = Color.DodgerBlue
                Case ".XML"
                    lvwItem.ForeColor = Color.DarkKhaki
                Case ".CPP"
                    lvwItem.ForeColor = Color.Chocolate
                Case ".CS"
                    lvwItem.ForeColor = Color.Coral
                Case ".VB"
                    lvwItem.ForeColor = Color.Plum
                Case Else
                    lvwItem.ForeColor = Color.Black
#End Region
            End Select
            ' "N0" formats with group separators and no decimals, for example 1234567 becomes
            ' "1,234,567" under an English culture.
            lvwItem.SubItems.Add(file.Length.ToString("N0"))
            ' The last write time is shown in local time with the current culture's default date
            ' and time format.
            lvwItem.SubItems.Add(file.LastWriteTime.ToString())

            ' Letters are appended in the fixed order A, H, R, S, for example a hidden, read-only
            ' archive file gives "AHR", and a file with none of these flags gives an empty column.
            strFlags = ""
            If (file.Attributes And FileAttributes.Archive) <> 0 _
            Then strFlags += "A"
            If (file.Attributes And FileAttributes.Hidden) <> 0 _
            Then strFlags += "H"
            If (file.Attributes And FileAttributes.ReadOnly) <> 0 _
            Then strFlags += "R"
            If (file.Attributes And FileAttributes.System) <> 0 _
            Then strFlags += "S"

            lvwItem.SubItems.Add(strFlags)
            Me.Items.Add(lvwItem)
        Next

    End Sub

#End Region

#Region "Selected Item in listview"
''' <summary>
''' Copies the selection into fields of Main_Frm: the file name, the full path and the directory,
''' and sets FTPformFile to "OFF". With several items selected, each pass overwrites the previous
''' one, so the last selected item wins.
''' </summary>
Private Sub FileListView_Click(sender As Object, e As EventArgs) Handles Me.Click
        For Each item As ListViewItem In SelectedItems
            Main_Frm.NameFile_Txt.Text = item.Text
            Main_Frm.operationFileSelect_Txt.Text = Path.Combine(strDirectory, item.Text)
            Main_Frm.operationRepertoryFileSelect_Txt.Text = strDirectory
            Main_Frm.FTPformFile = "OFF"
        Next
    End Sub
#End Region

#Region "Tri du listview"
    ''' <summary>
    ''' Clicking Size once sorts it ascending and clicking it again sorts it descending. Clicking
    ''' Name afterwards switches to that column and restarts at ascending.
    ''' </summary>
    Public Sub ClickListviewBTN(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles Me.ColumnClick
        ' Détermine si on clique sur la même colonne 
        If (e.Column = Me.lvwColumnSorter.SortColumn) Then
            ' Reverse the current sort direction for this column.
            If (Me.lvwColumnSorter.Order = SortOrder.Ascending) Then
                Me.lvwColumnSorter.Order = SortOrder.Descending
            Else
                Me.lvwColumnSorter.Order = SortOrder.Ascending
            End If
        Else
            ' Trie par cette nouvelle colonne par ordre croissant
            Me.lvwColumnSorter.SortColumn = e.Column
            Me.lvwColumnSorter.Order = SortOrder.Ascending
        End If

        ' Perform the sort with these new sort options.
        Me.Sort()
    End Sub
#End Region

End Class
