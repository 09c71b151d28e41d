' Shows the recent-project list kept in project.log beside the executable, one project-file path
' per line, and lets the user open, remove or clear those entries. Opening a project reads the
' chosen project file, copies its lines into Main_Frm.ListREP_Lsb, and hands each non-empty line
' to Main_Frm as a directory to load. Removing an entry rewrites project.log and rebuilds
' Main_Frm.VerifNameProject_Lsb. Errors go to Main_Frm.AlertERROR rather than being thrown.
Imports System.IO
Public Class OpenRecentProject_Frm

    Public nameDirOpen As String = ""
    ''' <summary>
    ''' Base folder for project.log, which every handler builds as APPDIR &amp; "\project.log".
    ''' </summary>
    Private ReadOnly APPDIR As String = Application.StartupPath

    Private Sub OpenRecentProject_Frm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        PlaceLoc()
        OpenRecentsProject()
    End Sub

    Private Sub OpenRecentsProject()
        Try
            ' When project.log is missing, the list is left as it was rather than cleared.
            If File.Exists(APPDIR & "\project.log") Then
                ProjetsRecents_Lst.Items.Clear()
                ProjetsRecents_Lst.Items.AddRange(File.ReadAllLines(APPDIR & "\project.log"))
            End If
        Catch ex As Exception
            Main_Frm.AlertERROR("OpenRecentsProject -- OpenRecentProject_Frm", ex.Message & "--" & ex.GetType.ToString)
        End Try
    End Sub

    Public Sub PlaceLoc()
        StartPosition = FormStartPosition.Manual ' keeps this place, which CenterScreen would replace under Mono
        ' Places the form 70 pixels below the main form's top-left corner and gives it the same
        ' width.
        Location = New Point(Main_Frm.Location.X, Main_Frm.Location.Y + 70) 'place la Form
        Width = Main_Frm.Width 'redim la width
    End Sub

    Private Sub OpenProject_Mnu_Click(sender As Object, e As EventArgs) Handles OpenProject_Mnu.Click
        Try
            ' SelectedIndex is -1 when nothing is selected, so the menu then does nothing.
            If ProjetsRecents_Lst.SelectedIndex >= 0 Then

                Main_Frm.ListREP_Lsb.Items.Clear()
                ' The selected text is used as a file path, and each line of that file becomes one
                ' directory entry.
                Main_Frm.ListREP_Lsb.Items.AddRange(File.ReadAllLines(ProjetsRecents_Lst.Text))

                'OPEN PROJET
                For i = 0 To Main_Frm.ListREP_Lsb.Items.Count - 1
                    ' Blank lines are skipped, so a trailing empty line does not trigger a load.
                    If Main_Frm.ListREP_Lsb.Items(i).ToString <> "" Then
                        ' The flag and the directory must be set before OpenDirectoryLSB runs,
                        ' once for each directory listed.
                        Main_Frm.ValOpenDirectorySysteme = "ON" 'valeur de verification
                        Main_Frm.OpenDirectorySysteme = Main_Frm.ListREP_Lsb.Items(i).ToString 'defini le Rep à charger
                        Main_Frm.OpenDirectoryLSB() 'affiche le contenu dans Lsb
                    End If
                Next

            End If
            Focus()
        Catch EX As Exception
            Main_Frm.AlertERROR("OpenProject_Mnu_Click -- OpenRecentProject_Frm", EX.Message & "--" & EX.GetType.ToString)
        End Try
    End Sub

    Private Sub DeleteProject_Mnu_Click(sender As Object, e As EventArgs) Handles DeleteProject_Mnu.Click
        Try
            Dim text As String = "Remove recent projects from the list?"
            Dim caption As String = "Recent projects"
            Dim buttons = MessageBoxButtons.YesNo
            Dim icon = MessageBoxIcon.Question

            Dim result = MessageBox.Show(text, caption, buttons, icon)
            Select Case result
                Case DialogResult.Yes
                    If File.Exists(APPDIR & "\project.log") Then
                        ' The log is deleted before writing, so the append-mode StreamWriter below
                        ' starts a new file holding only the remaining items.
                        File.Delete(APPDIR & "\project.log")
                        ' Removes the first entry equal to the selected text.
                        ProjetsRecents_Lst.Items.Remove(ProjetsRecents_Lst.Text)

                        'write the modified project.log file
                        Dim filePath As String = APPDIR & "\project.log"
                        Using writer As New StreamWriter(filePath, True)
                            For Each i As String In ProjetsRecents_Lst.Items
                                writer.WriteLine(i)
                            Next
                        End Using
                        ' The name-check list on Main_Frm is cleared and rebuilt from the
                        ' rewritten log.
                        Main_Frm.VerifNameProject_Lsb.Items.Clear()
                        Main_Frm.OpenRecentsProjectVerifName()
                    End If
            End Select
            Focus()
        Catch EX As Exception
            Main_Frm.AlertERROR("DeleteProject_Mnu_Click -- OpenRecentProject_Frm", EX.Message)
        End Try
    End Sub

    Private Sub DeleteAllProject_Mnu_Click(sender As Object, e As EventArgs) Handles DeleteAllProject_Mnu.Click
        Try

            Dim text As String = "Empty all recent projects from the list?"
            Dim caption As String = "Recent projects"
            Dim buttons = MessageBoxButtons.YesNo
            Dim icon = MessageBoxIcon.Question

            Dim result = MessageBox.Show(text, caption, buttons, icon)
            Select Case result
                Case DialogResult.Yes
                    ' With no log file, neither list is cleared, even if entries are still shown.
                    If File.Exists(APPDIR & "\project.log") Then
                        File.Delete(APPDIR & "\project.log")
                        ProjetsRecents_Lst.Items.Clear()
                        Main_Frm.VerifNameProject_Lsb.Items.Clear()
                    End If
            End Select
            Focus()
        Catch EX As Exception
            Main_Frm.AlertERROR("DeleteAllProject_Mnu_Click -- OpenRecentProject_Frm", EX.Message)
        End Try
    End Sub


    Private Sub Refresh_Mnu_Click(sender As Object, e As EventArgs) Handles Refresh_Mnu.Click
        ProjetsRecents_Lst.Items.Clear()
        Main_Frm.VerifNameProject_Lsb.Items.Clear()
        ' Reloads this list first, then Main_Frm's name-check list, both from project.log.
        OpenRecentsProject()
        Main_Frm.OpenRecentsProjectVerifName()
    End Sub

    Private Sub Close_Mnu_Click(sender As Object, e As EventArgs) Handles Close_Mnu.Click
        Close()
    End Sub


    Private Sub ProjetsRecents_Lst_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ProjetsRecents_Lst.DrawItem
        Try
            e.DrawBackground()
            ' A selected item gets a red background in place of the system highlight.
            If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then e.Graphics.FillRectangle(Brushes.Red, e.Bounds)
            Using sb As SolidBrush = New SolidBrush(e.ForeColor)
                ' The list is owner-drawn, so each item's text is drawn in the item's own
                ' foreground colour, and any exception here, such as one from an index of -1, is
                ' swallowed by the empty Catch.
                e.Graphics.DrawString(ProjetsRecents_Lst.GetItemText(ProjetsRecents_Lst.Items(e.Index)), e.Font, sb, e.Bounds)
            End Using
            e.DrawFocusRectangle()
        Catch ex As Exception

        End Try
    End Sub
End Class
