<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class main_form
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main_form))
        Me.open_file = New System.Windows.Forms.OpenFileDialog
        Me.save_file = New System.Windows.Forms.SaveFileDialog
        Me.menu_strip = New System.Windows.Forms.MenuStrip
        Me.file_menu = New System.Windows.Forms.ToolStripMenuItem
        Me.open_menu = New System.Windows.Forms.ToolStripMenuItem
        Me.save_menu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.exit_menu = New System.Windows.Forms.ToolStripMenuItem
        Me.configure_menu = New System.Windows.Forms.ToolStripMenuItem
        Me.SwitchEditor = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.expand_menu = New System.Windows.Forms.ToolStripMenuItem
        Me.font_menu = New System.Windows.Forms.ToolStripMenuItem
        Me.color_menu = New System.Windows.Forms.ToolStripMenuItem
        Me.tools_menu = New System.Windows.Forms.ToolStripMenuItem
        Me.calc_menu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.DownloadOfficialDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DownloadAndInstallCWcheatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.pec_menu = New System.Windows.Forms.ToolStripMenuItem
        Me.help_menu = New System.Windows.Forms.ToolStripMenuItem
        Me.help_file = New System.Windows.Forms.ToolStripMenuItem
        Me.about_menu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.CodeDatabaseFontToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.code_tree = New System.Windows.Forms.TreeView
        Me.tree_menu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.toclipboard_context = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.Check_All_Context = New System.Windows.Forms.ToolStripMenuItem
        Me.uncheck_all_context = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.add_game_context = New System.Windows.Forms.ToolStripMenuItem
        Me.add_codename_context = New System.Windows.Forms.ToolStripMenuItem
        Me.add_code_context = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.create_condensed_code = New System.Windows.Forms.ToolStripMenuItem
        Me.Create_Multi_Code = New System.Windows.Forms.ToolStripMenuItem
        Me.joker_context = New System.Windows.Forms.ToolStripMenuItem
        Me.seperator4_context = New System.Windows.Forms.ToolStripSeparator
        Me.delete_context = New System.Windows.Forms.ToolStripMenuItem
        Me.delete_checked_context = New System.Windows.Forms.ToolStripMenuItem
        Me.standard_images = New System.Windows.Forms.ImageList(Me.components)
        Me.sort_tree = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.code_group = New System.Windows.Forms.GroupBox
        Me.value_lbl = New System.Windows.Forms.Label
        Me.val_lbl = New System.Windows.Forms.Label
        Me.code_delete = New System.Windows.Forms.Button
        Me.code_apply = New System.Windows.Forms.Button
        Me.code_text = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.codename_group = New System.Windows.Forms.GroupBox
        Me.enabled_check = New System.Windows.Forms.CheckBox
        Me.codename_delete = New System.Windows.Forms.Button
        Me.codename_apply = New System.Windows.Forms.Button
        Me.codename_text = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.game_group = New System.Windows.Forms.GroupBox
        Me.game_delete = New System.Windows.Forms.Button
        Me.game_apply = New System.Windows.Forms.Button
        Me.sony_text = New System.Windows.Forms.TextBox
        Me.game_text = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.tooltip = New System.Windows.Forms.ToolTip(Me.components)
        Me.total_games_label1 = New System.Windows.Forms.Label
        Me.total_codenames_label1 = New System.Windows.Forms.Label
        Me.total_codes_label1 = New System.Windows.Forms.Label
        Me.stat_group = New System.Windows.Forms.GroupBox
        Me.pic_codes = New System.Windows.Forms.PictureBox
        Me.pic_games = New System.Windows.Forms.PictureBox
        Me.pic_codenames = New System.Windows.Forms.PictureBox
        Me.total_codes_label = New System.Windows.Forms.Label
        Me.total_codenames_label = New System.Windows.Forms.Label
        Me.total_games_label = New System.Windows.Forms.Label
        Me.choose_font = New System.Windows.Forms.FontDialog
        Me.pick_color = New System.Windows.Forms.ColorDialog
        Me.pops_images = New System.Windows.Forms.ImageList(Me.components)
        Me.open_pec = New System.Windows.Forms.OpenFileDialog
        Me.save_pec = New System.Windows.Forms.SaveFileDialog
        Me.menu_strip.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tree_menu.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.code_group.SuspendLayout()
        Me.codename_group.SuspendLayout()
        Me.game_group.SuspendLayout()
        Me.stat_group.SuspendLayout()
        CType(Me.pic_codes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_games, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_codenames, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'open_file
        '
        Me.open_file.FileName = "cheat.db"
        Me.open_file.Filter = "CWcheat Database File (*.db)|*.db"
        Me.open_file.Title = "Select the CWcheat database file to open"
        '
        'save_file
        '
        Me.save_file.Filter = "CWcheat Database File (*.db)|*.db"
        Me.save_file.Title = "Save the CWcheat database file"
        '
        'menu_strip
        '
        Me.menu_strip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.file_menu, Me.configure_menu, Me.tools_menu, Me.help_menu})
        Me.menu_strip.Location = New System.Drawing.Point(0, 0)
        Me.menu_strip.Name = "menu_strip"
        Me.menu_strip.Size = New System.Drawing.Size(739, 24)
        Me.menu_strip.TabIndex = 0
        '
        'file_menu
        '
        Me.file_menu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.open_menu, Me.save_menu, Me.ToolStripSeparator8, Me.exit_menu})
        Me.file_menu.Name = "file_menu"
        Me.file_menu.Size = New System.Drawing.Size(35, 20)
        Me.file_menu.Text = "File"
        '
        'open_menu
        '
        Me.open_menu.Image = My.Resources.Resources.cab
        Me.open_menu.Name = "open_menu"
        Me.open_menu.Size = New System.Drawing.Size(174, 22)
        Me.open_menu.Text = "Open Database"
        '
        'save_menu
        '
        Me.save_menu.Enabled = False
        Me.save_menu.Image = My.Resources.Resources.save_bmp
        Me.save_menu.Name = "save_menu"
        Me.save_menu.Size = New System.Drawing.Size(174, 22)
        Me.save_menu.Text = "Save Database As..."
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(171, 6)
        '
        'exit_menu
        '
        Me.exit_menu.Image = My.Resources.Resources.delete_16x
        Me.exit_menu.Name = "exit_menu"
        Me.exit_menu.Size = New System.Drawing.Size(174, 22)
        Me.exit_menu.Text = "Exit"
        '
        'configure_menu
        '
        Me.configure_menu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SwitchEditor, Me.ToolStripSeparator3, Me.expand_menu, Me.font_menu, Me.color_menu})
        Me.configure_menu.Name = "configure_menu"
        Me.configure_menu.Size = New System.Drawing.Size(66, 20)
        Me.configure_menu.Text = "Configure"
        '
        'SwitchEditor
        '
        Me.SwitchEditor.Image = My.Resources.Resources.sony_playstation
        Me.SwitchEditor.Name = "SwitchEditor"
        Me.SwitchEditor.Size = New System.Drawing.Size(239, 22)
        Me.SwitchEditor.Text = "Switch To POPs Editor"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(236, 6)
        '
        'expand_menu
        '
        Me.expand_menu.Image = My.Resources.Resources.unchecked
        Me.expand_menu.Name = "expand_menu"
        Me.expand_menu.Size = New System.Drawing.Size(239, 22)
        Me.expand_menu.Text = "Expand Item When Checked"
        '
        'font_menu
        '
        Me.font_menu.Image = My.Resources.Resources.shell32_156
        Me.font_menu.Name = "font_menu"
        Me.font_menu.Size = New System.Drawing.Size(239, 22)
        Me.font_menu.Text = "Code Database Font..."
        '
        'color_menu
        '
        Me.color_menu.Image = CType(resources.GetObject("color_menu.Image"), System.Drawing.Image)
        Me.color_menu.Name = "color_menu"
        Me.color_menu.Size = New System.Drawing.Size(239, 22)
        Me.color_menu.Text = "Enabled Code Background Color..."
        '
        'tools_menu
        '
        Me.tools_menu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.calc_menu, Me.ToolStripSeparator7, Me.DownloadOfficialDatabaseToolStripMenuItem, Me.DownloadAndInstallCWcheatToolStripMenuItem, Me.ToolStripSeparator5, Me.pec_menu})
        Me.tools_menu.Name = "tools_menu"
        Me.tools_menu.Size = New System.Drawing.Size(44, 20)
        Me.tools_menu.Text = "Tools"
        '
        'calc_menu
        '
        Me.calc_menu.Image = My.Resources.Resources.calc_SC
        Me.calc_menu.Name = "calc_menu"
        Me.calc_menu.Size = New System.Drawing.Size(221, 22)
        Me.calc_menu.Text = "Hex Calculator"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(218, 6)
        '
        'DownloadOfficialDatabaseToolStripMenuItem
        '
        Me.DownloadOfficialDatabaseToolStripMenuItem.Image = My.Resources.Resources.download
        Me.DownloadOfficialDatabaseToolStripMenuItem.Name = "DownloadOfficialDatabaseToolStripMenuItem"
        Me.DownloadOfficialDatabaseToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.DownloadOfficialDatabaseToolStripMenuItem.Text = "Download Official Database..."
        '
        'DownloadAndInstallCWcheatToolStripMenuItem
        '
        Me.DownloadAndInstallCWcheatToolStripMenuItem.Image = My.Resources.Resources.cwcheat
        Me.DownloadAndInstallCWcheatToolStripMenuItem.Name = "DownloadAndInstallCWcheatToolStripMenuItem"
        Me.DownloadAndInstallCWcheatToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.DownloadAndInstallCWcheatToolStripMenuItem.Text = "Download and Install CWcheat"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(218, 6)
        '
        'pec_menu
        '
        Me.pec_menu.Image = My.Resources.Resources.pec_MAINICON
        Me.pec_menu.Name = "pec_menu"
        Me.pec_menu.Size = New System.Drawing.Size(221, 22)
        Me.pec_menu.Text = "Convert Pec Database..."
        '
        'help_menu
        '
        Me.help_menu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.help_file, Me.about_menu})
        Me.help_menu.Name = "help_menu"
        Me.help_menu.Size = New System.Drawing.Size(40, 20)
        Me.help_menu.Text = "Help"
        '
        'help_file
        '
        Me.help_file.Image = CType(resources.GetObject("help_file.Image"), System.Drawing.Image)
        Me.help_file.Name = "help_file"
        Me.help_file.Size = New System.Drawing.Size(126, 22)
        Me.help_file.Text = "Help File..."
        '
        'about_menu
        '
        Me.about_menu.Image = My.Resources.Resources.help
        Me.about_menu.Name = "about_menu"
        Me.about_menu.Size = New System.Drawing.Size(126, 22)
        Me.about_menu.Text = "About..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(218, 6)
        '
        'CodeDatabaseFontToolStripMenuItem
        '
        Me.CodeDatabaseFontToolStripMenuItem.Name = "CodeDatabaseFontToolStripMenuItem"
        Me.CodeDatabaseFontToolStripMenuItem.Size = New System.Drawing.Size(32, 19)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.code_tree)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(422, 377)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Code Database:"
        '
        'code_tree
        '
        Me.code_tree.AllowDrop = True
        Me.code_tree.CheckBoxes = True
        Me.code_tree.ContextMenuStrip = Me.tree_menu
        Me.code_tree.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.code_tree.HideSelection = False
        Me.code_tree.HotTracking = True
        Me.code_tree.ImageIndex = 0
        Me.code_tree.ImageList = Me.standard_images
        Me.code_tree.Location = New System.Drawing.Point(6, 13)
        Me.code_tree.Name = "code_tree"
        Me.code_tree.SelectedImageIndex = 0
        Me.code_tree.Size = New System.Drawing.Size(411, 360)
        Me.code_tree.TabIndex = 0
        '
        'tree_menu
        '
        Me.tree_menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toclipboard_context, Me.ToolStripSeparator2, Me.Check_All_Context, Me.uncheck_all_context, Me.ToolStripSeparator1, Me.add_game_context, Me.add_codename_context, Me.add_code_context, Me.ToolStripSeparator6, Me.create_condensed_code, Me.Create_Multi_Code, Me.joker_context, Me.seperator4_context, Me.delete_context, Me.delete_checked_context})
        Me.tree_menu.Name = "ContextMenuStrip1"
        Me.tree_menu.Size = New System.Drawing.Size(193, 270)
        '
        'toclipboard_context
        '
        Me.toclipboard_context.Enabled = False
        Me.toclipboard_context.Image = My.Resources.Resources.shell32_243
        Me.toclipboard_context.Name = "toclipboard_context"
        Me.toclipboard_context.Size = New System.Drawing.Size(192, 22)
        Me.toclipboard_context.Text = "Copy to clipboard"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(189, 6)
        '
        'Check_All_Context
        '
        Me.Check_All_Context.Enabled = False
        Me.Check_All_Context.Image = My.Resources.Resources.checked
        Me.Check_All_Context.Name = "Check_All_Context"
        Me.Check_All_Context.Size = New System.Drawing.Size(192, 22)
        Me.Check_All_Context.Text = "Check All Items"
        '
        'uncheck_all_context
        '
        Me.uncheck_all_context.Enabled = False
        Me.uncheck_all_context.Image = My.Resources.Resources.unchecked
        Me.uncheck_all_context.Name = "uncheck_all_context"
        Me.uncheck_all_context.Size = New System.Drawing.Size(192, 22)
        Me.uncheck_all_context.Text = "Uncheck All Items"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(189, 6)
        '
        'add_game_context
        '
        Me.add_game_context.Enabled = False
        Me.add_game_context.Image = My.Resources.Resources.newfolder
        Me.add_game_context.Name = "add_game_context"
        Me.add_game_context.Size = New System.Drawing.Size(192, 22)
        Me.add_game_context.Text = "Add Game"
        '
        'add_codename_context
        '
        Me.add_codename_context.Enabled = False
        Me.add_codename_context.Image = My.Resources.Resources.UtilityText
        Me.add_codename_context.Name = "add_codename_context"
        Me.add_codename_context.Size = New System.Drawing.Size(192, 22)
        Me.add_codename_context.Text = "Add Codename"
        '
        'add_code_context
        '
        Me.add_code_context.Enabled = False
        Me.add_code_context.Image = My.Resources.Resources.Web_GlobalAppClass
        Me.add_code_context.Name = "add_code_context"
        Me.add_code_context.Size = New System.Drawing.Size(192, 22)
        Me.add_code_context.Text = "Add Code"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(189, 6)
        '
        'create_condensed_code
        '
        Me.create_condensed_code.Enabled = False
        Me.create_condensed_code.Image = My.Resources.Resources.htmled_2361
        Me.create_condensed_code.Name = "create_condensed_code"
        Me.create_condensed_code.Size = New System.Drawing.Size(192, 22)
        Me.create_condensed_code.Text = "Create Condensed Code"
        '
        'Create_Multi_Code
        '
        Me.Create_Multi_Code.Enabled = False
        Me.Create_Multi_Code.Image = My.Resources.Resources.eftproject_107
        Me.Create_Multi_Code.Name = "Create_Multi_Code"
        Me.Create_Multi_Code.Size = New System.Drawing.Size(192, 22)
        Me.Create_Multi_Code.Text = "Create Multi-Code"
        '
        'joker_context
        '
        Me.joker_context.Enabled = False
        Me.joker_context.Image = CType(resources.GetObject("joker_context.Image"), System.Drawing.Image)
        Me.joker_context.Name = "joker_context"
        Me.joker_context.Size = New System.Drawing.Size(192, 22)
        Me.joker_context.Text = "Joker Selected Code"
        '
        'seperator4_context
        '
        Me.seperator4_context.Name = "seperator4_context"
        Me.seperator4_context.Size = New System.Drawing.Size(189, 6)
        '
        'delete_context
        '
        Me.delete_context.Enabled = False
        Me.delete_context.Image = My.Resources.Resources.delete_16x
        Me.delete_context.Name = "delete_context"
        Me.delete_context.Size = New System.Drawing.Size(192, 22)
        Me.delete_context.Text = "Delete Selected Item"
        '
        'delete_checked_context
        '
        Me.delete_checked_context.Enabled = False
        Me.delete_checked_context.Image = My.Resources.Resources.explorer_108
        Me.delete_checked_context.Name = "delete_checked_context"
        Me.delete_checked_context.Size = New System.Drawing.Size(192, 22)
        Me.delete_checked_context.Text = "Delete Checked Items"
        '
        'standard_images
        '
        Me.standard_images.ImageStream = CType(resources.GetObject("standard_images.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.standard_images.TransparentColor = System.Drawing.Color.Transparent
        Me.standard_images.Images.SetKeyName(0, "cab2.ico")
        Me.standard_images.Images.SetKeyName(1, "folder.ico")
        Me.standard_images.Images.SetKeyName(2, "open_folder.ico")
        Me.standard_images.Images.SetKeyName(3, "UtilityText.ico")
        Me.standard_images.Images.SetKeyName(4, "Web_GlobalAppClass.ico")
        '
        'sort_tree
        '
        Me.sort_tree.Enabled = False
        Me.sort_tree.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.sort_tree.Location = New System.Drawing.Point(223, 33)
        Me.sort_tree.Name = "sort_tree"
        Me.sort_tree.Size = New System.Drawing.Size(75, 23)
        Me.sort_tree.TabIndex = 12
        Me.sort_tree.Text = "Sort:"
        Me.sort_tree.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.code_group)
        Me.GroupBox2.Controls.Add(Me.codename_group)
        Me.GroupBox2.Controls.Add(Me.game_group)
        Me.GroupBox2.Location = New System.Drawing.Point(429, 27)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(307, 233)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Modify Database:"
        '
        'code_group
        '
        Me.code_group.Controls.Add(Me.value_lbl)
        Me.code_group.Controls.Add(Me.val_lbl)
        Me.code_group.Controls.Add(Me.code_delete)
        Me.code_group.Controls.Add(Me.code_apply)
        Me.code_group.Controls.Add(Me.code_text)
        Me.code_group.Controls.Add(Me.Label4)
        Me.code_group.Enabled = False
        Me.code_group.Location = New System.Drawing.Point(6, 162)
        Me.code_group.Name = "code_group"
        Me.code_group.Size = New System.Drawing.Size(297, 69)
        Me.code_group.TabIndex = 2
        Me.code_group.TabStop = False
        Me.code_group.Text = "Code:"
        '
        'value_lbl
        '
        Me.value_lbl.AutoSize = True
        Me.value_lbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.value_lbl.Location = New System.Drawing.Point(71, 45)
        Me.value_lbl.Name = "value_lbl"
        Me.value_lbl.Size = New System.Drawing.Size(0, 13)
        Me.value_lbl.TabIndex = 12
        '
        'val_lbl
        '
        Me.val_lbl.AutoSize = True
        Me.val_lbl.Location = New System.Drawing.Point(39, 44)
        Me.val_lbl.Name = "val_lbl"
        Me.val_lbl.Size = New System.Drawing.Size(37, 13)
        Me.val_lbl.TabIndex = 11
        Me.val_lbl.Text = "Value:"
        '
        'code_delete
        '
        Me.code_delete.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.code_delete.Location = New System.Drawing.Point(229, 39)
        Me.code_delete.Name = "code_delete"
        Me.code_delete.Size = New System.Drawing.Size(65, 23)
        Me.code_delete.TabIndex = 11
        Me.code_delete.Text = "Delete"
        Me.code_delete.UseVisualStyleBackColor = True
        '
        'code_apply
        '
        Me.code_apply.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.code_apply.Location = New System.Drawing.Point(158, 39)
        Me.code_apply.Name = "code_apply"
        Me.code_apply.Size = New System.Drawing.Size(65, 23)
        Me.code_apply.TabIndex = 10
        Me.code_apply.Text = "Apply"
        Me.code_apply.UseVisualStyleBackColor = True
        '
        'code_text
        '
        Me.code_text.Location = New System.Drawing.Point(78, 13)
        Me.code_text.MaxLength = 21
        Me.code_text.Name = "code_text"
        Me.code_text.Size = New System.Drawing.Size(132, 20)
        Me.code_text.TabIndex = 9
        Me.tooltip.SetToolTip(Me.code_text, "Example: 0x12341234 0x12341234")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(37, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Code:"
        '
        'codename_group
        '
        Me.codename_group.Controls.Add(Me.enabled_check)
        Me.codename_group.Controls.Add(Me.codename_delete)
        Me.codename_group.Controls.Add(Me.codename_apply)
        Me.codename_group.Controls.Add(Me.codename_text)
        Me.codename_group.Controls.Add(Me.Label3)
        Me.codename_group.Enabled = False
        Me.codename_group.Location = New System.Drawing.Point(6, 81)
        Me.codename_group.Name = "codename_group"
        Me.codename_group.Size = New System.Drawing.Size(297, 75)
        Me.codename_group.TabIndex = 1
        Me.codename_group.TabStop = False
        Me.codename_group.Text = "Codename:"
        '
        'enabled_check
        '
        Me.enabled_check.AutoSize = True
        Me.enabled_check.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.enabled_check.Location = New System.Drawing.Point(79, 49)
        Me.enabled_check.Name = "enabled_check"
        Me.enabled_check.Size = New System.Drawing.Size(65, 17)
        Me.enabled_check.TabIndex = 6
        Me.enabled_check.Text = "Enabled"
        Me.enabled_check.UseVisualStyleBackColor = True
        '
        'codename_delete
        '
        Me.codename_delete.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.codename_delete.Location = New System.Drawing.Point(229, 45)
        Me.codename_delete.Name = "codename_delete"
        Me.codename_delete.Size = New System.Drawing.Size(65, 23)
        Me.codename_delete.TabIndex = 8
        Me.codename_delete.Text = "Delete"
        Me.codename_delete.UseVisualStyleBackColor = True
        '
        'codename_apply
        '
        Me.codename_apply.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.codename_apply.Location = New System.Drawing.Point(158, 45)
        Me.codename_apply.Name = "codename_apply"
        Me.codename_apply.Size = New System.Drawing.Size(65, 23)
        Me.codename_apply.TabIndex = 7
        Me.codename_apply.Text = "Apply"
        Me.codename_apply.UseVisualStyleBackColor = True
        '
        'codename_text
        '
        Me.codename_text.Location = New System.Drawing.Point(79, 19)
        Me.codename_text.MaxLength = 32
        Me.codename_text.Name = "codename_text"
        Me.codename_text.Size = New System.Drawing.Size(215, 20)
        Me.codename_text.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(6, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Code Name:"
        '
        'game_group
        '
        Me.game_group.Controls.Add(Me.game_delete)
        Me.game_group.Controls.Add(Me.game_apply)
        Me.game_group.Controls.Add(Me.sony_text)
        Me.game_group.Controls.Add(Me.game_text)
        Me.game_group.Controls.Add(Me.Label2)
        Me.game_group.Controls.Add(Me.Label1)
        Me.game_group.Enabled = False
        Me.game_group.Location = New System.Drawing.Point(6, 12)
        Me.game_group.Name = "game_group"
        Me.game_group.Size = New System.Drawing.Size(297, 69)
        Me.game_group.TabIndex = 0
        Me.game_group.TabStop = False
        Me.game_group.Text = "Game:"
        '
        'game_delete
        '
        Me.game_delete.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.game_delete.Location = New System.Drawing.Point(229, 40)
        Me.game_delete.Name = "game_delete"
        Me.game_delete.Size = New System.Drawing.Size(65, 23)
        Me.game_delete.TabIndex = 4
        Me.game_delete.Text = "Delete"
        Me.game_delete.UseVisualStyleBackColor = True
        '
        'game_apply
        '
        Me.game_apply.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.game_apply.Location = New System.Drawing.Point(158, 40)
        Me.game_apply.Name = "game_apply"
        Me.game_apply.Size = New System.Drawing.Size(65, 23)
        Me.game_apply.TabIndex = 3
        Me.game_apply.Text = "Apply"
        Me.game_apply.UseVisualStyleBackColor = True
        '
        'sony_text
        '
        Me.sony_text.Location = New System.Drawing.Point(78, 42)
        Me.sony_text.MaxLength = 10
        Me.sony_text.Name = "sony_text"
        Me.sony_text.Size = New System.Drawing.Size(74, 20)
        Me.sony_text.TabIndex = 2
        '
        'game_text
        '
        Me.game_text.Location = New System.Drawing.Point(78, 16)
        Me.game_text.MaxLength = 32
        Me.game_text.Name = "game_text"
        Me.game_text.Size = New System.Drawing.Size(216, 20)
        Me.game_text.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(10, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Sony Code:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(3, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Game Name:"
        '
        'tooltip
        '
        Me.tooltip.AutoPopDelay = 3000
        Me.tooltip.InitialDelay = 500
        Me.tooltip.IsBalloon = True
        Me.tooltip.ReshowDelay = 100
        Me.tooltip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Warning
        Me.tooltip.ToolTipTitle = "Input Error"
        '
        'total_games_label1
        '
        Me.total_games_label1.AutoSize = True
        Me.total_games_label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.total_games_label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.total_games_label1.Location = New System.Drawing.Point(45, 16)
        Me.total_games_label1.Name = "total_games_label1"
        Me.total_games_label1.Size = New System.Drawing.Size(89, 16)
        Me.total_games_label1.TabIndex = 999
        Me.total_games_label1.Text = "Total Games:"
        '
        'total_codenames_label1
        '
        Me.total_codenames_label1.AutoSize = True
        Me.total_codenames_label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.total_codenames_label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.total_codenames_label1.Location = New System.Drawing.Point(45, 36)
        Me.total_codenames_label1.Name = "total_codenames_label1"
        Me.total_codenames_label1.Size = New System.Drawing.Size(125, 16)
        Me.total_codenames_label1.TabIndex = 999
        Me.total_codenames_label1.Text = "Total Code Names:"
        '
        'total_codes_label1
        '
        Me.total_codes_label1.AutoSize = True
        Me.total_codes_label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.total_codes_label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.total_codes_label1.Location = New System.Drawing.Point(45, 56)
        Me.total_codes_label1.Name = "total_codes_label1"
        Me.total_codes_label1.Size = New System.Drawing.Size(85, 16)
        Me.total_codes_label1.TabIndex = 999
        Me.total_codes_label1.Text = "Total Codes:"
        '
        'stat_group
        '
        Me.stat_group.Controls.Add(Me.pic_codes)
        Me.stat_group.Controls.Add(Me.sort_tree)
        Me.stat_group.Controls.Add(Me.pic_games)
        Me.stat_group.Controls.Add(Me.pic_codenames)
        Me.stat_group.Controls.Add(Me.total_codes_label)
        Me.stat_group.Controls.Add(Me.total_codenames_label)
        Me.stat_group.Controls.Add(Me.total_games_label)
        Me.stat_group.Controls.Add(Me.total_games_label1)
        Me.stat_group.Controls.Add(Me.total_codes_label1)
        Me.stat_group.Controls.Add(Me.total_codenames_label1)
        Me.stat_group.Enabled = False
        Me.stat_group.Location = New System.Drawing.Point(429, 259)
        Me.stat_group.Name = "stat_group"
        Me.stat_group.Size = New System.Drawing.Size(307, 77)
        Me.stat_group.TabIndex = 6
        Me.stat_group.TabStop = False
        Me.stat_group.Text = "Database:"
        '
        'pic_codes
        '
        Me.pic_codes.Image = My.Resources.Resources.Web_GlobalAppClass
        Me.pic_codes.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pic_codes.Location = New System.Drawing.Point(29, 56)
        Me.pic_codes.Name = "pic_codes"
        Me.pic_codes.Size = New System.Drawing.Size(16, 16)
        Me.pic_codes.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_codes.TabIndex = 7
        Me.pic_codes.TabStop = False
        '
        'pic_games
        '
        Me.pic_games.Image = My.Resources.Resources.open_folder
        Me.pic_games.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pic_games.Location = New System.Drawing.Point(29, 16)
        Me.pic_games.Name = "pic_games"
        Me.pic_games.Size = New System.Drawing.Size(16, 16)
        Me.pic_games.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_games.TabIndex = 7
        Me.pic_games.TabStop = False
        '
        'pic_codenames
        '
        Me.pic_codenames.Image = My.Resources.Resources.UtilityText
        Me.pic_codenames.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pic_codenames.Location = New System.Drawing.Point(29, 36)
        Me.pic_codenames.Name = "pic_codenames"
        Me.pic_codenames.Size = New System.Drawing.Size(16, 16)
        Me.pic_codenames.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_codenames.TabIndex = 9
        Me.pic_codenames.TabStop = False
        '
        'total_codes_label
        '
        Me.total_codes_label.AutoSize = True
        Me.total_codes_label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.total_codes_label.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.total_codes_label.Location = New System.Drawing.Point(130, 56)
        Me.total_codes_label.Name = "total_codes_label"
        Me.total_codes_label.Size = New System.Drawing.Size(12, 16)
        Me.total_codes_label.TabIndex = 8
        Me.total_codes_label.Text = " "
        '
        'total_codenames_label
        '
        Me.total_codenames_label.AutoSize = True
        Me.total_codenames_label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.total_codenames_label.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.total_codenames_label.Location = New System.Drawing.Point(168, 36)
        Me.total_codenames_label.Name = "total_codenames_label"
        Me.total_codenames_label.Size = New System.Drawing.Size(12, 16)
        Me.total_codenames_label.TabIndex = 7
        Me.total_codenames_label.Text = " "
        '
        'total_games_label
        '
        Me.total_games_label.AutoSize = True
        Me.total_games_label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.total_games_label.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.total_games_label.Location = New System.Drawing.Point(131, 16)
        Me.total_games_label.Name = "total_games_label"
        Me.total_games_label.Size = New System.Drawing.Size(12, 16)
        Me.total_games_label.TabIndex = 6
        Me.total_games_label.Text = " "
        '
        'pick_color
        '
        Me.pick_color.Color = System.Drawing.Color.Gold
        Me.pick_color.FullOpen = True
        '
        'pops_images
        '
        Me.pops_images.ImageStream = CType(resources.GetObject("pops_images.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.pops_images.TransparentColor = System.Drawing.Color.Transparent
        Me.pops_images.Images.SetKeyName(0, "cab2.ico")
        Me.pops_images.Images.SetKeyName(1, "playstation.ico")
        Me.pops_images.Images.SetKeyName(2, "playstation.ico")
        Me.pops_images.Images.SetKeyName(3, "GAMESHAR.gif")
        Me.pops_images.Images.SetKeyName(4, "Web_GlobalAppClass.ico")
        '
        'open_pec
        '
        Me.open_pec.Filter = "PEC Database File (*.inf)|*.inf"
        Me.open_pec.Title = "Select the PEC database file to convert"
        '
        'save_pec
        '
        Me.save_pec.Filter = "CWcheat Database File (*.db)|*.db"
        Me.save_pec.Title = "Save the converted database"
        '
        'main_form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(739, 406)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.menu_strip)
        Me.Controls.Add(Me.stat_group)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.menu_strip
        Me.MaximizeBox = False
        Me.Name = "main_form"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fenneza's CWcheat Database Editor"
        Me.menu_strip.ResumeLayout(False)
        Me.menu_strip.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.tree_menu.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.code_group.ResumeLayout(False)
        Me.code_group.PerformLayout()
        Me.codename_group.ResumeLayout(False)
        Me.codename_group.PerformLayout()
        Me.game_group.ResumeLayout(False)
        Me.game_group.PerformLayout()
        Me.stat_group.ResumeLayout(False)
        Me.stat_group.PerformLayout()
        CType(Me.pic_codes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_games, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_codenames, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents open_file As System.Windows.Forms.OpenFileDialog
    Friend WithEvents save_file As System.Windows.Forms.SaveFileDialog
    Friend WithEvents menu_strip As System.Windows.Forms.MenuStrip
    Friend WithEvents file_menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents open_menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents exit_menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents code_tree As System.Windows.Forms.TreeView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents standard_images As System.Windows.Forms.ImageList
    Friend WithEvents code_group As System.Windows.Forms.GroupBox
    Friend WithEvents codename_group As System.Windows.Forms.GroupBox
    Friend WithEvents codename_apply As System.Windows.Forms.Button
    Friend WithEvents codename_text As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents code_apply As System.Windows.Forms.Button
    Friend WithEvents code_text As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents code_delete As System.Windows.Forms.Button
    Friend WithEvents codename_delete As System.Windows.Forms.Button
    Friend WithEvents sort_tree As System.Windows.Forms.Button
    Friend WithEvents tooltip As System.Windows.Forms.ToolTip
    Friend WithEvents help_menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents about_menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents total_games_label1 As System.Windows.Forms.Label
    Friend WithEvents total_codenames_label1 As System.Windows.Forms.Label
    Friend WithEvents total_codes_label1 As System.Windows.Forms.Label
    Friend WithEvents stat_group As System.Windows.Forms.GroupBox
    Friend WithEvents total_codenames_label As System.Windows.Forms.Label
    Friend WithEvents total_games_label As System.Windows.Forms.Label
    Friend WithEvents total_codes_label As System.Windows.Forms.Label
    Friend WithEvents configure_menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents choose_font As System.Windows.Forms.FontDialog
    Friend WithEvents save_menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CodeDatabaseFontToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents pic_codes As System.Windows.Forms.PictureBox
    Friend WithEvents pic_codenames As System.Windows.Forms.PictureBox
    Friend WithEvents pic_games As System.Windows.Forms.PictureBox
    Friend WithEvents enabled_check As System.Windows.Forms.CheckBox
    Friend WithEvents pick_color As System.Windows.Forms.ColorDialog
    Friend WithEvents tools_menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pec_menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pops_images As System.Windows.Forms.ImageList
    Friend WithEvents open_pec As System.Windows.Forms.OpenFileDialog
    Friend WithEvents save_pec As System.Windows.Forms.SaveFileDialog
    Friend WithEvents game_group As System.Windows.Forms.GroupBox
    Friend WithEvents game_delete As System.Windows.Forms.Button
    Friend WithEvents game_apply As System.Windows.Forms.Button
    Friend WithEvents sony_text As System.Windows.Forms.TextBox
    Friend WithEvents game_text As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents calc_menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SwitchEditor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents expand_menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents font_menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tree_menu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents toclipboard_context As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Check_All_Context As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents uncheck_all_context As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents add_game_context As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents add_codename_context As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents add_code_context As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Create_Multi_Code As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents seperator4_context As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents delete_context As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents delete_checked_context As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents joker_context As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadOfficialDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadAndInstallCWcheatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents color_menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents help_file As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents val_lbl As System.Windows.Forms.Label
    Friend WithEvents value_lbl As System.Windows.Forms.Label
    Friend WithEvents create_condensed_code As System.Windows.Forms.ToolStripMenuItem
End Class
