<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FTPdirectories_Frm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FTPdirectories_Frm))
        Me.TTS1 = New System.Windows.Forms.ToolStrip()
        Me.OpnPANOCnf_Mnu = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Racine_Mnu = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpnSaveCNF_Mnu = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.FTPurl_Lbl = New System.Windows.Forms.ToolStripLabel()
        Me.Config_Pnl = New System.Windows.Forms.Panel()
        Me.ConnectFTP_Btn = New System.Windows.Forms.Button()
        Me.SaveFTP_Btn = New System.Windows.Forms.Button()
        Me.FTPpwd_Txt = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.FTPusername_Txt = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.FTPdir_Txt = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.FTPurl_Txt = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TTS2 = New System.Windows.Forms.ToolStrip()
        Me.DeleteFileFTP_Btn = New System.Windows.Forms.ToolStripButton()
        Me.CopyFile_Btn = New System.Windows.Forms.ToolStripButton()
        Me.CreateDirectory_Btn = New System.Windows.Forms.ToolStripButton()
        Me.DeleteDirectory_Btn = New System.Windows.Forms.ToolStripButton()
        Me.RFRSH_Btn = New System.Windows.Forms.ToolStripButton()
        Me.NbrFileInDirectory = New System.Windows.Forms.ToolStripLabel()
        Me.AffichDirectoriesFTP_Lsb = New System.Windows.Forms.ListBox()
        Me.CnfFTP_Lst = New System.Windows.Forms.ListBox()
        Me.TTS1.SuspendLayout()
        Me.Config_Pnl.SuspendLayout()
        Me.TTS2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TTS1
        '
        Me.TTS1.BackColor = System.Drawing.Color.Red
        Me.TTS1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TTS1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TTS1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.TTS1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpnPANOCnf_Mnu, Me.ToolStripSeparator1, Me.Racine_Mnu, Me.ToolStripSeparator2, Me.OpnSaveCNF_Mnu, Me.ToolStripSeparator3, Me.FTPurl_Lbl})
        Me.TTS1.Location = New System.Drawing.Point(0, 0)
        Me.TTS1.Name = "TTS1"
        Me.TTS1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TTS1.Size = New System.Drawing.Size(577, 25)
        Me.TTS1.TabIndex = 4
        Me.TTS1.Text = "ToolStrip1"
        '
        'OpnPANOCnf_Mnu
        '
        Me.OpnPANOCnf_Mnu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.OpnPANOCnf_Mnu.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpnPANOCnf_Mnu.ForeColor = System.Drawing.Color.Black
        Me.OpnPANOCnf_Mnu.Image = CType(resources.GetObject("OpnPANOCnf_Mnu.Image"), System.Drawing.Image)
        Me.OpnPANOCnf_Mnu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpnPANOCnf_Mnu.Name = "OpnPANOCnf_Mnu"
        Me.OpnPANOCnf_Mnu.Size = New System.Drawing.Size(130, 22)
        Me.OpnPANOCnf_Mnu.Text = "FTP server connect"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'Racine_Mnu
        '
        Me.Racine_Mnu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Racine_Mnu.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Racine_Mnu.ForeColor = System.Drawing.Color.Black
        Me.Racine_Mnu.Image = CType(resources.GetObject("Racine_Mnu.Image"), System.Drawing.Image)
        Me.Racine_Mnu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Racine_Mnu.Name = "Racine_Mnu"
        Me.Racine_Mnu.Size = New System.Drawing.Size(23, 22)
        Me.Racine_Mnu.Text = "/"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'OpnSaveCNF_Mnu
        '
        Me.OpnSaveCNF_Mnu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.OpnSaveCNF_Mnu.Image = CType(resources.GetObject("OpnSaveCNF_Mnu.Image"), System.Drawing.Image)
        Me.OpnSaveCNF_Mnu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpnSaveCNF_Mnu.Name = "OpnSaveCNF_Mnu"
        Me.OpnSaveCNF_Mnu.Size = New System.Drawing.Size(120, 22)
        Me.OpnSaveCNF_Mnu.Text = "Open FTP config"
        Me.OpnSaveCNF_Mnu.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator3.Visible = False
        '
        'FTPurl_Lbl
        '
        Me.FTPurl_Lbl.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTPurl_Lbl.ForeColor = System.Drawing.Color.White
        Me.FTPurl_Lbl.Name = "FTPurl_Lbl"
        Me.FTPurl_Lbl.Size = New System.Drawing.Size(0, 22)
        '
        'Config_Pnl
        '
        Me.Config_Pnl.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Config_Pnl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Config_Pnl.Controls.Add(Me.ConnectFTP_Btn)
        Me.Config_Pnl.Controls.Add(Me.SaveFTP_Btn)
        Me.Config_Pnl.Controls.Add(Me.FTPpwd_Txt)
        Me.Config_Pnl.Controls.Add(Me.Label3)
        Me.Config_Pnl.Controls.Add(Me.FTPusername_Txt)
        Me.Config_Pnl.Controls.Add(Me.Label2)
        Me.Config_Pnl.Controls.Add(Me.FTPdir_Txt)
        Me.Config_Pnl.Controls.Add(Me.Label4)
        Me.Config_Pnl.Controls.Add(Me.FTPurl_Txt)
        Me.Config_Pnl.Controls.Add(Me.Label1)
        Me.Config_Pnl.Dock = System.Windows.Forms.DockStyle.Top
        Me.Config_Pnl.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Config_Pnl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Config_Pnl.Location = New System.Drawing.Point(0, 25)
        Me.Config_Pnl.Name = "Config_Pnl"
        Me.Config_Pnl.Size = New System.Drawing.Size(577, 258)
        Me.Config_Pnl.TabIndex = 5
        Me.Config_Pnl.Visible = False
        '
        'ConnectFTP_Btn
        '
        Me.ConnectFTP_Btn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ConnectFTP_Btn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ConnectFTP_Btn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ConnectFTP_Btn.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConnectFTP_Btn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ConnectFTP_Btn.Location = New System.Drawing.Point(0, 156)
        Me.ConnectFTP_Btn.Name = "ConnectFTP_Btn"
        Me.ConnectFTP_Btn.Size = New System.Drawing.Size(575, 63)
        Me.ConnectFTP_Btn.TabIndex = 6
        Me.ConnectFTP_Btn.Text = "OPEN FTP"
        Me.ConnectFTP_Btn.UseVisualStyleBackColor = True
        '
        'SaveFTP_Btn
        '
        Me.SaveFTP_Btn.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SaveFTP_Btn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SaveFTP_Btn.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SaveFTP_Btn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SaveFTP_Btn.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveFTP_Btn.ForeColor = System.Drawing.Color.Black
        Me.SaveFTP_Btn.Location = New System.Drawing.Point(0, 219)
        Me.SaveFTP_Btn.Name = "SaveFTP_Btn"
        Me.SaveFTP_Btn.Size = New System.Drawing.Size(575, 37)
        Me.SaveFTP_Btn.TabIndex = 9
        Me.SaveFTP_Btn.Text = "SAVE FTP"
        Me.SaveFTP_Btn.UseVisualStyleBackColor = False
        '
        'FTPpwd_Txt
        '
        Me.FTPpwd_Txt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FTPpwd_Txt.Dock = System.Windows.Forms.DockStyle.Top
        Me.FTPpwd_Txt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTPpwd_Txt.Location = New System.Drawing.Point(0, 133)
        Me.FTPpwd_Txt.Name = "FTPpwd_Txt"
        Me.FTPpwd_Txt.PasswordChar = Global.Microsoft.VisualBasic.ChrW(176)
        Me.FTPpwd_Txt.Size = New System.Drawing.Size(575, 23)
        Me.FTPpwd_Txt.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(0, 117)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Pass"
        '
        'FTPusername_Txt
        '
        Me.FTPusername_Txt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FTPusername_Txt.Dock = System.Windows.Forms.DockStyle.Top
        Me.FTPusername_Txt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTPusername_Txt.Location = New System.Drawing.Point(0, 94)
        Me.FTPusername_Txt.Name = "FTPusername_Txt"
        Me.FTPusername_Txt.PasswordChar = Global.Microsoft.VisualBasic.ChrW(176)
        Me.FTPusername_Txt.Size = New System.Drawing.Size(575, 23)
        Me.FTPusername_Txt.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "User"
        '
        'FTPdir_Txt
        '
        Me.FTPdir_Txt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FTPdir_Txt.Dock = System.Windows.Forms.DockStyle.Top
        Me.FTPdir_Txt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTPdir_Txt.Location = New System.Drawing.Point(0, 55)
        Me.FTPdir_Txt.Name = "FTPdir_Txt"
        Me.FTPdir_Txt.Size = New System.Drawing.Size(575, 23)
        Me.FTPdir_Txt.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(0, 39)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Directory"
        '
        'FTPurl_Txt
        '
        Me.FTPurl_Txt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FTPurl_Txt.Dock = System.Windows.Forms.DockStyle.Top
        Me.FTPurl_Txt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTPurl_Txt.Location = New System.Drawing.Point(0, 16)
        Me.FTPurl_Txt.Name = "FTPurl_Txt"
        Me.FTPurl_Txt.Size = New System.Drawing.Size(575, 23)
        Me.FTPurl_Txt.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "FTP Uri"
        '
        'TTS2
        '
        Me.TTS2.AutoSize = False
        Me.TTS2.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.TTS2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TTS2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TTS2.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.TTS2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteFileFTP_Btn, Me.CopyFile_Btn, Me.CreateDirectory_Btn, Me.DeleteDirectory_Btn, Me.RFRSH_Btn, Me.NbrFileInDirectory})
        Me.TTS2.Location = New System.Drawing.Point(0, 336)
        Me.TTS2.Name = "TTS2"
        Me.TTS2.Padding = New System.Windows.Forms.Padding(0)
        Me.TTS2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TTS2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TTS2.Size = New System.Drawing.Size(577, 44)
        Me.TTS2.TabIndex = 8
        Me.TTS2.Text = "ToolStrip1"
        '
        'DeleteFileFTP_Btn
        '
        Me.DeleteFileFTP_Btn.AutoSize = False
        Me.DeleteFileFTP_Btn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DeleteFileFTP_Btn.Image = My.Resources.Resources.Document_Delete_01
        Me.DeleteFileFTP_Btn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DeleteFileFTP_Btn.Margin = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.DeleteFileFTP_Btn.Name = "DeleteFileFTP_Btn"
        Me.DeleteFileFTP_Btn.Size = New System.Drawing.Size(32, 32)
        Me.DeleteFileFTP_Btn.Text = "Delete"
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
        'CreateDirectory_Btn
        '
        Me.CreateDirectory_Btn.AutoSize = False
        Me.CreateDirectory_Btn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CreateDirectory_Btn.Image = My.Resources.Resources.createfolderico
        Me.CreateDirectory_Btn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CreateDirectory_Btn.Margin = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.CreateDirectory_Btn.Name = "CreateDirectory_Btn"
        Me.CreateDirectory_Btn.Size = New System.Drawing.Size(32, 32)
        Me.CreateDirectory_Btn.Text = "Create folder"
        '
        'DeleteDirectory_Btn
        '
        Me.DeleteDirectory_Btn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DeleteDirectory_Btn.Image = My.Resources.Resources.Deletefolder
        Me.DeleteDirectory_Btn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DeleteDirectory_Btn.Name = "DeleteDirectory_Btn"
        Me.DeleteDirectory_Btn.Size = New System.Drawing.Size(36, 41)
        Me.DeleteDirectory_Btn.Text = "Deleter folder"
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
        Me.NbrFileInDirectory.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NbrFileInDirectory.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NbrFileInDirectory.Name = "NbrFileInDirectory"
        Me.NbrFileInDirectory.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NbrFileInDirectory.Size = New System.Drawing.Size(22, 41)
        Me.NbrFileInDirectory.Text = "..."
        '
        'AffichDirectoriesFTP_Lsb
        '
        Me.AffichDirectoriesFTP_Lsb.BackColor = System.Drawing.Color.SpringGreen
        Me.AffichDirectoriesFTP_Lsb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AffichDirectoriesFTP_Lsb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AffichDirectoriesFTP_Lsb.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AffichDirectoriesFTP_Lsb.FormattingEnabled = True
        Me.AffichDirectoriesFTP_Lsb.ItemHeight = 16
        Me.AffichDirectoriesFTP_Lsb.Location = New System.Drawing.Point(0, 283)
        Me.AffichDirectoriesFTP_Lsb.Name = "AffichDirectoriesFTP_Lsb"
        Me.AffichDirectoriesFTP_Lsb.Size = New System.Drawing.Size(577, 53)
        Me.AffichDirectoriesFTP_Lsb.TabIndex = 9
        '
        'CnfFTP_Lst
        '
        Me.CnfFTP_Lst.FormattingEnabled = True
        Me.CnfFTP_Lst.Location = New System.Drawing.Point(12, 342)
        Me.CnfFTP_Lst.Name = "CnfFTP_Lst"
        Me.CnfFTP_Lst.Size = New System.Drawing.Size(10, 30)
        Me.CnfFTP_Lst.TabIndex = 10
        Me.CnfFTP_Lst.Visible = False
        '
        'FTPdirectories_Frm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(577, 380)
        Me.Controls.Add(Me.CnfFTP_Lst)
        Me.Controls.Add(Me.AffichDirectoriesFTP_Lsb)
        Me.Controls.Add(Me.TTS2)
        Me.Controls.Add(Me.Config_Pnl)
        Me.Controls.Add(Me.TTS1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FTPdirectories_Frm"
        Me.TTS1.ResumeLayout(False)
        Me.TTS1.PerformLayout()
        Me.Config_Pnl.ResumeLayout(False)
        Me.Config_Pnl.PerformLayout()
        Me.TTS2.ResumeLayout(False)
        Me.TTS2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TTS1 As ToolStrip
    Friend WithEvents OpnPANOCnf_Mnu As ToolStripButton
    Friend WithEvents Config_Pnl As Panel
    Friend WithEvents FTPpwd_Txt As TextBox
    Friend WithEvents FTPusername_Txt As TextBox
    Friend WithEvents FTPurl_Txt As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents ConnectFTP_Btn As Button
    Friend WithEvents TTS2 As ToolStrip
    Friend WithEvents DeleteFileFTP_Btn As ToolStripButton
    Friend WithEvents CopyFile_Btn As ToolStripButton
    Friend WithEvents NbrFileInDirectory As ToolStripLabel
    Friend WithEvents AffichDirectoriesFTP_Lsb As ListBox
    Friend WithEvents FTPdir_Txt As TextBox
    Friend WithEvents RFRSH_Btn As ToolStripButton
    Friend WithEvents FTPurl_Lbl As ToolStripLabel
    Friend WithEvents CreateDirectory_Btn As ToolStripButton
    Friend WithEvents DeleteDirectory_Btn As ToolStripButton
    Friend WithEvents Label4 As Label
    Friend WithEvents Racine_Mnu As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents OpnSaveCNF_Mnu As ToolStripButton
    Friend WithEvents SaveFTP_Btn As Button
    Friend WithEvents CnfFTP_Lst As ListBox
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
End Class
