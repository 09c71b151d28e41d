<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RepDirectories_Frm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RepDirectories_Frm))
        Me.TTS2 = New System.Windows.Forms.ToolStrip()
        Me.SuppressFile_Btn = New System.Windows.Forms.ToolStripButton()
        Me.DeplaceFile_Btn = New System.Windows.Forms.ToolStripButton()
        Me.CopyFile_Btn = New System.Windows.Forms.ToolStripButton()
        Me.OpenRepExplorer_Btn = New System.Windows.Forms.ToolStripButton()
        Me.RFRSH_Btn = New System.Windows.Forms.ToolStripButton()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Tools_Mnu = New System.Windows.Forms.ToolStrip()
        Me.View_Mnu = New System.Windows.Forms.ToolStripDropDownButton()
        Me.Large_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Small_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListT_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Details_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.TTS2.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.SuspendLayout()
        Me.Tools_Mnu.SuspendLayout()
        Me.SuspendLayout()
        '
        'TTS2
        '
        Me.TTS2.AutoSize = False
        Me.TTS2.BackColor = System.Drawing.Color.White
        Me.TTS2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TTS2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TTS2.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.TTS2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SuppressFile_Btn, Me.DeplaceFile_Btn, Me.CopyFile_Btn, Me.OpenRepExplorer_Btn, Me.RFRSH_Btn})
        Me.TTS2.Location = New System.Drawing.Point(0, 358)
        Me.TTS2.Name = "TTS2"
        Me.TTS2.Padding = New System.Windows.Forms.Padding(0)
        Me.TTS2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TTS2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TTS2.Size = New System.Drawing.Size(665, 44)
        Me.TTS2.TabIndex = 11
        Me.TTS2.Text = "ToolStrip1"
        '
        'SuppressFile_Btn
        '
        Me.SuppressFile_Btn.AutoSize = False
        Me.SuppressFile_Btn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SuppressFile_Btn.Image = My.Resources.Resources.Document_Delete_01
        Me.SuppressFile_Btn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SuppressFile_Btn.Margin = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.SuppressFile_Btn.Name = "SuppressFile_Btn"
        Me.SuppressFile_Btn.Size = New System.Drawing.Size(32, 32)
        Me.SuppressFile_Btn.Text = "Delete"
        '
        'DeplaceFile_Btn
        '
        Me.DeplaceFile_Btn.AutoSize = False
        Me.DeplaceFile_Btn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DeplaceFile_Btn.Image = My.Resources.Resources.Data_Import
        Me.DeplaceFile_Btn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DeplaceFile_Btn.Margin = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.DeplaceFile_Btn.Name = "DeplaceFile_Btn"
        Me.DeplaceFile_Btn.Size = New System.Drawing.Size(32, 32)
        Me.DeplaceFile_Btn.Text = "Move here"
        '
        'CopyFile_Btn
        '
        Me.CopyFile_Btn.AutoSize = False
        Me.CopyFile_Btn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CopyFile_Btn.Image = My.Resources.Resources.Copy
        Me.CopyFile_Btn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CopyFile_Btn.Margin = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.CopyFile_Btn.Name = "CopyFile_Btn"
        Me.CopyFile_Btn.Size = New System.Drawing.Size(32, 32)
        Me.CopyFile_Btn.Text = "Copy here"
        '
        'OpenRepExplorer_Btn
        '
        Me.OpenRepExplorer_Btn.AutoSize = False
        Me.OpenRepExplorer_Btn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenRepExplorer_Btn.Image = My.Resources.Resources.Folder_Open_03
        Me.OpenRepExplorer_Btn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenRepExplorer_Btn.Margin = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.OpenRepExplorer_Btn.Name = "OpenRepExplorer_Btn"
        Me.OpenRepExplorer_Btn.Size = New System.Drawing.Size(32, 32)
        Me.OpenRepExplorer_Btn.Text = "Open Directory"
        '
        'RFRSH_Btn
        '
        Me.RFRSH_Btn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RFRSH_Btn.Image = My.Resources.Resources.icoRefresh2
        Me.RFRSH_Btn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RFRSH_Btn.Name = "RFRSH_Btn"
        Me.RFRSH_Btn.Size = New System.Drawing.Size(36, 41)
        Me.RFRSH_Btn.Text = "Refresh"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 25)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitContainer1.Size = New System.Drawing.Size(665, 333)
        Me.SplitContainer1.SplitterDistance = 108
        Me.SplitContainer1.TabIndex = 13
        '
        'Tools_Mnu
        '
        Me.Tools_Mnu.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Tools_Mnu.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tools_Mnu.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tools_Mnu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.View_Mnu})
        Me.Tools_Mnu.Location = New System.Drawing.Point(0, 0)
        Me.Tools_Mnu.Name = "Tools_Mnu"
        Me.Tools_Mnu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Tools_Mnu.Size = New System.Drawing.Size(665, 25)
        Me.Tools_Mnu.TabIndex = 14
        Me.Tools_Mnu.Text = "ToolStrip1"
        '
        'View_Mnu
        '
        Me.View_Mnu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.View_Mnu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Large_Mnu, Me.Small_Mnu, Me.ListT_Mnu, Me.Details_Mnu})
        Me.View_Mnu.Image = CType(resources.GetObject("View_Mnu.Image"), System.Drawing.Image)
        Me.View_Mnu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.View_Mnu.Name = "View_Mnu"
        Me.View_Mnu.Size = New System.Drawing.Size(51, 22)
        Me.View_Mnu.Text = "&View"
        '
        'Large_Mnu
        '
        Me.Large_Mnu.Name = "Large_Mnu"
        Me.Large_Mnu.Size = New System.Drawing.Size(151, 22)
        Me.Large_Mnu.Text = "Lar&ge Icons"
        '
        'Small_Mnu
        '
        Me.Small_Mnu.Name = "Small_Mnu"
        Me.Small_Mnu.Size = New System.Drawing.Size(151, 22)
        Me.Small_Mnu.Text = "S&mall Icons"
        '
        'ListT_Mnu
        '
        Me.ListT_Mnu.Name = "ListT_Mnu"
        Me.ListT_Mnu.Size = New System.Drawing.Size(151, 22)
        Me.ListT_Mnu.Text = "&List"
        '
        'Details_Mnu
        '
        Me.Details_Mnu.Name = "Details_Mnu"
        Me.Details_Mnu.Size = New System.Drawing.Size(151, 22)
        Me.Details_Mnu.Text = "&Details"
        '
        'RepDirectories_Frm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(665, 402)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.TTS2)
        Me.Controls.Add(Me.Tools_Mnu)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "RepDirectories_Frm"
        Me.TTS2.ResumeLayout(False)
        Me.TTS2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.Tools_Mnu.ResumeLayout(False)
        Me.Tools_Mnu.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TTS2 As ToolStrip
    Friend WithEvents SuppressFile_Btn As ToolStripButton
    Friend WithEvents DeplaceFile_Btn As ToolStripButton
    Friend WithEvents CopyFile_Btn As ToolStripButton
    Friend WithEvents OpenRepExplorer_Btn As ToolStripButton
    Friend WithEvents RFRSH_Btn As ToolStripButton
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents Tools_Mnu As ToolStrip
    Friend WithEvents View_Mnu As ToolStripDropDownButton
    Friend WithEvents Large_Mnu As ToolStripMenuItem
    Friend WithEvents Small_Mnu As ToolStripMenuItem
    Friend WithEvents ListT_Mnu As ToolStripMenuItem
    Friend WithEvents Details_Mnu As ToolStripMenuItem
End Class
