<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Main_Frm
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main_Frm))
        Me.operationFileSelect_Txt = New System.Windows.Forms.TextBox()
        Me.operationRepertorySelect_Txt = New System.Windows.Forms.TextBox()
        Me.NameFile_Txt = New System.Windows.Forms.TextBox()
        Me.operationRepertoryFileSelect_Txt = New System.Windows.Forms.TextBox()
        Me.ListREP_Lsb = New System.Windows.Forms.ListBox()
        Me.NameProjectOpen_Txt = New System.Windows.Forms.TextBox()
        Me.VerifNameProject_Lsb = New System.Windows.Forms.ListBox()
        Me.Value_Panel = New System.Windows.Forms.Panel()
        Me.ZipFTPonoff_Txt = New System.Windows.Forms.TextBox()
        Me.operationRepZip_Txt = New System.Windows.Forms.TextBox()
        Me.FTPdir_Txt = New System.Windows.Forms.TextBox()
        Me.FTPpwd_Txt = New System.Windows.Forms.TextBox()
        Me.FTPusername_Txt = New System.Windows.Forms.TextBox()
        Me.FTPurl_Txt = New System.Windows.Forms.TextBox()
        Me.NameFileFTP_Txt = New System.Windows.Forms.TextBox()
        Me.Menu_Mnu = New System.Windows.Forms.MenuStrip()
        Me.MenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.UpdateVerifclik_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Quitter_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenRecentProject_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewDirectories_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.FolderDirLOCAL_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.NewDirLOCAL_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.NewDirFTP_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.FenêtreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TopNotop_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Cascade_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Vertical_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Horizontale_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.Opacity_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CloseAllChild_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReplaceFenBTN_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.RepertoireSystémeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesktopBTN_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.MyDocBTN_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.MySongBTN_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.MyPictureBTN_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProgramFilesBTN_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProgramBTN_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.TempsBTN_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveBTN_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CleanBackup_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Zip_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.SprAdm_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.SprErrorFile_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.SprBckpProj_Mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Value_Panel.SuspendLayout()
        Me.Menu_Mnu.SuspendLayout()
        Me.SuspendLayout()
        '
        'operationFileSelect_Txt
        '
        Me.operationFileSelect_Txt.Location = New System.Drawing.Point(3, 75)
        Me.operationFileSelect_Txt.Name = "operationFileSelect_Txt"
        Me.operationFileSelect_Txt.Size = New System.Drawing.Size(139, 20)
        Me.operationFileSelect_Txt.TabIndex = 2
        '
        'operationRepertorySelect_Txt
        '
        Me.operationRepertorySelect_Txt.Location = New System.Drawing.Point(293, 75)
        Me.operationRepertorySelect_Txt.Name = "operationRepertorySelect_Txt"
        Me.operationRepertorySelect_Txt.Size = New System.Drawing.Size(139, 20)
        Me.operationRepertorySelect_Txt.TabIndex = 3
        '
        'NameFile_Txt
        '
        Me.NameFile_Txt.Location = New System.Drawing.Point(438, 75)
        Me.NameFile_Txt.Name = "NameFile_Txt"
        Me.NameFile_Txt.Size = New System.Drawing.Size(139, 20)
        Me.NameFile_Txt.TabIndex = 4
        '
        'operationRepertoryFileSelect_Txt
        '
        Me.operationRepertoryFileSelect_Txt.Location = New System.Drawing.Point(148, 75)
        Me.operationRepertoryFileSelect_Txt.Name = "operationRepertoryFileSelect_Txt"
        Me.operationRepertoryFileSelect_Txt.Size = New System.Drawing.Size(139, 20)
        Me.operationRepertoryFileSelect_Txt.TabIndex = 5
        '
        'ListREP_Lsb
        '
        Me.ListREP_Lsb.FormattingEnabled = True
        Me.ListREP_Lsb.Location = New System.Drawing.Point(3, 39)
        Me.ListREP_Lsb.Name = "ListREP_Lsb"
        Me.ListREP_Lsb.Size = New System.Drawing.Size(429, 30)
        Me.ListREP_Lsb.TabIndex = 7
        Me.ListREP_Lsb.UseTabStops = False
        '
        'NameProjectOpen_Txt
        '
        Me.NameProjectOpen_Txt.Location = New System.Drawing.Point(583, 75)
        Me.NameProjectOpen_Txt.Name = "NameProjectOpen_Txt"
        Me.NameProjectOpen_Txt.Size = New System.Drawing.Size(139, 20)
        Me.NameProjectOpen_Txt.TabIndex = 9
        '
        'VerifNameProject_Lsb
        '
        Me.VerifNameProject_Lsb.FormattingEnabled = True
        Me.VerifNameProject_Lsb.Location = New System.Drawing.Point(3, 3)
        Me.VerifNameProject_Lsb.Name = "VerifNameProject_Lsb"
        Me.VerifNameProject_Lsb.Size = New System.Drawing.Size(429, 30)
        Me.VerifNameProject_Lsb.TabIndex = 11
        '
        'Value_Panel
        '
        Me.Value_Panel.Controls.Add(Me.ZipFTPonoff_Txt)
        Me.Value_Panel.Controls.Add(Me.operationRepZip_Txt)
        Me.Value_Panel.Controls.Add(Me.FTPdir_Txt)
        Me.Value_Panel.Controls.Add(Me.FTPpwd_Txt)
        Me.Value_Panel.Controls.Add(Me.FTPusername_Txt)
        Me.Value_Panel.Controls.Add(Me.FTPurl_Txt)
        Me.Value_Panel.Controls.Add(Me.NameFileFTP_Txt)
        Me.Value_Panel.Controls.Add(Me.NameProjectOpen_Txt)
        Me.Value_Panel.Controls.Add(Me.VerifNameProject_Lsb)
        Me.Value_Panel.Controls.Add(Me.operationFileSelect_Txt)
        Me.Value_Panel.Controls.Add(Me.operationRepertorySelect_Txt)
        Me.Value_Panel.Controls.Add(Me.ListREP_Lsb)
        Me.Value_Panel.Controls.Add(Me.NameFile_Txt)
        Me.Value_Panel.Controls.Add(Me.operationRepertoryFileSelect_Txt)
        Me.Value_Panel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Value_Panel.Location = New System.Drawing.Point(0, 533)
        Me.Value_Panel.Name = "Value_Panel"
        Me.Value_Panel.Size = New System.Drawing.Size(891, 104)
        Me.Value_Panel.TabIndex = 13
        Me.Value_Panel.Visible = False
        '
        'ZipFTPonoff_Txt
        '
        Me.ZipFTPonoff_Txt.Location = New System.Drawing.Point(728, 29)
        Me.ZipFTPonoff_Txt.Name = "ZipFTPonoff_Txt"
        Me.ZipFTPonoff_Txt.Size = New System.Drawing.Size(139, 20)
        Me.ZipFTPonoff_Txt.TabIndex = 18
        '
        'operationRepZip_Txt
        '
        Me.operationRepZip_Txt.Location = New System.Drawing.Point(583, 29)
        Me.operationRepZip_Txt.Name = "operationRepZip_Txt"
        Me.operationRepZip_Txt.Size = New System.Drawing.Size(139, 20)
        Me.operationRepZip_Txt.TabIndex = 17
        '
        'FTPdir_Txt
        '
        Me.FTPdir_Txt.Location = New System.Drawing.Point(438, 29)
        Me.FTPdir_Txt.Name = "FTPdir_Txt"
        Me.FTPdir_Txt.Size = New System.Drawing.Size(139, 20)
        Me.FTPdir_Txt.TabIndex = 16
        '
        'FTPpwd_Txt
        '
        Me.FTPpwd_Txt.Location = New System.Drawing.Point(728, 3)
        Me.FTPpwd_Txt.Name = "FTPpwd_Txt"
        Me.FTPpwd_Txt.Size = New System.Drawing.Size(139, 20)
        Me.FTPpwd_Txt.TabIndex = 15
        '
        'FTPusername_Txt
        '
        Me.FTPusername_Txt.Location = New System.Drawing.Point(583, 3)
        Me.FTPusername_Txt.Name = "FTPusername_Txt"
        Me.FTPusername_Txt.Size = New System.Drawing.Size(139, 20)
        Me.FTPusername_Txt.TabIndex = 14
        '
        'FTPurl_Txt
        '
        Me.FTPurl_Txt.Location = New System.Drawing.Point(438, 3)
        Me.FTPurl_Txt.Name = "FTPurl_Txt"
        Me.FTPurl_Txt.Size = New System.Drawing.Size(139, 20)
        Me.FTPurl_Txt.TabIndex = 13
        '
        'NameFileFTP_Txt
        '
        Me.NameFileFTP_Txt.Location = New System.Drawing.Point(731, 75)
        Me.NameFileFTP_Txt.Name = "NameFileFTP_Txt"
        Me.NameFileFTP_Txt.Size = New System.Drawing.Size(139, 20)
        Me.NameFileFTP_Txt.TabIndex = 12
        '
        'Menu_Mnu
        '
        Me.Menu_Mnu.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Menu_Mnu.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Menu_Mnu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuToolStripMenuItem, Me.OpenRecentProject_Mnu, Me.NewDirectories_Mnu, Me.FenêtreToolStripMenuItem, Me.ReplaceFenBTN_Mnu, Me.RepertoireSystémeToolStripMenuItem, Me.Zip_Mnu, Me.SprAdm_Mnu})
        Me.Menu_Mnu.Location = New System.Drawing.Point(0, 0)
        Me.Menu_Mnu.Name = "Menu_Mnu"
        Me.Menu_Mnu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Menu_Mnu.Size = New System.Drawing.Size(891, 40)
        Me.Menu_Mnu.TabIndex = 1
        Me.Menu_Mnu.Text = "MenuStrip1"
        '
        'MenuToolStripMenuItem
        '
        Me.MenuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator4, Me.UpdateVerifclik_Mnu, Me.Quitter_Mnu})
        Me.MenuToolStripMenuItem.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuToolStripMenuItem.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.MenuToolStripMenuItem.Image = My.Resources.Resources.menuico
        Me.MenuToolStripMenuItem.Name = "MenuToolStripMenuItem"
        Me.MenuToolStripMenuItem.Size = New System.Drawing.Size(86, 36)
        Me.MenuToolStripMenuItem.Text = "&Menu"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(160, 6)
        '
        'UpdateVerifclik_Mnu
        '
        Me.UpdateVerifclik_Mnu.Name = "UpdateVerifclik_Mnu"
        Me.UpdateVerifclik_Mnu.Size = New System.Drawing.Size(163, 22)
        Me.UpdateVerifclik_Mnu.Text = "V&erify Update"
        '
        'Quitter_Mnu
        '
        Me.Quitter_Mnu.Name = "Quitter_Mnu"
        Me.Quitter_Mnu.Size = New System.Drawing.Size(163, 22)
        Me.Quitter_Mnu.Text = "&Quit"
        '
        'OpenRecentProject_Mnu
        '
        Me.OpenRecentProject_Mnu.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpenRecentProject_Mnu.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.OpenRecentProject_Mnu.Image = My.Resources.Resources.openproject
        Me.OpenRecentProject_Mnu.Name = "OpenRecentProject_Mnu"
        Me.OpenRecentProject_Mnu.Size = New System.Drawing.Size(98, 36)
        Me.OpenRecentProject_Mnu.Text = "&Project"
        Me.OpenRecentProject_Mnu.ToolTipText = "Ctrl + P"
        '
        'NewDirectories_Mnu
        '
        Me.NewDirectories_Mnu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FolderDirLOCAL_Mnu, Me.ToolStripSeparator9, Me.NewDirLOCAL_Mnu, Me.ToolStripSeparator10, Me.NewDirFTP_Mnu})
        Me.NewDirectories_Mnu.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewDirectories_Mnu.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.NewDirectories_Mnu.Image = My.Resources.Resources.windowico
        Me.NewDirectories_Mnu.Name = "NewDirectories_Mnu"
        Me.NewDirectories_Mnu.Size = New System.Drawing.Size(135, 36)
        Me.NewDirectories_Mnu.Text = "&New Window"
        Me.NewDirectories_Mnu.ToolTipText = "Ctrl + O"
        '
        'FolderDirLOCAL_Mnu
        '
        Me.FolderDirLOCAL_Mnu.Name = "FolderDirLOCAL_Mnu"
        Me.FolderDirLOCAL_Mnu.Size = New System.Drawing.Size(235, 22)
        Me.FolderDirLOCAL_Mnu.Text = "&File and Folder Directory"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(232, 6)
        '
        'NewDirLOCAL_Mnu
        '
        Me.NewDirLOCAL_Mnu.Name = "NewDirLOCAL_Mnu"
        Me.NewDirLOCAL_Mnu.Size = New System.Drawing.Size(235, 22)
        Me.NewDirLOCAL_Mnu.Text = "F&ile Directory"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(232, 6)
        '
        'NewDirFTP_Mnu
        '
        Me.NewDirFTP_Mnu.Name = "NewDirFTP_Mnu"
        Me.NewDirFTP_Mnu.Size = New System.Drawing.Size(235, 22)
        Me.NewDirFTP_Mnu.Text = "F&TP Directory"
        '
        'FenêtreToolStripMenuItem
        '
        Me.FenêtreToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TopNotop_Mnu, Me.ToolStripSeparator3, Me.Cascade_Mnu, Me.Vertical_Mnu, Me.Horizontale_Mnu, Me.ToolStripSeparator7, Me.Opacity_Mnu, Me.ToolStripSeparator1, Me.CloseAllChild_Mnu})
        Me.FenêtreToolStripMenuItem.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FenêtreToolStripMenuItem.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.FenêtreToolStripMenuItem.Image = My.Resources.Resources.icowindow
        Me.FenêtreToolStripMenuItem.Name = "FenêtreToolStripMenuItem"
        Me.FenêtreToolStripMenuItem.Size = New System.Drawing.Size(102, 36)
        Me.FenêtreToolStripMenuItem.Text = "&Window"
        '
        'TopNotop_Mnu
        '
        Me.TopNotop_Mnu.Name = "TopNotop_Mnu"
        Me.TopNotop_Mnu.Size = New System.Drawing.Size(184, 22)
        Me.TopNotop_Mnu.Text = "T&op"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(181, 6)
        '
        'Cascade_Mnu
        '
        Me.Cascade_Mnu.Name = "Cascade_Mnu"
        Me.Cascade_Mnu.Size = New System.Drawing.Size(184, 22)
        Me.Cascade_Mnu.Text = "&Cascade"
        Me.Cascade_Mnu.ToolTipText = "Ctrl + C"
        '
        'Vertical_Mnu
        '
        Me.Vertical_Mnu.Name = "Vertical_Mnu"
        Me.Vertical_Mnu.Size = New System.Drawing.Size(184, 22)
        Me.Vertical_Mnu.Text = "&Vertical"
        Me.Vertical_Mnu.ToolTipText = "Ctrl + V"
        '
        'Horizontale_Mnu
        '
        Me.Horizontale_Mnu.Name = "Horizontale_Mnu"
        Me.Horizontale_Mnu.Size = New System.Drawing.Size(184, 22)
        Me.Horizontale_Mnu.Text = "&Horizontal"
        Me.Horizontale_Mnu.ToolTipText = "Ctrl + H"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(181, 6)
        '
        'Opacity_Mnu
        '
        Me.Opacity_Mnu.Name = "Opacity_Mnu"
        Me.Opacity_Mnu.Size = New System.Drawing.Size(184, 22)
        Me.Opacity_Mnu.Text = "Opacit&y"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(181, 6)
        '
        'CloseAllChild_Mnu
        '
        Me.CloseAllChild_Mnu.Name = "CloseAllChild_Mnu"
        Me.CloseAllChild_Mnu.Size = New System.Drawing.Size(184, 22)
        Me.CloseAllChild_Mnu.Text = "Close a&ll Window"
        Me.CloseAllChild_Mnu.ToolTipText = "Ctrl + X"
        '
        'ReplaceFenBTN_Mnu
        '
        Me.ReplaceFenBTN_Mnu.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReplaceFenBTN_Mnu.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ReplaceFenBTN_Mnu.Image = My.Resources.Resources.replaceico
        Me.ReplaceFenBTN_Mnu.Name = "ReplaceFenBTN_Mnu"
        Me.ReplaceFenBTN_Mnu.Size = New System.Drawing.Size(102, 36)
        Me.ReplaceFenBTN_Mnu.Text = "&Replace"
        Me.ReplaceFenBTN_Mnu.ToolTipText = "Ctrl + F"
        '
        'RepertoireSystémeToolStripMenuItem
        '
        Me.RepertoireSystémeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DesktopBTN_Mnu, Me.MyDocBTN_Mnu, Me.MySongBTN_Mnu, Me.MyPictureBTN_Mnu, Me.ProgramFilesBTN_Mnu, Me.ProgramBTN_Mnu, Me.TempsBTN_Mnu, Me.ToolStripSeparator2, Me.SaveBTN_Mnu, Me.CleanBackup_Mnu})
        Me.RepertoireSystémeToolStripMenuItem.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepertoireSystémeToolStripMenuItem.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.RepertoireSystémeToolStripMenuItem.Image = My.Resources.Resources.sysico
        Me.RepertoireSystémeToolStripMenuItem.Name = "RepertoireSystémeToolStripMenuItem"
        Me.RepertoireSystémeToolStripMenuItem.Size = New System.Drawing.Size(164, 36)
        Me.RepertoireSystémeToolStripMenuItem.Text = "&System directory"
        '
        'DesktopBTN_Mnu
        '
        Me.DesktopBTN_Mnu.Name = "DesktopBTN_Mnu"
        Me.DesktopBTN_Mnu.Size = New System.Drawing.Size(204, 22)
        Me.DesktopBTN_Mnu.Text = "Desktop"
        '
        'MyDocBTN_Mnu
        '
        Me.MyDocBTN_Mnu.Name = "MyDocBTN_Mnu"
        Me.MyDocBTN_Mnu.Size = New System.Drawing.Size(204, 22)
        Me.MyDocBTN_Mnu.Text = "My documents"
        '
        'MySongBTN_Mnu
        '
        Me.MySongBTN_Mnu.Name = "MySongBTN_Mnu"
        Me.MySongBTN_Mnu.Size = New System.Drawing.Size(204, 22)
        Me.MySongBTN_Mnu.Text = "My music"
        '
        'MyPictureBTN_Mnu
        '
        Me.MyPictureBTN_Mnu.Name = "MyPictureBTN_Mnu"
        Me.MyPictureBTN_Mnu.Size = New System.Drawing.Size(204, 22)
        Me.MyPictureBTN_Mnu.Text = "My pictures"
        '
        'ProgramFilesBTN_Mnu
        '
        Me.ProgramFilesBTN_Mnu.Name = "ProgramFilesBTN_Mnu"
        Me.ProgramFilesBTN_Mnu.Size = New System.Drawing.Size(204, 22)
        Me.ProgramFilesBTN_Mnu.Text = "Program Files"
        '
        'ProgramBTN_Mnu
        '
        Me.ProgramBTN_Mnu.Name = "ProgramBTN_Mnu"
        Me.ProgramBTN_Mnu.Size = New System.Drawing.Size(204, 22)
        Me.ProgramBTN_Mnu.Text = "Program start"
        '
        'TempsBTN_Mnu
        '
        Me.TempsBTN_Mnu.Name = "TempsBTN_Mnu"
        Me.TempsBTN_Mnu.Size = New System.Drawing.Size(204, 22)
        Me.TempsBTN_Mnu.Text = "Temporary"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(201, 6)
        '
        'SaveBTN_Mnu
        '
        Me.SaveBTN_Mnu.Name = "SaveBTN_Mnu"
        Me.SaveBTN_Mnu.Size = New System.Drawing.Size(204, 22)
        Me.SaveBTN_Mnu.Text = "Backup"
        '
        'CleanBackup_Mnu
        '
        Me.CleanBackup_Mnu.Name = "CleanBackup_Mnu"
        Me.CleanBackup_Mnu.Size = New System.Drawing.Size(204, 22)
        Me.CleanBackup_Mnu.Text = "Clean Backup folder"
        '
        'Zip_Mnu
        '
        Me.Zip_Mnu.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Zip_Mnu.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Zip_Mnu.Image = My.Resources.Resources.compressico
        Me.Zip_Mnu.Name = "Zip_Mnu"
        Me.Zip_Mnu.Size = New System.Drawing.Size(79, 36)
        Me.Zip_Mnu.Text = "&7Zip"
        '
        'SprAdm_Mnu
        '
        Me.SprAdm_Mnu.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.SprAdm_Mnu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SprAdm_Mnu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SprErrorFile_Mnu, Me.ToolStripSeparator5, Me.SprBckpProj_Mnu})
        Me.SprAdm_Mnu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.SprAdm_Mnu.Image = My.Resources.Resources.Admin
        Me.SprAdm_Mnu.Name = "SprAdm_Mnu"
        Me.SprAdm_Mnu.Size = New System.Drawing.Size(44, 36)
        Me.SprAdm_Mnu.Text = "ToolStripMenuItem1"
        '
        'SprErrorFile_Mnu
        '
        Me.SprErrorFile_Mnu.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SprErrorFile_Mnu.Name = "SprErrorFile_Mnu"
        Me.SprErrorFile_Mnu.Size = New System.Drawing.Size(188, 22)
        Me.SprErrorFile_Mnu.Text = "File Error"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(185, 6)
        '
        'SprBckpProj_Mnu
        '
        Me.SprBckpProj_Mnu.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SprBckpProj_Mnu.Name = "SprBckpProj_Mnu"
        Me.SprBckpProj_Mnu.Size = New System.Drawing.Size(188, 22)
        Me.SprBckpProj_Mnu.Text = "Backup projet Log"
        '
        'Main_Frm
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(891, 637)
        Me.Controls.Add(Me.Value_Panel)
        Me.Controls.Add(Me.Menu_Mnu)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.Menu_Mnu
        Me.Name = "Main_Frm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DirectExplore"
        Me.Value_Panel.ResumeLayout(False)
        Me.Value_Panel.PerformLayout()
        Me.Menu_Mnu.ResumeLayout(False)
        Me.Menu_Mnu.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents operationFileSelect_Txt As TextBox
    Friend WithEvents operationRepertorySelect_Txt As TextBox
    Friend WithEvents NameFile_Txt As TextBox
    Friend WithEvents operationRepertoryFileSelect_Txt As TextBox
    Friend WithEvents ListREP_Lsb As ListBox
    Friend WithEvents NameProjectOpen_Txt As TextBox
    Friend WithEvents VerifNameProject_Lsb As ListBox
    Friend WithEvents Value_Panel As Panel
    Friend WithEvents NameFileFTP_Txt As TextBox
    Friend WithEvents FTPpwd_Txt As TextBox
    Friend WithEvents FTPusername_Txt As TextBox
    Friend WithEvents FTPurl_Txt As TextBox
    Friend WithEvents FTPdir_Txt As TextBox
    Friend WithEvents MenuToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents OpenRecentProject_Mnu As ToolStripMenuItem
    Friend WithEvents NewDirectories_Mnu As ToolStripMenuItem
    Friend WithEvents NewDirLOCAL_Mnu As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As ToolStripSeparator
    Friend WithEvents NewDirFTP_Mnu As ToolStripMenuItem
    Friend WithEvents FenêtreToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TopNotop_Mnu As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents Cascade_Mnu As ToolStripMenuItem
    Friend WithEvents Vertical_Mnu As ToolStripMenuItem
    Friend WithEvents Horizontale_Mnu As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents Opacity_Mnu As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents CloseAllChild_Mnu As ToolStripMenuItem
    Friend WithEvents ReplaceFenBTN_Mnu As ToolStripMenuItem
    Friend WithEvents RepertoireSystémeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DesktopBTN_Mnu As ToolStripMenuItem
    Friend WithEvents MyDocBTN_Mnu As ToolStripMenuItem
    Friend WithEvents MySongBTN_Mnu As ToolStripMenuItem
    Friend WithEvents MyPictureBTN_Mnu As ToolStripMenuItem
    Friend WithEvents ProgramFilesBTN_Mnu As ToolStripMenuItem
    Friend WithEvents ProgramBTN_Mnu As ToolStripMenuItem
    Friend WithEvents TempsBTN_Mnu As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents SaveBTN_Mnu As ToolStripMenuItem
    Friend WithEvents SprAdm_Mnu As ToolStripMenuItem
    Friend WithEvents SprErrorFile_Mnu As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents SprBckpProj_Mnu As ToolStripMenuItem
    Friend WithEvents Menu_Mnu As MenuStrip
    Friend WithEvents CleanBackup_Mnu As ToolStripMenuItem
    Friend WithEvents Zip_Mnu As ToolStripMenuItem
    Friend WithEvents operationRepZip_Txt As TextBox
    Friend WithEvents ZipFTPonoff_Txt As TextBox
    Friend WithEvents FolderDirLOCAL_Mnu As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As ToolStripSeparator
    Friend WithEvents UpdateVerifclik_Mnu As ToolStripMenuItem
    Friend WithEvents Quitter_Mnu As ToolStripMenuItem
End Class
