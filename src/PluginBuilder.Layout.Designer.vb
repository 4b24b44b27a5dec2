Partial Class PluginBuilder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PluginBuilder))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.SaveButton = New System.Windows.Forms.Button
        Me.BannerImportButton = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.ReadMeImportButton = New System.Windows.Forms.Button
        Me.ReadMeBox = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.VersionBox = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.DescriptionBox = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.NameBox = New System.Windows.Forms.TextBox
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.RememberExclPath = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.ExclusiveAddButton = New System.Windows.Forms.Button
        Me.ExclusiveSaveButton = New System.Windows.Forms.Button
        Me.ExclusiveList = New System.Windows.Forms.ListView
        Me.FileName = New System.Windows.Forms.ColumnHeader
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.RememberPath = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.RichTextBox6 = New System.Windows.Forms.RichTextBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.InstallFileUpdateButton = New System.Windows.Forms.Button
        Me.InstallFileBox = New System.Windows.Forms.TextBox
        Me.InstallPathBox = New System.Windows.Forms.TextBox
        Me.RichTextBox4 = New System.Windows.Forms.RichTextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.InstallAddButton = New System.Windows.Forms.Button
        Me.InstallSaveButton = New System.Windows.Forms.Button
        Me.InstallList = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.RememberHidePath = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.RichTextBox5 = New System.Windows.Forms.RichTextBox
        Me.HideList = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Label21 = New System.Windows.Forms.Label
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.MapsFileBox = New System.Windows.Forms.TextBox
        Me.MapsPathBox = New System.Windows.Forms.TextBox
        Me.RichTextBox7 = New System.Windows.Forms.RichTextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.MapsList = New System.Windows.Forms.ListView
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Label22 = New System.Windows.Forms.Label
        Me.RichTextBox9 = New System.Windows.Forms.RichTextBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Button11 = New System.Windows.Forms.Button
        Me.ModsFileBox = New System.Windows.Forms.TextBox
        Me.ModsPathBox = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.ModsList = New System.Windows.Forms.ListView
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.Label35 = New System.Windows.Forms.Label
        Me.PluginFolderButton = New System.Windows.Forms.CheckBox
        Me.WinZipInfoBox = New System.Windows.Forms.GroupBox
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel
        Me.RichTextBox11 = New System.Windows.Forms.RichTextBox
        Me.BuildProjectButton = New System.Windows.Forms.Button
        Me.WinZipCheckBox = New System.Windows.Forms.CheckBox
        Me.RichTextBox10 = New System.Windows.Forms.RichTextBox
        Me.ViewMODCheckBox = New System.Windows.Forms.CheckBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.OtherFolderButton = New System.Windows.Forms.Button
        Me.Label31 = New System.Windows.Forms.Label
        Me.ExportPathBox = New System.Windows.Forms.TextBox
        Me.ExportFilesCheckBox = New System.Windows.Forms.CheckBox
        Me.CreatePluginCheckBox = New System.Windows.Forms.CheckBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.RichTextBox8 = New System.Windows.Forms.RichTextBox
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.SaveProjectButton = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ExitButton = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.BuildButton = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.NewProjectButton = New System.Windows.Forms.Button
        Me.OpenProjectButton = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.ProjectLabel = New System.Windows.Forms.Label
        Me.ProjectBox = New System.Windows.Forms.TextBox
        Me.CreateButton = New System.Windows.Forms.Button
        Me.CancelProjectButton = New System.Windows.Forms.Button
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.ProjectNameLabel = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.WinZipInfoBox.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(670, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Enabled = False
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Location = New System.Drawing.Point(12, 103)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(646, 382)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.TextBox1)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.BannerImportButton)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.PictureBox2)
        Me.TabPage1.Controls.Add(Me.ReadMeImportButton)
        Me.TabPage1.Controls.Add(Me.ReadMeBox)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.VersionBox)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.DescriptionBox)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.NameBox)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(638, 356)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(571, 3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 13)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "[GENERAL]"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.ForeColor = System.Drawing.Color.DimGray
        Me.TextBox1.Location = New System.Drawing.Point(23, 262)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(124, 28)
        Me.TextBox1.TabIndex = 16
        Me.TextBox1.Text = "468x60 pixel Bitmap Graphic"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(70, 27)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "(Plugin Name)"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.SaveButton)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 298)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(115, 52)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Module"
        '
        'SaveButton
        '
        Me.SaveButton.Location = New System.Drawing.Point(6, 23)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(103, 23)
        Me.SaveButton.TabIndex = 5
        Me.SaveButton.Text = "Save Changes"
        Me.SaveButton.UseVisualStyleBackColor = True
        '
        'BannerImportButton
        '
        Me.BannerImportButton.Location = New System.Drawing.Point(82, 230)
        Me.BannerImportButton.Name = "BannerImportButton"
        Me.BannerImportButton.Size = New System.Drawing.Size(65, 23)
        Me.BannerImportButton.TabIndex = 13
        Me.BannerImportButton.Text = "Import"
        Me.BannerImportButton.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(20, 235)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Banner"
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.Location = New System.Drawing.Point(153, 230)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(468, 60)
        Me.PictureBox2.TabIndex = 11
        Me.PictureBox2.TabStop = False
        '
        'ReadMeImportButton
        '
        Me.ReadMeImportButton.Location = New System.Drawing.Point(82, 120)
        Me.ReadMeImportButton.Name = "ReadMeImportButton"
        Me.ReadMeImportButton.Size = New System.Drawing.Size(65, 23)
        Me.ReadMeImportButton.TabIndex = 10
        Me.ReadMeImportButton.Text = "Import"
        Me.ReadMeImportButton.UseVisualStyleBackColor = True
        '
        'ReadMeBox
        '
        Me.ReadMeBox.Enabled = False
        Me.ReadMeBox.Location = New System.Drawing.Point(153, 120)
        Me.ReadMeBox.Multiline = True
        Me.ReadMeBox.Name = "ReadMeBox"
        Me.ReadMeBox.Size = New System.Drawing.Size(407, 104)
        Me.ReadMeBox.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 123)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Read Me"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(221, 97)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(339, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "The minimum version required.  Enter '0' or leave blank for any version."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 97)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(119, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Game Version Required"
        '
        'VersionBox
        '
        Me.VersionBox.Location = New System.Drawing.Point(153, 94)
        Me.VersionBox.Name = "VersionBox"
        Me.VersionBox.Size = New System.Drawing.Size(35, 20)
        Me.VersionBox.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Description"
        '
        'DescriptionBox
        '
        Me.DescriptionBox.Location = New System.Drawing.Point(153, 50)
        Me.DescriptionBox.Multiline = True
        Me.DescriptionBox.Name = "DescriptionBox"
        Me.DescriptionBox.Size = New System.Drawing.Size(407, 36)
        Me.DescriptionBox.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(360, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "no spaces."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Project"
        '
        'NameBox
        '
        Me.NameBox.BackColor = System.Drawing.Color.Black
        Me.NameBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameBox.ForeColor = System.Drawing.Color.White
        Me.NameBox.Location = New System.Drawing.Point(153, 24)
        Me.NameBox.Name = "NameBox"
        Me.NameBox.ReadOnly = True
        Me.NameBox.Size = New System.Drawing.Size(179, 20)
        Me.NameBox.TabIndex = 0
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.RememberExclPath)
        Me.TabPage7.Controls.Add(Me.Label18)
        Me.TabPage7.Controls.Add(Me.RichTextBox3)
        Me.TabPage7.Controls.Add(Me.Label12)
        Me.TabPage7.Controls.Add(Me.GroupBox3)
        Me.TabPage7.Controls.Add(Me.ExclusiveList)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(638, 356)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Exclusive Files"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'RememberExclPath
        '
        Me.RememberExclPath.AutoSize = True
        Me.RememberExclPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RememberExclPath.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.RememberExclPath.Location = New System.Drawing.Point(12, 341)
        Me.RememberExclPath.Name = "RememberExclPath"
        Me.RememberExclPath.Size = New System.Drawing.Size(35, 12)
        Me.RememberExclPath.TabIndex = 29
        Me.RememberExclPath.Text = "Default"
        Me.RememberExclPath.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(170, 13)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(151, 13)
        Me.Label18.TabIndex = 20
        Me.Label18.Text = "Double-Click an Item to Delete"
        '
        'RichTextBox3
        '
        Me.RichTextBox3.BackColor = System.Drawing.SystemColors.Control
        Me.RichTextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox3.Location = New System.Drawing.Point(12, 29)
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.Size = New System.Drawing.Size(139, 102)
        Me.RichTextBox3.TabIndex = 19
        Me.RichTextBox3.Text = "Choose the Files that require protection against being over-written by another Mod" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "Every new Install File entry is included in the Exclusive Fil" & _
            "es."
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(534, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(101, 13)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "[EXCLUSIVEFILES]"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ExclusiveAddButton)
        Me.GroupBox3.Controls.Add(Me.ExclusiveSaveButton)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 286)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(145, 49)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Module"
        '
        'ExclusiveAddButton
        '
        Me.ExclusiveAddButton.Location = New System.Drawing.Point(6, 19)
        Me.ExclusiveAddButton.Name = "ExclusiveAddButton"
        Me.ExclusiveAddButton.Size = New System.Drawing.Size(64, 23)
        Me.ExclusiveAddButton.TabIndex = 1
        Me.ExclusiveAddButton.Text = "Add"
        Me.ExclusiveAddButton.UseVisualStyleBackColor = True
        '
        'ExclusiveSaveButton
        '
        Me.ExclusiveSaveButton.Location = New System.Drawing.Point(75, 19)
        Me.ExclusiveSaveButton.Name = "ExclusiveSaveButton"
        Me.ExclusiveSaveButton.Size = New System.Drawing.Size(64, 23)
        Me.ExclusiveSaveButton.TabIndex = 2
        Me.ExclusiveSaveButton.Text = "Save"
        Me.ExclusiveSaveButton.UseVisualStyleBackColor = True
        '
        'ExclusiveList
        '
        Me.ExclusiveList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.FileName})
        Me.ExclusiveList.FullRowSelect = True
        Me.ExclusiveList.GridLines = True
        Me.ExclusiveList.Location = New System.Drawing.Point(163, 29)
        Me.ExclusiveList.MultiSelect = False
        Me.ExclusiveList.Name = "ExclusiveList"
        Me.ExclusiveList.Size = New System.Drawing.Size(446, 306)
        Me.ExclusiveList.TabIndex = 0
        Me.ExclusiveList.UseCompatibleStateImageBehavior = False
        Me.ExclusiveList.View = System.Windows.Forms.View.Details
        '
        'FileName
        '
        Me.FileName.Text = "FileName"
        Me.FileName.Width = 150
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.RememberPath)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.RichTextBox6)
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Controls.Add(Me.RichTextBox4)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.InstallList)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(638, 356)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Install Files"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'RememberPath
        '
        Me.RememberPath.AutoSize = True
        Me.RememberPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RememberPath.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.RememberPath.Location = New System.Drawing.Point(12, 342)
        Me.RememberPath.Name = "RememberPath"
        Me.RememberPath.Size = New System.Drawing.Size(35, 12)
        Me.RememberPath.TabIndex = 24
        Me.RememberPath.Text = "Default"
        Me.RememberPath.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(227, 13)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(151, 13)
        Me.Label19.TabIndex = 23
        Me.Label19.Text = "Double-Click an Item to Delete"
        '
        'RichTextBox6
        '
        Me.RichTextBox6.BackColor = System.Drawing.SystemColors.Control
        Me.RichTextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox6.Location = New System.Drawing.Point(223, 317)
        Me.RichTextBox6.Name = "RichTextBox6"
        Me.RichTextBox6.Size = New System.Drawing.Size(386, 33)
        Me.RichTextBox6.TabIndex = 22
        Me.RichTextBox6.Text = "Each new Item added here will automatically be added to the Exclusive Files List," & _
            " but will not automatically be saved!"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label28)
        Me.GroupBox8.Controls.Add(Me.Label27)
        Me.GroupBox8.Controls.Add(Me.InstallFileUpdateButton)
        Me.GroupBox8.Controls.Add(Me.InstallFileBox)
        Me.GroupBox8.Controls.Add(Me.InstallPathBox)
        Me.GroupBox8.ForeColor = System.Drawing.Color.DimGray
        Me.GroupBox8.Location = New System.Drawing.Point(12, 82)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(197, 150)
        Me.GroupBox8.TabIndex = 21
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Edit Item"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(9, 99)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(108, 13)
        Me.Label28.TabIndex = 8
        Me.Label28.Text = "Change with Caution!"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(6, 55)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(29, 13)
        Me.Label27.TabIndex = 7
        Me.Label27.Text = "Path"
        '
        'InstallFileUpdateButton
        '
        Me.InstallFileUpdateButton.Enabled = False
        Me.InstallFileUpdateButton.ForeColor = System.Drawing.Color.Black
        Me.InstallFileUpdateButton.Location = New System.Drawing.Point(9, 118)
        Me.InstallFileUpdateButton.Name = "InstallFileUpdateButton"
        Me.InstallFileUpdateButton.Size = New System.Drawing.Size(75, 23)
        Me.InstallFileUpdateButton.TabIndex = 4
        Me.InstallFileUpdateButton.Text = "Update"
        Me.InstallFileUpdateButton.UseVisualStyleBackColor = True
        '
        'InstallFileBox
        '
        Me.InstallFileBox.Location = New System.Drawing.Point(9, 19)
        Me.InstallFileBox.Name = "InstallFileBox"
        Me.InstallFileBox.ReadOnly = True
        Me.InstallFileBox.Size = New System.Drawing.Size(174, 20)
        Me.InstallFileBox.TabIndex = 0
        '
        'InstallPathBox
        '
        Me.InstallPathBox.Enabled = False
        Me.InstallPathBox.Location = New System.Drawing.Point(9, 71)
        Me.InstallPathBox.Name = "InstallPathBox"
        Me.InstallPathBox.Size = New System.Drawing.Size(174, 20)
        Me.InstallPathBox.TabIndex = 1
        '
        'RichTextBox4
        '
        Me.RichTextBox4.BackColor = System.Drawing.SystemColors.Control
        Me.RichTextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox4.Location = New System.Drawing.Point(12, 29)
        Me.RichTextBox4.Name = "RichTextBox4"
        Me.RichTextBox4.Size = New System.Drawing.Size(139, 47)
        Me.RichTextBox4.TabIndex = 20
        Me.RichTextBox4.Text = "Choose the Files that will be installed by CCModSwap."
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(549, 3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(86, 13)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "[INSTALLFILES]"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.InstallAddButton)
        Me.GroupBox4.Controls.Add(Me.InstallSaveButton)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 286)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(145, 49)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Module"
        '
        'InstallAddButton
        '
        Me.InstallAddButton.Location = New System.Drawing.Point(6, 19)
        Me.InstallAddButton.Name = "InstallAddButton"
        Me.InstallAddButton.Size = New System.Drawing.Size(64, 23)
        Me.InstallAddButton.TabIndex = 1
        Me.InstallAddButton.Text = "Add"
        Me.InstallAddButton.UseVisualStyleBackColor = True
        '
        'InstallSaveButton
        '
        Me.InstallSaveButton.Location = New System.Drawing.Point(75, 19)
        Me.InstallSaveButton.Name = "InstallSaveButton"
        Me.InstallSaveButton.Size = New System.Drawing.Size(64, 23)
        Me.InstallSaveButton.TabIndex = 2
        Me.InstallSaveButton.Text = "Save"
        Me.InstallSaveButton.UseVisualStyleBackColor = True
        '
        'InstallList
        '
        Me.InstallList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.InstallList.FullRowSelect = True
        Me.InstallList.GridLines = True
        Me.InstallList.Location = New System.Drawing.Point(223, 29)
        Me.InstallList.MultiSelect = False
        Me.InstallList.Name = "InstallList"
        Me.InstallList.Size = New System.Drawing.Size(386, 275)
        Me.InstallList.TabIndex = 1
        Me.InstallList.UseCompatibleStateImageBehavior = False
        Me.InstallList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "File"
        Me.ColumnHeader1.Width = 150
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Path"
        Me.ColumnHeader2.Width = 150
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.RememberHidePath)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Controls.Add(Me.RichTextBox5)
        Me.TabPage3.Controls.Add(Me.HideList)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(638, 356)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Hide Files"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'RememberHidePath
        '
        Me.RememberHidePath.AutoSize = True
        Me.RememberHidePath.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RememberHidePath.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.RememberHidePath.Location = New System.Drawing.Point(10, 341)
        Me.RememberHidePath.Name = "RememberHidePath"
        Me.RememberHidePath.Size = New System.Drawing.Size(35, 12)
        Me.RememberHidePath.TabIndex = 28
        Me.RememberHidePath.Text = "Default"
        Me.RememberHidePath.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(170, 13)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(151, 13)
        Me.Label20.TabIndex = 23
        Me.Label20.Text = "Double-Click an Item to Delete"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(567, 3)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(68, 13)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "[HIDEFILES]"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Button5)
        Me.GroupBox5.Controls.Add(Me.Button6)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 286)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(145, 49)
        Me.GroupBox5.TabIndex = 21
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Module"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(6, 19)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(64, 23)
        Me.Button5.TabIndex = 1
        Me.Button5.Text = "Add"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(75, 19)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(64, 23)
        Me.Button6.TabIndex = 2
        Me.Button6.Text = "Save"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'RichTextBox5
        '
        Me.RichTextBox5.BackColor = System.Drawing.SystemColors.Control
        Me.RichTextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox5.Location = New System.Drawing.Point(12, 29)
        Me.RichTextBox5.Name = "RichTextBox5"
        Me.RichTextBox5.Size = New System.Drawing.Size(139, 125)
        Me.RichTextBox5.TabIndex = 20
        Me.RichTextBox5.Text = "Choose the Files that are not included with the Plugin, but need to be (temporari" & _
            "ly) removed for stability or other purposes." & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "When the Plugin is uninsta" & _
            "lled, these files will be replaced."
        '
        'HideList
        '
        Me.HideList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.HideList.FullRowSelect = True
        Me.HideList.GridLines = True
        Me.HideList.Location = New System.Drawing.Point(163, 29)
        Me.HideList.MultiSelect = False
        Me.HideList.Name = "HideList"
        Me.HideList.Size = New System.Drawing.Size(446, 306)
        Me.HideList.TabIndex = 2
        Me.HideList.UseCompatibleStateImageBehavior = False
        Me.HideList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "File"
        Me.ColumnHeader3.Width = 150
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Path"
        Me.ColumnHeader4.Width = 150
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label21)
        Me.TabPage4.Controls.Add(Me.GroupBox10)
        Me.TabPage4.Controls.Add(Me.RichTextBox7)
        Me.TabPage4.Controls.Add(Me.Label16)
        Me.TabPage4.Controls.Add(Me.GroupBox6)
        Me.TabPage4.Controls.Add(Me.MapsList)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(638, 356)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Required Maps"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(236, 13)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(151, 13)
        Me.Label21.TabIndex = 26
        Me.Label21.Text = "Double-Click an Item to Delete"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label26)
        Me.GroupBox10.Controls.Add(Me.Button1)
        Me.GroupBox10.Controls.Add(Me.MapsFileBox)
        Me.GroupBox10.Controls.Add(Me.MapsPathBox)
        Me.GroupBox10.ForeColor = System.Drawing.Color.DimGray
        Me.GroupBox10.Location = New System.Drawing.Point(12, 82)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(197, 150)
        Me.GroupBox10.TabIndex = 25
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Edit Item"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(6, 55)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(29, 13)
        Me.Label26.TabIndex = 6
        Me.Label26.Text = "URL"
        '
        'Button1
        '
        Me.Button1.Enabled = False
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(9, 118)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Update"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'MapsFileBox
        '
        Me.MapsFileBox.Location = New System.Drawing.Point(9, 19)
        Me.MapsFileBox.Name = "MapsFileBox"
        Me.MapsFileBox.ReadOnly = True
        Me.MapsFileBox.Size = New System.Drawing.Size(174, 20)
        Me.MapsFileBox.TabIndex = 0
        '
        'MapsPathBox
        '
        Me.MapsPathBox.Enabled = False
        Me.MapsPathBox.Location = New System.Drawing.Point(9, 71)
        Me.MapsPathBox.Name = "MapsPathBox"
        Me.MapsPathBox.Size = New System.Drawing.Size(174, 20)
        Me.MapsPathBox.TabIndex = 1
        '
        'RichTextBox7
        '
        Me.RichTextBox7.BackColor = System.Drawing.SystemColors.Control
        Me.RichTextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox7.Location = New System.Drawing.Point(12, 29)
        Me.RichTextBox7.Name = "RichTextBox7"
        Me.RichTextBox7.Size = New System.Drawing.Size(139, 31)
        Me.RichTextBox7.TabIndex = 24
        Me.RichTextBox7.Text = "Add a Map to the List"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(535, 3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(100, 13)
        Me.Label16.TabIndex = 23
        Me.Label16.Text = "[REQUIREDMAPS]"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Button7)
        Me.GroupBox6.Controls.Add(Me.Button8)
        Me.GroupBox6.Location = New System.Drawing.Point(12, 286)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(145, 49)
        Me.GroupBox6.TabIndex = 22
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Module"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(6, 19)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(64, 23)
        Me.Button7.TabIndex = 1
        Me.Button7.Text = "Add"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(75, 19)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(64, 23)
        Me.Button8.TabIndex = 2
        Me.Button8.Text = "Save"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'MapsList
        '
        Me.MapsList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6})
        Me.MapsList.FullRowSelect = True
        Me.MapsList.GridLines = True
        Me.MapsList.Location = New System.Drawing.Point(230, 29)
        Me.MapsList.MultiSelect = False
        Me.MapsList.Name = "MapsList"
        Me.MapsList.Size = New System.Drawing.Size(379, 306)
        Me.MapsList.TabIndex = 3
        Me.MapsList.UseCompatibleStateImageBehavior = False
        Me.MapsList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Map"
        Me.ColumnHeader5.Width = 85
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "URL (Optional)"
        Me.ColumnHeader6.Width = 268
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label22)
        Me.TabPage5.Controls.Add(Me.RichTextBox9)
        Me.TabPage5.Controls.Add(Me.GroupBox11)
        Me.TabPage5.Controls.Add(Me.Label17)
        Me.TabPage5.Controls.Add(Me.GroupBox7)
        Me.TabPage5.Controls.Add(Me.ModsList)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(638, 356)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Required Mods"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(236, 13)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(151, 13)
        Me.Label22.TabIndex = 28
        Me.Label22.Text = "Double-Click an Item to Delete"
        '
        'RichTextBox9
        '
        Me.RichTextBox9.BackColor = System.Drawing.SystemColors.Control
        Me.RichTextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox9.Location = New System.Drawing.Point(12, 29)
        Me.RichTextBox9.Name = "RichTextBox9"
        Me.RichTextBox9.Size = New System.Drawing.Size(139, 31)
        Me.RichTextBox9.TabIndex = 27
        Me.RichTextBox9.Text = "Add a Mod to the List"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label25)
        Me.GroupBox11.Controls.Add(Me.Button11)
        Me.GroupBox11.Controls.Add(Me.ModsFileBox)
        Me.GroupBox11.Controls.Add(Me.ModsPathBox)
        Me.GroupBox11.ForeColor = System.Drawing.Color.DimGray
        Me.GroupBox11.Location = New System.Drawing.Point(12, 82)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(197, 150)
        Me.GroupBox11.TabIndex = 26
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Edit Item"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 55)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(29, 13)
        Me.Label25.TabIndex = 5
        Me.Label25.Text = "URL"
        '
        'Button11
        '
        Me.Button11.Enabled = False
        Me.Button11.ForeColor = System.Drawing.Color.Black
        Me.Button11.Location = New System.Drawing.Point(9, 118)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(75, 23)
        Me.Button11.TabIndex = 4
        Me.Button11.Text = "Update"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'ModsFileBox
        '
        Me.ModsFileBox.Location = New System.Drawing.Point(9, 19)
        Me.ModsFileBox.Name = "ModsFileBox"
        Me.ModsFileBox.ReadOnly = True
        Me.ModsFileBox.Size = New System.Drawing.Size(174, 20)
        Me.ModsFileBox.TabIndex = 0
        '
        'ModsPathBox
        '
        Me.ModsPathBox.Enabled = False
        Me.ModsPathBox.Location = New System.Drawing.Point(9, 71)
        Me.ModsPathBox.Name = "ModsPathBox"
        Me.ModsPathBox.Size = New System.Drawing.Size(174, 20)
        Me.ModsPathBox.TabIndex = 1
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(533, 3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(102, 13)
        Me.Label17.TabIndex = 23
        Me.Label17.Text = "[REQUIREDMODS]"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Button9)
        Me.GroupBox7.Controls.Add(Me.Button10)
        Me.GroupBox7.Location = New System.Drawing.Point(12, 286)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(145, 49)
        Me.GroupBox7.TabIndex = 22
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Module"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(6, 19)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(64, 23)
        Me.Button9.TabIndex = 1
        Me.Button9.Text = "Add"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(75, 19)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(64, 23)
        Me.Button10.TabIndex = 2
        Me.Button10.Text = "Save"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'ModsList
        '
        Me.ModsList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8})
        Me.ModsList.FullRowSelect = True
        Me.ModsList.GridLines = True
        Me.ModsList.Location = New System.Drawing.Point(230, 29)
        Me.ModsList.MultiSelect = False
        Me.ModsList.Name = "ModsList"
        Me.ModsList.Size = New System.Drawing.Size(379, 306)
        Me.ModsList.TabIndex = 4
        Me.ModsList.UseCompatibleStateImageBehavior = False
        Me.ModsList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Mod"
        Me.ColumnHeader7.Width = 150
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "URL (Optional)"
        Me.ColumnHeader8.Width = 261
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Label35)
        Me.TabPage8.Controls.Add(Me.PluginFolderButton)
        Me.TabPage8.Controls.Add(Me.WinZipInfoBox)
        Me.TabPage8.Controls.Add(Me.BuildProjectButton)
        Me.TabPage8.Controls.Add(Me.WinZipCheckBox)
        Me.TabPage8.Controls.Add(Me.RichTextBox10)
        Me.TabPage8.Controls.Add(Me.ViewMODCheckBox)
        Me.TabPage8.Controls.Add(Me.Label32)
        Me.TabPage8.Controls.Add(Me.OtherFolderButton)
        Me.TabPage8.Controls.Add(Me.Label31)
        Me.TabPage8.Controls.Add(Me.ExportPathBox)
        Me.TabPage8.Controls.Add(Me.ExportFilesCheckBox)
        Me.TabPage8.Controls.Add(Me.CreatePluginCheckBox)
        Me.TabPage8.Controls.Add(Me.Label29)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(638, 356)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Build"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Red
        Me.Label35.Location = New System.Drawing.Point(183, 193)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(224, 12)
        Me.Label35.TabIndex = 18
        Me.Label35.Text = "Caution! Ffiles in the target Folder will be overwritten!"
        '
        'PluginFolderButton
        '
        Me.PluginFolderButton.AutoSize = True
        Me.PluginFolderButton.Enabled = False
        Me.PluginFolderButton.Location = New System.Drawing.Point(44, 145)
        Me.PluginFolderButton.Name = "PluginFolderButton"
        Me.PluginFolderButton.Size = New System.Drawing.Size(123, 17)
        Me.PluginFolderButton.TabIndex = 17
        Me.PluginFolderButton.Text = "Game Plugins Folder"
        Me.PluginFolderButton.UseVisualStyleBackColor = True
        '
        'WinZipInfoBox
        '
        Me.WinZipInfoBox.Controls.Add(Me.LinkLabel3)
        Me.WinZipInfoBox.Controls.Add(Me.RichTextBox11)
        Me.WinZipInfoBox.Location = New System.Drawing.Point(318, 254)
        Me.WinZipInfoBox.Name = "WinZipInfoBox"
        Me.WinZipInfoBox.Size = New System.Drawing.Size(302, 89)
        Me.WinZipInfoBox.TabIndex = 16
        Me.WinZipInfoBox.TabStop = False
        Me.WinZipInfoBox.Text = "WinZip Command Line Support"
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Location = New System.Drawing.Point(6, 66)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(126, 13)
        Me.LinkLabel3.TabIndex = 14
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Click here for information."
        '
        'RichTextBox11
        '
        Me.RichTextBox11.BackColor = System.Drawing.SystemColors.Control
        Me.RichTextBox11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox11.Location = New System.Drawing.Point(9, 20)
        Me.RichTextBox11.Name = "RichTextBox11"
        Me.RichTextBox11.Size = New System.Drawing.Size(286, 43)
        Me.RichTextBox11.TabIndex = 15
        Me.RichTextBox11.Text = "You do not have WinZip Command Line Support!  If you add this feature, The Plugin" & _
            " Builder can create the Plugin Package for you."
        '
        'BuildProjectButton
        '
        Me.BuildProjectButton.Enabled = False
        Me.BuildProjectButton.Location = New System.Drawing.Point(250, 320)
        Me.BuildProjectButton.Name = "BuildProjectButton"
        Me.BuildProjectButton.Size = New System.Drawing.Size(51, 23)
        Me.BuildProjectButton.TabIndex = 5
        Me.BuildProjectButton.Text = "Build"
        Me.BuildProjectButton.UseVisualStyleBackColor = True
        Me.BuildProjectButton.Visible = False
        '
        'WinZipCheckBox
        '
        Me.WinZipCheckBox.AutoCheck = False
        Me.WinZipCheckBox.AutoSize = True
        Me.WinZipCheckBox.Checked = True
        Me.WinZipCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.WinZipCheckBox.ForeColor = System.Drawing.Color.OrangeRed
        Me.WinZipCheckBox.Location = New System.Drawing.Point(12, 254)
        Me.WinZipCheckBox.Name = "WinZipCheckBox"
        Me.WinZipCheckBox.Size = New System.Drawing.Size(225, 17)
        Me.WinZipCheckBox.TabIndex = 13
        Me.WinZipCheckBox.Text = "You have WinZip Command Line Support!"
        Me.WinZipCheckBox.UseVisualStyleBackColor = True
        Me.WinZipCheckBox.Visible = False
        '
        'RichTextBox10
        '
        Me.RichTextBox10.BackColor = System.Drawing.SystemColors.Control
        Me.RichTextBox10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox10.Location = New System.Drawing.Point(12, 37)
        Me.RichTextBox10.Name = "RichTextBox10"
        Me.RichTextBox10.Size = New System.Drawing.Size(387, 33)
        Me.RichTextBox10.TabIndex = 12
        Me.RichTextBox10.Text = "This will create the MOD.INI and copy all the files to be installed to the Projec" & _
            "t Plugin Folder.  You can also select options for the build process below."
        '
        'ViewMODCheckBox
        '
        Me.ViewMODCheckBox.AutoSize = True
        Me.ViewMODCheckBox.Location = New System.Drawing.Point(12, 210)
        Me.ViewMODCheckBox.Name = "ViewMODCheckBox"
        Me.ViewMODCheckBox.Size = New System.Drawing.Size(236, 17)
        Me.ViewMODCheckBox.TabIndex = 11
        Me.ViewMODCheckBox.Text = "View MOD.INI (in default Text editor/Viewer)"
        Me.ViewMODCheckBox.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(170, 146)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(408, 13)
        Me.Label32.TabIndex = 10
        Me.Label32.Text = "- (Only the Plugin File will be copied).  Extension will be changed to .cc3 autom" & _
            "atically"
        '
        'OtherFolderButton
        '
        Me.OtherFolderButton.Enabled = False
        Me.OtherFolderButton.Location = New System.Drawing.Point(43, 170)
        Me.OtherFolderButton.Name = "OtherFolderButton"
        Me.OtherFolderButton.Size = New System.Drawing.Size(122, 20)
        Me.OtherFolderButton.TabIndex = 9
        Me.OtherFolderButton.Text = "Other Folder"
        Me.OtherFolderButton.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(180, 88)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(314, 13)
        Me.Label31.TabIndex = 7
        Me.Label31.Text = "This will compress all the files into an archive in the Project Folder" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'ExportPathBox
        '
        Me.ExportPathBox.Enabled = False
        Me.ExportPathBox.Location = New System.Drawing.Point(183, 170)
        Me.ExportPathBox.Name = "ExportPathBox"
        Me.ExportPathBox.Size = New System.Drawing.Size(437, 20)
        Me.ExportPathBox.TabIndex = 4
        '
        'ExportFilesCheckBox
        '
        Me.ExportFilesCheckBox.AutoSize = True
        Me.ExportFilesCheckBox.Location = New System.Drawing.Point(12, 122)
        Me.ExportFilesCheckBox.Name = "ExportFilesCheckBox"
        Me.ExportFilesCheckBox.Size = New System.Drawing.Size(95, 17)
        Me.ExportFilesCheckBox.TabIndex = 3
        Me.ExportFilesCheckBox.Text = "Export Files to:"
        Me.ExportFilesCheckBox.UseVisualStyleBackColor = True
        '
        'CreatePluginCheckBox
        '
        Me.CreatePluginCheckBox.AutoSize = True
        Me.CreatePluginCheckBox.Location = New System.Drawing.Point(12, 87)
        Me.CreatePluginCheckBox.Name = "CreatePluginCheckBox"
        Me.CreatePluginCheckBox.Size = New System.Drawing.Size(115, 17)
        Me.CreatePluginCheckBox.TabIndex = 2
        Me.CreatePluginCheckBox.Text = "Create Plugin (ZIP)"
        Me.CreatePluginCheckBox.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(9, 12)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(182, 13)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "Have you saved all your work?"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Label34)
        Me.TabPage6.Controls.Add(Me.Label30)
        Me.TabPage6.Controls.Add(Me.RichTextBox8)
        Me.TabPage6.Controls.Add(Me.LinkLabel2)
        Me.TabPage6.Controls.Add(Me.LinkLabel1)
        Me.TabPage6.Controls.Add(Me.RichTextBox2)
        Me.TabPage6.Controls.Add(Me.Label15)
        Me.TabPage6.Controls.Add(Me.RichTextBox1)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(638, 356)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "About"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(13, 339)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(304, 12)
        Me.Label34.TabIndex = 13
        Me.Label34.Text = "Close Combat and Atomic are registered trademarks of Atmic Games Inc"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label30.Location = New System.Drawing.Point(9, 225)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(440, 13)
        Me.Label30.TabIndex = 12
        Me.Label30.Text = "This Version should only be used to make Plugins for the Close Combat Cross of Ir" & _
            "on release"
        '
        'RichTextBox8
        '
        Me.RichTextBox8.BackColor = System.Drawing.SystemColors.Control
        Me.RichTextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox8.Location = New System.Drawing.Point(12, 54)
        Me.RichTextBox8.Name = "RichTextBox8"
        Me.RichTextBox8.Size = New System.Drawing.Size(610, 153)
        Me.RichTextBox8.TabIndex = 11
        Me.RichTextBox8.Text = resources.GetString("RichTextBox8.Text")
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(12, 284)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(179, 13)
        Me.LinkLabel2.TabIndex = 10
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "http://www.modding-community.example/forums"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(12, 271)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(170, 13)
        Me.LinkLabel1.TabIndex = 9
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "http://www.modding-community.example/team"
        '
        'RichTextBox2
        '
        Me.RichTextBox2.BackColor = System.Drawing.SystemColors.Control
        Me.RichTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox2.Location = New System.Drawing.Point(12, 251)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(563, 17)
        Me.RichTextBox2.TabIndex = 8
        Me.RichTextBox2.Text = "Community help is available from Lakeside Works Close Combat. "
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(13, 327)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(106, 12)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "(c) 2007 Lakeside Works Ltd"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(12, 15)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(610, 19)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = "This Utility will help you build and publish a CCModSwap Plugin."
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(598, 488)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(60, 12)
        Me.Label33.TabIndex = 14
        Me.Label33.Text = "Version 1.0.1"
        '
        'SaveProjectButton
        '
        Me.SaveProjectButton.Enabled = False
        Me.SaveProjectButton.Location = New System.Drawing.Point(121, 19)
        Me.SaveProjectButton.Name = "SaveProjectButton"
        Me.SaveProjectButton.Size = New System.Drawing.Size(50, 23)
        Me.SaveProjectButton.TabIndex = 16
        Me.SaveProjectButton.Text = "Save"
        Me.SaveProjectButton.UseVisualStyleBackColor = True
        Me.SaveProjectButton.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(590, 31)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(68, 69)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(583, 509)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(75, 23)
        Me.ExitButton.TabIndex = 2
        Me.ExitButton.Text = "Exit"
        Me.ExitButton.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.BuildButton)
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Controls.Add(Me.SaveProjectButton)
        Me.GroupBox2.Controls.Add(Me.NewProjectButton)
        Me.GroupBox2.Controls.Add(Me.OpenProjectButton)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 490)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(293, 48)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Project"
        '
        'BuildButton
        '
        Me.BuildButton.Enabled = False
        Me.BuildButton.Location = New System.Drawing.Point(177, 18)
        Me.BuildButton.Name = "BuildButton"
        Me.BuildButton.Size = New System.Drawing.Size(51, 23)
        Me.BuildButton.TabIndex = 18
        Me.BuildButton.Text = "Build"
        Me.BuildButton.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Enabled = False
        Me.Button4.Location = New System.Drawing.Point(234, 18)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(51, 23)
        Me.Button4.TabIndex = 17
        Me.Button4.Text = "Import"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'NewProjectButton
        '
        Me.NewProjectButton.Location = New System.Drawing.Point(6, 19)
        Me.NewProjectButton.Name = "NewProjectButton"
        Me.NewProjectButton.Size = New System.Drawing.Size(52, 23)
        Me.NewProjectButton.TabIndex = 6
        Me.NewProjectButton.Text = "New"
        Me.NewProjectButton.UseVisualStyleBackColor = True
        '
        'OpenProjectButton
        '
        Me.OpenProjectButton.Location = New System.Drawing.Point(63, 19)
        Me.OpenProjectButton.Name = "OpenProjectButton"
        Me.OpenProjectButton.Size = New System.Drawing.Size(52, 23)
        Me.OpenProjectButton.TabIndex = 5
        Me.OpenProjectButton.Text = "Open"
        Me.OpenProjectButton.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(13, 87)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 13)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Modules:"
        '
        'ProjectLabel
        '
        Me.ProjectLabel.AutoSize = True
        Me.ProjectLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProjectLabel.ForeColor = System.Drawing.Color.Crimson
        Me.ProjectLabel.Location = New System.Drawing.Point(318, 495)
        Me.ProjectLabel.Name = "ProjectLabel"
        Me.ProjectLabel.Size = New System.Drawing.Size(117, 13)
        Me.ProjectLabel.TabIndex = 6
        Me.ProjectLabel.Text = "Enter Project Name"
        Me.ProjectLabel.Visible = False
        '
        'ProjectBox
        '
        Me.ProjectBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProjectBox.Location = New System.Drawing.Point(321, 511)
        Me.ProjectBox.Name = "ProjectBox"
        Me.ProjectBox.Size = New System.Drawing.Size(114, 20)
        Me.ProjectBox.TabIndex = 7
        Me.ProjectBox.Visible = False
        '
        'CreateButton
        '
        Me.CreateButton.Location = New System.Drawing.Point(441, 511)
        Me.CreateButton.Name = "CreateButton"
        Me.CreateButton.Size = New System.Drawing.Size(60, 20)
        Me.CreateButton.TabIndex = 8
        Me.CreateButton.Text = "Create"
        Me.CreateButton.UseVisualStyleBackColor = True
        Me.CreateButton.Visible = False
        '
        'CancelProjectButton
        '
        Me.CancelProjectButton.Location = New System.Drawing.Point(511, 509)
        Me.CancelProjectButton.Name = "CancelProjectButton"
        Me.CancelProjectButton.Size = New System.Drawing.Size(66, 23)
        Me.CancelProjectButton.TabIndex = 9
        Me.CancelProjectButton.Text = "Cancel"
        Me.CancelProjectButton.UseVisualStyleBackColor = True
        Me.CancelProjectButton.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(16, 31)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 10
        Me.PictureBox3.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(69, 87)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(236, 13)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Click the Project New or Open Button... "
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.ProjectNameLabel)
        Me.GroupBox9.Location = New System.Drawing.Point(256, 28)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(320, 43)
        Me.GroupBox9.TabIndex = 12
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Current Project"
        '
        'ProjectNameLabel
        '
        Me.ProjectNameLabel.AutoSize = True
        Me.ProjectNameLabel.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProjectNameLabel.Location = New System.Drawing.Point(6, 12)
        Me.ProjectNameLabel.Name = "ProjectNameLabel"
        Me.ProjectNameLabel.Size = New System.Drawing.Size(0, 23)
        Me.ProjectNameLabel.TabIndex = 0
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(72, 28)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(109, 19)
        Me.Label23.TabIndex = 13
        Me.Label23.Text = "CCModSwap"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(72, 52)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(178, 19)
        Me.Label24.TabIndex = 14
        Me.Label24.Text = "Plugin Builder Utility"
        '
        'PluginBuilder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(670, 546)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.CancelProjectButton)
        Me.Controls.Add(Me.CreateButton)
        Me.Controls.Add(Me.ProjectBox)
        Me.Controls.Add(Me.ProjectLabel)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox9)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "PluginBuilder"
        Me.Text = "CCModSwap Plugin Builder"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.WinZipInfoBox.ResumeLayout(False)
        Me.WinZipInfoBox.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
