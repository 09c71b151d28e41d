<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewDirectories_Frm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NewDirectories_Frm))
        Me.AffichDirectories_Lsb = New System.Windows.Forms.ListBox()
        Me.TTp = New System.Windows.Forms.ToolTip(Me.components)
        Me.TTS2 = New System.Windows.Forms.ToolStrip()
        Me.SuppressFile_Btn = New System.Windows.Forms.ToolStripButton()
        Me.DeplaceFile_Btn = New System.Windows.Forms.ToolStripButton()
        Me.CopyFile_Btn = New System.Windows.Forms.ToolStripButton()
        Me.OpenRepExplorer_Btn = New System.Windows.Forms.ToolStripButton()
        Me.SelectEXT_Txt = New System.Windows.Forms.ToolStripTextBox()
        Me.RFRSH_Btn = New System.Windows.Forms.ToolStripButton()
        Me.NbrFileInDirectory = New System.Windows.Forms.ToolStripLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.URLdirectories_Txt = New System.Windows.Forms.TextBox()
        Me.SelectNewDirectories_Btn = New System.Windows.Forms.Button()
        Me.TTS2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'AffichDirectories_Lsb
        '
        Me.AffichDirectories_Lsb.BackColor = System.Drawing.Color.SpringGreen
        Me.AffichDirectories_Lsb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AffichDirectories_Lsb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AffichDirectories_Lsb.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.AffichDirectories_Lsb.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AffichDirectories_Lsb.ForeColor = System.Drawing.Color.Black
        Me.AffichDirectories_Lsb.FormattingEnabled = True
        Me.AffichDirectories_Lsb.ItemHeight = 14
        Me.AffichDirectories_Lsb.Location = New System.Drawing.Point(0, 36)
        Me.AffichDirectories_Lsb.Name = "AffichDirectories_Lsb"
        Me.AffichDirectories_Lsb.Size = New System.Drawing.Size(404, 301)
        Me.AffichDirectories_Lsb.TabIndex = 2
        '
        'TTS2
        '
        Me.TTS2.AutoSize = False
        Me.TTS2.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.TTS2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TTS2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TTS2.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.TTS2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SuppressFile_Btn, Me.DeplaceFile_Btn, Me.CopyFile_Btn, Me.OpenRepExplorer_Btn, Me.SelectEXT_Txt, Me.RFRSH_Btn, Me.NbrFileInDirectory})
        Me.TTS2.Location = New System.Drawing.Point(0, 337)
        Me.TTS2.Name = "TTS2"
        Me.TTS2.Padding = New System.Windows.Forms.Padding(0)
        Me.TTS2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TTS2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TTS2.Size = New System.Drawing.Size(404, 44)
        Me.TTS2.TabIndex = 7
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
        'SelectEXT_Txt
        '
        Me.SelectEXT_Txt.AutoSize = False
        Me.SelectEXT_Txt.BackColor = System.Drawing.Color.Black
        Me.SelectEXT_Txt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SelectEXT_Txt.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectEXT_Txt.ForeColor = System.Drawing.Color.Yellow
        Me.SelectEXT_Txt.Name = "SelectEXT_Txt"
        Me.SelectEXT_Txt.Size = New System.Drawing.Size(100, 22)
        Me.SelectEXT_Txt.Text = ".Choice Ext"
        Me.SelectEXT_Txt.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        'NbrFileInDirectory
        '
        Me.NbrFileInDirectory.BackColor = System.Drawing.Color.Transparent
        Me.NbrFileInDirectory.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NbrFileInDirectory.Name = "NbrFileInDirectory"
        Me.NbrFileInDirectory.Size = New System.Drawing.Size(16, 41)
        Me.NbrFileInDirectory.Text = "..."
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.URLdirectories_Txt)
        Me.Panel1.Controls.Add(Me.SelectNewDirectories_Btn)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(404, 36)
        Me.Panel1.TabIndex = 9
        '
        'URLdirectories_Txt
        '
        Me.URLdirectories_Txt.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.URLdirectories_Txt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.URLdirectories_Txt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.URLdirectories_Txt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.URLdirectories_Txt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.URLdirectories_Txt.Location = New System.Drawing.Point(75, 0)
        Me.URLdirectories_Txt.Multiline = True
        Me.URLdirectories_Txt.Name = "URLdirectories_Txt"
        Me.URLdirectories_Txt.Size = New System.Drawing.Size(329, 36)
        Me.URLdirectories_Txt.TabIndex = 11
        '
        'SelectNewDirectories_Btn
        '
        Me.SelectNewDirectories_Btn.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.SelectNewDirectories_Btn.Dock = System.Windows.Forms.DockStyle.Left
        Me.SelectNewDirectories_Btn.FlatAppearance.BorderSize = 0
        Me.SelectNewDirectories_Btn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SelectNewDirectories_Btn.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectNewDirectories_Btn.ForeColor = System.Drawing.Color.White
        Me.SelectNewDirectories_Btn.Location = New System.Drawing.Point(0, 0)
        Me.SelectNewDirectories_Btn.Name = "SelectNewDirectories_Btn"
        Me.SelectNewDirectories_Btn.Size = New System.Drawing.Size(75, 36)
        Me.SelectNewDirectories_Btn.TabIndex = 10
        Me.SelectNewDirectories_Btn.Text = "Open"
        Me.SelectNewDirectories_Btn.UseVisualStyleBackColor = False
        '
        'NewDirectories_Frm
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(404, 381)
        Me.Controls.Add(Me.AffichDirectories_Lsb)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TTS2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "NewDirectories_Frm"
        Me.TTS2.ResumeLayout(False)
        Me.TTS2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AffichDirectories_Lsb As ListBox
    Friend WithEvents TTp As ToolTip
    Friend WithEvents TTS2 As ToolStrip
    Friend WithEvents OpenRepExplorer_Btn As ToolStripButton
    Friend WithEvents CopyFile_Btn As ToolStripButton
    Friend WithEvents DeplaceFile_Btn As ToolStripButton
    Friend WithEvents SuppressFile_Btn As ToolStripButton
    Friend WithEvents NbrFileInDirectory As ToolStripLabel
    Friend WithEvents SelectEXT_Txt As ToolStripTextBox
    Friend WithEvents RFRSH_Btn As ToolStripButton
    Friend WithEvents Panel1 As Panel
    Friend WithEvents SelectNewDirectories_Btn As Button
    Friend WithEvents URLdirectories_Txt As TextBox
End Class
