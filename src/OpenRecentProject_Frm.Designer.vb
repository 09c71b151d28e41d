<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OpenRecentProject_Frm
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OpenRecentProject_Frm))
        Me.ProjetsRecents_Lst = New System.Windows.Forms.ListBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.OpenProject_Mnu = New System.Windows.Forms.ToolStripButton()
        Me.DeleteProject_Mnu = New System.Windows.Forms.ToolStripButton()
        Me.DeleteAllProject_Mnu = New System.Windows.Forms.ToolStripButton()
        Me.Refresh_Mnu = New System.Windows.Forms.ToolStripButton()
        Me.Close_Mnu = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ProjetsRecents_Lst
        '
        Me.ProjetsRecents_Lst.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.ProjetsRecents_Lst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ProjetsRecents_Lst.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProjetsRecents_Lst.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ProjetsRecents_Lst.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProjetsRecents_Lst.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.ProjetsRecents_Lst.FormattingEnabled = True
        Me.ProjetsRecents_Lst.ItemHeight = 16
        Me.ProjetsRecents_Lst.Location = New System.Drawing.Point(0, 39)
        Me.ProjetsRecents_Lst.Name = "ProjetsRecents_Lst"
        Me.ProjetsRecents_Lst.Size = New System.Drawing.Size(651, 278)
        Me.ProjetsRecents_Lst.TabIndex = 3
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ToolStrip1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenProject_Mnu, Me.DeleteProject_Mnu, Me.DeleteAllProject_Mnu, Me.Refresh_Mnu, Me.Close_Mnu})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(651, 39)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'OpenProject_Mnu
        '
        Me.OpenProject_Mnu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.OpenProject_Mnu.Image = Global.DirectExplore.My.Resources.Resources.Folder_Open_03
        Me.OpenProject_Mnu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenProject_Mnu.Name = "OpenProject_Mnu"
        Me.OpenProject_Mnu.Size = New System.Drawing.Size(129, 36)
        Me.OpenProject_Mnu.Text = "Open Project"
        '
        'DeleteProject_Mnu
        '
        Me.DeleteProject_Mnu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DeleteProject_Mnu.Image = Global.DirectExplore.My.Resources.Resources.Document_Delete_01
        Me.DeleteProject_Mnu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DeleteProject_Mnu.Name = "DeleteProject_Mnu"
        Me.DeleteProject_Mnu.Size = New System.Drawing.Size(137, 36)
        Me.DeleteProject_Mnu.Text = "Delete Project"
        '
        'DeleteAllProject_Mnu
        '
        Me.DeleteAllProject_Mnu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DeleteAllProject_Mnu.Image = Global.DirectExplore.My.Resources.Resources.Deletefolder
        Me.DeleteAllProject_Mnu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DeleteAllProject_Mnu.Name = "DeleteAllProject_Mnu"
        Me.DeleteAllProject_Mnu.Size = New System.Drawing.Size(157, 36)
        Me.DeleteAllProject_Mnu.Text = "Delete All Project"
        '
        'Refresh_Mnu
        '
        Me.Refresh_Mnu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Refresh_Mnu.Image = Global.DirectExplore.My.Resources.Resources.icoRefresh2
        Me.Refresh_Mnu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Refresh_Mnu.Name = "Refresh_Mnu"
        Me.Refresh_Mnu.Size = New System.Drawing.Size(92, 36)
        Me.Refresh_Mnu.Text = "Refresh"
        '
        'Close_Mnu
        '
        Me.Close_Mnu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Close_Mnu.Image = Global.DirectExplore.My.Resources.Resources.Closebtn
        Me.Close_Mnu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Close_Mnu.Name = "Close_Mnu"
        Me.Close_Mnu.Size = New System.Drawing.Size(78, 36)
        Me.Close_Mnu.Text = "Close"
        '
        'OpenRecentProject_Frm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(651, 317)
        Me.Controls.Add(Me.ProjetsRecents_Lst)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "OpenRecentProject_Frm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Projets récents"
        Me.TopMost = True
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ProjetsRecents_Lst As System.Windows.Forms.ListBox
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents OpenProject_Mnu As ToolStripButton
    Friend WithEvents DeleteProject_Mnu As ToolStripButton
    Friend WithEvents DeleteAllProject_Mnu As ToolStripButton
    Friend WithEvents Refresh_Mnu As ToolStripButton
    Friend WithEvents Close_Mnu As ToolStripButton
End Class
