Partial Class main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        Me.Cpanel = New System.Windows.Forms.TabControl
        Me.menu_tab = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.contex_New = New System.Windows.Forms.ToolStripMenuItem
        Me.contex_Open = New System.Windows.Forms.ToolStripMenuItem
        Me.contex_Save = New System.Windows.Forms.ToolStripMenuItem
        Me.contex_SaveAs = New System.Windows.Forms.ToolStripMenuItem
        Me.contex_favourites = New System.Windows.Forms.ToolStripMenuItem
        Me.contex_rename = New System.Windows.Forms.ToolStripMenuItem
        Me.contex_close = New System.Windows.Forms.ToolStripMenuItem
        Me.TAB_images = New System.Windows.Forms.ImageList(Me.components)
        Me.quote_char = New System.Windows.Forms.TextBox
        Me.main_toolbox = New System.Windows.Forms.ToolStrip
        Me.tool_new = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator
        Me.tool_open = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator
        Me.tool_save = New System.Windows.Forms.ToolStripButton
        Me.Tool_save_as = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator
        Me.tool_undo = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator
        Me.tool_cut = New System.Windows.Forms.ToolStripButton
        Me.tool_copy = New System.Windows.Forms.ToolStripButton
        Me.tool_paste = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator
        Me.tool_help = New System.Windows.Forms.ToolStripButton
        Me.tool_info = New System.Windows.Forms.ToolStripButton
        Me.tool_display = New System.Windows.Forms.ToolStripButton
        Me.main_menu = New System.Windows.Forms.MenuStrip
        Me.Menu_File = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_File_New = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_File_Open = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_File_Reload = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.Menu_File_Recent = New System.Windows.Forms.ToolStripMenuItem
        Me.r1 = New System.Windows.Forms.ToolStripMenuItem
        Me.r2 = New System.Windows.Forms.ToolStripMenuItem
        Me.r3 = New System.Windows.Forms.ToolStripMenuItem
        Me.r4 = New System.Windows.Forms.ToolStripMenuItem
        Me.r5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.Menu_File_Clear = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.Menu_File_Save = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_File_Save_As = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.Menu_Projects = New System.Windows.Forms.ToolStripMenuItem
        Me.Project1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator42 = New System.Windows.Forms.ToolStripSeparator
        Me.Menu_File_Print = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_File_Preview = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_File_Print_Setup = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.Menu_File_Exit = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Edit_Undo = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Edit_Redo = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.Menu_Edit_Cut = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Edit_Copy = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Edit_Paste = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Edit_SelectAll = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.Menu_Edit_Find = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Edit_Replace = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tabs = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tabs_New = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tabs_Save = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator
        Me.Menu_Tabs_Rename = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator
        Me.Menu_Tabs_Show = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator41 = New System.Windows.Forms.ToolStripSeparator
        Me.Menu_Tabs_Select = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tabs_Next = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tabs_Pre = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator
        Me.s_1 = New System.Windows.Forms.ToolStripMenuItem
        Me.s_2 = New System.Windows.Forms.ToolStripMenuItem
        Me.s_3 = New System.Windows.Forms.ToolStripMenuItem
        Me.s_4 = New System.Windows.Forms.ToolStripMenuItem
        Me.s_5 = New System.Windows.Forms.ToolStripMenuItem
        Me.s_6 = New System.Windows.Forms.ToolStripMenuItem
        Me.s_7 = New System.Windows.Forms.ToolStripMenuItem
        Me.s_8 = New System.Windows.Forms.ToolStripMenuItem
        Me.s_9 = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tabs_Close = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tabs_Close_All = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Favourites = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Favourites_Organize = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Favourites_Addtofav = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator
        Me.f1 = New System.Windows.Forms.ToolStripMenuItem
        Me.f2 = New System.Windows.Forms.ToolStripMenuItem
        Me.f3 = New System.Windows.Forms.ToolStripMenuItem
        Me.f4 = New System.Windows.Forms.ToolStripMenuItem
        Me.f5 = New System.Windows.Forms.ToolStripMenuItem
        Me.f6 = New System.Windows.Forms.ToolStripMenuItem
        Me.f7 = New System.Windows.Forms.ToolStripMenuItem
        Me.f8 = New System.Windows.Forms.ToolStripMenuItem
        Me.f9 = New System.Windows.Forms.ToolStripMenuItem
        Me.f10 = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tools = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tools_Settings = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator
        Me.Menu_Tools_Editors = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tools_editors_RTF = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tools_editors_BBcode = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tools_editors_wiki = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tools_Display = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tools_Display_Normal = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tools_Display_OnlyMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tools_Display_OnlyToolbar = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tools_Display_all = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tools_Transform = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tools_Lowercase = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tools_Upercase = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tools_zoom = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tools_zoom_Normal = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator
        Me.Menu_Tools_zoom_in = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tools_zoom_out = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tools_Opacity = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tools_Opacity_Normal = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator
        Me.Menu_Tools_Opacity_increse = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tools_Opacity_decrese = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tools_GetInfo = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tools_GetInfo_char = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tools_GetInfo_lines = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tools_Custom_tools = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tools_custom_1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tools_custom_2 = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tools_custom_3 = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tools_custom_4 = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Tools_custom_5 = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Help = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Help_Help = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator
        Me.Menu_Help_Homapage = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Help_idea = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Help_bug = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator
        Me.Menu_Help_update = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Help_about = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFile = New System.Windows.Forms.OpenFileDialog
        Me.SaveFile = New System.Windows.Forms.SaveFileDialog
        Me.tool_rtf = New System.Windows.Forms.ToolStrip
        Me.rtf_bold = New System.Windows.Forms.ToolStripButton
        Me.rtf_italic = New System.Windows.Forms.ToolStripButton
        Me.rtf_underline = New System.Windows.Forms.ToolStripButton
        Me.rtf_strikeout = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator43 = New System.Windows.Forms.ToolStripSeparator
        Me.rtf_size = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.rtf_left = New System.Windows.Forms.ToolStripButton
        Me.rtf_center = New System.Windows.Forms.ToolStripButton
        Me.rtf_right = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.rtf_bullets = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.rtf_font = New System.Windows.Forms.ToolStripButton
        Me.rtf_color = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.rtf_image = New System.Windows.Forms.ToolStripButton
        Me.rtf_fontname = New System.Windows.Forms.ToolStripComboBox
        Me.tool_replace = New System.Windows.Forms.ToolStrip
        Me.tool_replace_close = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.tool_replace_original = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.tool_replace_to = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.tool_replace_new = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.tool_replace_replace = New System.Windows.Forms.ToolStripButton
        Me.tool_find = New System.Windows.Forms.ToolStrip
        Me.tool_find_close = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.tool_find_text = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.tool_find_find = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.tool_find_next = New System.Windows.Forms.ToolStripButton
        Me.tool_rename = New System.Windows.Forms.ToolStrip
        Me.tool_rename_close = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.tool_rename_name = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.tool_rename_rename = New System.Windows.Forms.ToolStripButton
        Me.tool_bb = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator
        Me.bb_b = New System.Windows.Forms.ToolStripButton
        Me.bb_i = New System.Windows.Forms.ToolStripButton
        Me.bb_u = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator
        Me.bb_lines = New System.Windows.Forms.ToolStripButton
        Me.bb_quote = New System.Windows.Forms.ToolStripButton
        Me.bb_link = New System.Windows.Forms.ToolStripButton
        Me.bb_script = New System.Windows.Forms.ToolStripButton
        Me.bb_image = New System.Windows.Forms.ToolStripButton
        Me.tool_wiki = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator
        Me.w_b = New System.Windows.Forms.ToolStripButton
        Me.w_i = New System.Windows.Forms.ToolStripButton
        Me.w_s = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton26 = New System.Windows.Forms.ToolStripButton
        Me.w_link = New System.Windows.Forms.ToolStripButton
        Me.w_image = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton29 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton30 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton31 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton32 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton33 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton34 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton35 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton36 = New System.Windows.Forms.ToolStripButton
        Me.w_media = New System.Windows.Forms.ToolStripButton
        Me.w_h2 = New System.Windows.Forms.ToolStripButton
        Me.w_h3 = New System.Windows.Forms.ToolStripButton
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PageSetupDialog2 = New System.Windows.Forms.PageSetupDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.text_menu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.text_Cut = New System.Windows.Forms.ToolStripMenuItem
        Me.text_copy = New System.Windows.Forms.ToolStripMenuItem
        Me.text_paste = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator
        Me.text_selectall = New System.Windows.Forms.ToolStripMenuItem
        Me.trayIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Tray_menu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tray_showhide = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator39 = New System.Windows.Forms.ToolStripSeparator
        Me.tray_new = New System.Windows.Forms.ToolStripMenuItem
        Me.tray_open = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator40 = New System.Windows.Forms.ToolStripSeparator
        Me.tray_exit = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_tab.SuspendLayout()
        Me.main_toolbox.SuspendLayout()
        Me.main_menu.SuspendLayout()
        Me.tool_rtf.SuspendLayout()
        Me.tool_replace.SuspendLayout()
        Me.tool_find.SuspendLayout()
        Me.tool_rename.SuspendLayout()
        Me.tool_bb.SuspendLayout()
        Me.tool_wiki.SuspendLayout()
        Me.text_menu.SuspendLayout()
        Me.Tray_menu.SuspendLayout()
        Me.SuspendLayout()
        '
        'Cpanel
        '
        Me.Cpanel.ContextMenuStrip = Me.menu_tab
        Me.Cpanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Cpanel.ImageList = Me.TAB_images
        Me.Cpanel.Location = New System.Drawing.Point(0, 49)
        Me.Cpanel.Name = "Cpanel"
        Me.Cpanel.SelectedIndex = 0
        Me.Cpanel.Size = New System.Drawing.Size(486, 225)
        Me.Cpanel.TabIndex = 0
        '
        'menu_tab
        '
        Me.menu_tab.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.contex_New, Me.contex_Open, Me.contex_Save, Me.contex_SaveAs, Me.contex_favourites, Me.contex_rename, Me.contex_close})
        Me.menu_tab.Name = "menu_tab"
        Me.menu_tab.Size = New System.Drawing.Size(202, 158)
        '
        'contex_New
        '
        Me.contex_New.Image = My.Resources.Resources.page_white
        Me.contex_New.Name = "contex_New"
        Me.contex_New.ShortcutKeyDisplayString = "Ctrl+N"
        Me.contex_New.Size = New System.Drawing.Size(201, 22)
        Me.contex_New.Text = "New"
        '
        'contex_Open
        '
        Me.contex_Open.Image = My.Resources.Resources.folder
        Me.contex_Open.Name = "contex_Open"
        Me.contex_Open.ShortcutKeyDisplayString = "Ctrl+O"
        Me.contex_Open.Size = New System.Drawing.Size(201, 22)
        Me.contex_Open.Text = "Open"
        '
        'contex_Save
        '
        Me.contex_Save.Image = My.Resources.Resources.disk
        Me.contex_Save.Name = "contex_Save"
        Me.contex_Save.ShortcutKeyDisplayString = "Ctrl+S"
        Me.contex_Save.Size = New System.Drawing.Size(201, 22)
        Me.contex_Save.Text = "Save"
        '
        'contex_SaveAs
        '
        Me.contex_SaveAs.Image = My.Resources.Resources.disk_multiple
        Me.contex_SaveAs.Name = "contex_SaveAs"
        Me.contex_SaveAs.ShortcutKeyDisplayString = "Ctrl+Shift+S"
        Me.contex_SaveAs.Size = New System.Drawing.Size(201, 22)
        Me.contex_SaveAs.Text = "Save As"
        '
        'contex_favourites
        '
        Me.contex_favourites.Image = My.Resources.Resources.star
        Me.contex_favourites.Name = "contex_favourites"
        Me.contex_favourites.ShortcutKeyDisplayString = "Ctrl+F"
        Me.contex_favourites.Size = New System.Drawing.Size(201, 22)
        Me.contex_favourites.Text = "Add to favourites"
        '
        'contex_rename
        '
        Me.contex_rename.Image = My.Resources.Resources.textfield_rename
        Me.contex_rename.Name = "contex_rename"
        Me.contex_rename.ShortcutKeyDisplayString = "Ctrl+R"
        Me.contex_rename.Size = New System.Drawing.Size(201, 22)
        Me.contex_rename.Text = "Rename"
        '
        'contex_close
        '
        Me.contex_close.Image = My.Resources.Resources.delete
        Me.contex_close.Name = "contex_close"
        Me.contex_close.ShortcutKeyDisplayString = "Ctrl+W"
        Me.contex_close.Size = New System.Drawing.Size(201, 22)
        Me.contex_close.Text = "Close"
        '
        'TAB_images
        '
        Me.TAB_images.ImageStream = CType(resources.GetObject("TAB_images.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.TAB_images.TransparentColor = System.Drawing.Color.Transparent
        Me.TAB_images.Images.SetKeyName(0, "page_white_text1.png")
        '
        'quote_char
        '
        Me.quote_char.Location = New System.Drawing.Point(418, 12)
        Me.quote_char.Name = "quote_char"
        Me.quote_char.Size = New System.Drawing.Size(17, 20)
        Me.quote_char.TabIndex = 7
        Me.quote_char.Text = """"
        Me.quote_char.Visible = False
        '
        'main_toolbox
        '
        Me.main_toolbox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.main_toolbox.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.main_toolbox.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tool_new, Me.ToolStripSeparator30, Me.tool_open, Me.ToolStripSeparator29, Me.tool_save, Me.Tool_save_as, Me.ToolStripSeparator28, Me.tool_undo, Me.ToolStripSeparator32, Me.tool_cut, Me.tool_copy, Me.tool_paste, Me.ToolStripSeparator31, Me.tool_help, Me.tool_info, Me.tool_display})
        Me.main_toolbox.Location = New System.Drawing.Point(0, 24)
        Me.main_toolbox.Name = "main_toolbox"
        Me.main_toolbox.Size = New System.Drawing.Size(486, 25)
        Me.main_toolbox.TabIndex = 4
        Me.main_toolbox.Text = "ToolStrip1"
        '
        'tool_new
        '
        Me.tool_new.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tool_new.Image = My.Resources.Resources.page_white
        Me.tool_new.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tool_new.Name = "tool_new"
        Me.tool_new.Size = New System.Drawing.Size(23, 22)
        Me.tool_new.Text = "New"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(6, 25)
        '
        'tool_open
        '
        Me.tool_open.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tool_open.Image = My.Resources.Resources.folder
        Me.tool_open.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tool_open.Name = "tool_open"
        Me.tool_open.Size = New System.Drawing.Size(23, 22)
        Me.tool_open.Text = "Open"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(6, 25)
        '
        'tool_save
        '
        Me.tool_save.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tool_save.Image = My.Resources.Resources.disk
        Me.tool_save.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tool_save.Name = "tool_save"
        Me.tool_save.Size = New System.Drawing.Size(23, 22)
        Me.tool_save.Text = "Save"
        '
        'Tool_save_as
        '
        Me.Tool_save_as.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tool_save_as.Image = My.Resources.Resources.disk_multiple
        Me.Tool_save_as.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_save_as.Name = "Tool_save_as"
        Me.Tool_save_as.Size = New System.Drawing.Size(23, 22)
        Me.Tool_save_as.Text = "Save as"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(6, 25)
        '
        'tool_undo
        '
        Me.tool_undo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tool_undo.Image = My.Resources.Resources.arrow_turn_left
        Me.tool_undo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tool_undo.Name = "tool_undo"
        Me.tool_undo.Size = New System.Drawing.Size(23, 22)
        Me.tool_undo.Text = "Undo"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(6, 25)
        '
        'tool_cut
        '
        Me.tool_cut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tool_cut.Image = My.Resources.Resources.cut
        Me.tool_cut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tool_cut.Name = "tool_cut"
        Me.tool_cut.Size = New System.Drawing.Size(23, 22)
        Me.tool_cut.Text = "Cut"
        '
        'tool_copy
        '
        Me.tool_copy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tool_copy.Image = My.Resources.Resources.page_white_copy
        Me.tool_copy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tool_copy.Name = "tool_copy"
        Me.tool_copy.Size = New System.Drawing.Size(23, 22)
        Me.tool_copy.Text = "Copy"
        '
        'tool_paste
        '
        Me.tool_paste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tool_paste.Image = My.Resources.Resources.page_white_paste
        Me.tool_paste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tool_paste.Name = "tool_paste"
        Me.tool_paste.Size = New System.Drawing.Size(23, 22)
        Me.tool_paste.Text = "Paste"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(6, 25)
        '
        'tool_help
        '
        Me.tool_help.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tool_help.Image = My.Resources.Resources.help
        Me.tool_help.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tool_help.Name = "tool_help"
        Me.tool_help.Size = New System.Drawing.Size(23, 22)
        Me.tool_help.Text = "Help"
        Me.tool_help.Visible = False
        '
        'tool_info
        '
        Me.tool_info.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tool_info.Image = My.Resources.Resources.information
        Me.tool_info.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tool_info.Name = "tool_info"
        Me.tool_info.Size = New System.Drawing.Size(23, 22)
        Me.tool_info.Text = "About"
        '
        'tool_display
        '
        Me.tool_display.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tool_display.Image = My.Resources.Resources.image
        Me.tool_display.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tool_display.Name = "tool_display"
        Me.tool_display.Size = New System.Drawing.Size(23, 22)
        Me.tool_display.Visible = False
        '
        'main_menu
        '
        Me.main_menu.BackColor = System.Drawing.Color.White
        Me.main_menu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.main_menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_File, Me.Menu_Edit, Me.Menu_Tabs, Me.Menu_Favourites, Me.Menu_Tools, Me.Menu_Help})
        Me.main_menu.Location = New System.Drawing.Point(0, 0)
        Me.main_menu.Name = "main_menu"
        Me.main_menu.Size = New System.Drawing.Size(486, 24)
        Me.main_menu.TabIndex = 5
        Me.main_menu.Text = "MenuStrip1"
        '
        'Menu_File
        '
        Me.Menu_File.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_File_New, Me.Menu_File_Open, Me.Menu_File_Reload, Me.ToolStripSeparator3, Me.Menu_File_Recent, Me.ToolStripSeparator5, Me.Menu_File_Save, Me.Menu_File_Save_As, Me.ToolStripSeparator1, Me.Menu_Projects, Me.ToolStripSeparator42, Me.Menu_File_Print, Me.Menu_File_Preview, Me.Menu_File_Print_Setup, Me.ToolStripSeparator2, Me.Menu_File_Exit})
        Me.Menu_File.Name = "Menu_File"
        Me.Menu_File.Size = New System.Drawing.Size(35, 20)
        Me.Menu_File.Text = "File"
        '
        'Menu_File_New
        '
        Me.Menu_File_New.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_File_New.Image = My.Resources.Resources.page_white
        Me.Menu_File_New.Name = "Menu_File_New"
        Me.Menu_File_New.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.Menu_File_New.Size = New System.Drawing.Size(188, 22)
        Me.Menu_File_New.Text = "New"
        '
        'Menu_File_Open
        '
        Me.Menu_File_Open.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_File_Open.Image = My.Resources.Resources.folder
        Me.Menu_File_Open.Name = "Menu_File_Open"
        Me.Menu_File_Open.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.Menu_File_Open.Size = New System.Drawing.Size(188, 22)
        Me.Menu_File_Open.Text = "Open"
        '
        'Menu_File_Reload
        '
        Me.Menu_File_Reload.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_File_Reload.Image = My.Resources.Resources.arrow_refresh
        Me.Menu_File_Reload.Name = "Menu_File_Reload"
        Me.Menu_File_Reload.Size = New System.Drawing.Size(188, 22)
        Me.Menu_File_Reload.Text = "Reload"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(185, 6)
        '
        'Menu_File_Recent
        '
        Me.Menu_File_Recent.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_File_Recent.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.r1, Me.r2, Me.r3, Me.r4, Me.r5, Me.ToolStripSeparator6, Me.Menu_File_Clear})
        Me.Menu_File_Recent.Image = My.Resources.Resources.arrow_right
        Me.Menu_File_Recent.Name = "Menu_File_Recent"
        Me.Menu_File_Recent.Size = New System.Drawing.Size(188, 22)
        Me.Menu_File_Recent.Text = "Recent"
        '
        'r1
        '
        Me.r1.Image = My.Resources.Resources.page_white_text
        Me.r1.Name = "r1"
        Me.r1.Size = New System.Drawing.Size(144, 22)
        Me.r1.Text = "1"
        '
        'r2
        '
        Me.r2.Image = My.Resources.Resources.page_white_text
        Me.r2.Name = "r2"
        Me.r2.Size = New System.Drawing.Size(144, 22)
        Me.r2.Text = "2"
        '
        'r3
        '
        Me.r3.Image = My.Resources.Resources.page_white_text
        Me.r3.Name = "r3"
        Me.r3.Size = New System.Drawing.Size(144, 22)
        Me.r3.Text = "3"
        '
        'r4
        '
        Me.r4.Image = My.Resources.Resources.page_white_text
        Me.r4.Name = "r4"
        Me.r4.Size = New System.Drawing.Size(144, 22)
        Me.r4.Text = "4"
        '
        'r5
        '
        Me.r5.Image = My.Resources.Resources.page_white_text
        Me.r5.Name = "r5"
        Me.r5.Size = New System.Drawing.Size(144, 22)
        Me.r5.Text = "5"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(141, 6)
        '
        'Menu_File_Clear
        '
        Me.Menu_File_Clear.Image = My.Resources.Resources.cross
        Me.Menu_File_Clear.Name = "Menu_File_Clear"
        Me.Menu_File_Clear.Size = New System.Drawing.Size(144, 22)
        Me.Menu_File_Clear.Text = "Clear Recent"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(185, 6)
        '
        'Menu_File_Save
        '
        Me.Menu_File_Save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_File_Save.Image = My.Resources.Resources.disk
        Me.Menu_File_Save.Name = "Menu_File_Save"
        Me.Menu_File_Save.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.Menu_File_Save.Size = New System.Drawing.Size(188, 22)
        Me.Menu_File_Save.Text = "Save"
        '
        'Menu_File_Save_As
        '
        Me.Menu_File_Save_As.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_File_Save_As.Image = My.Resources.Resources.disk_multiple
        Me.Menu_File_Save_As.Name = "Menu_File_Save_As"
        Me.Menu_File_Save_As.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.Menu_File_Save_As.Size = New System.Drawing.Size(188, 22)
        Me.Menu_File_Save_As.Text = "Save As"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(185, 6)
        '
        'Menu_Projects
        '
        Me.Menu_Projects.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Project1ToolStripMenuItem})
        Me.Menu_Projects.Image = My.Resources.Resources.book
        Me.Menu_Projects.Name = "Menu_Projects"
        Me.Menu_Projects.Size = New System.Drawing.Size(188, 22)
        Me.Menu_Projects.Text = "Projects"
        Me.Menu_Projects.Visible = False
        '
        'Project1ToolStripMenuItem
        '
        Me.Project1ToolStripMenuItem.Image = My.Resources.Resources.book
        Me.Project1ToolStripMenuItem.Name = "Project1ToolStripMenuItem"
        Me.Project1ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.Project1ToolStripMenuItem.Text = "Project 1"
        '
        'ToolStripSeparator42
        '
        Me.ToolStripSeparator42.Name = "ToolStripSeparator42"
        Me.ToolStripSeparator42.Size = New System.Drawing.Size(185, 6)
        '
        'Menu_File_Print
        '
        Me.Menu_File_Print.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_File_Print.Image = My.Resources.Resources.printer
        Me.Menu_File_Print.Name = "Menu_File_Print"
        Me.Menu_File_Print.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.Menu_File_Print.Size = New System.Drawing.Size(188, 22)
        Me.Menu_File_Print.Text = "Print"
        '
        'Menu_File_Preview
        '
        Me.Menu_File_Preview.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_File_Preview.Image = My.Resources.Resources.printer_empty
        Me.Menu_File_Preview.Name = "Menu_File_Preview"
        Me.Menu_File_Preview.Size = New System.Drawing.Size(188, 22)
        Me.Menu_File_Preview.Text = "Print Preview"
        '
        'Menu_File_Print_Setup
        '
        Me.Menu_File_Print_Setup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_File_Print_Setup.Image = My.Resources.Resources.cog
        Me.Menu_File_Print_Setup.Name = "Menu_File_Print_Setup"
        Me.Menu_File_Print_Setup.Size = New System.Drawing.Size(188, 22)
        Me.Menu_File_Print_Setup.Text = "Print Setup"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(185, 6)
        '
        'Menu_File_Exit
        '
        Me.Menu_File_Exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_File_Exit.Image = My.Resources.Resources.cross
        Me.Menu_File_Exit.Name = "Menu_File_Exit"
        Me.Menu_File_Exit.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.Menu_File_Exit.Size = New System.Drawing.Size(188, 22)
        Me.Menu_File_Exit.Text = "Exit"
        '
        'Menu_Edit
        '
        Me.Menu_Edit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Edit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Edit_Undo, Me.Menu_Edit_Redo, Me.ToolStripSeparator4, Me.Menu_Edit_Cut, Me.Menu_Edit_Copy, Me.Menu_Edit_Paste, Me.Menu_Edit_SelectAll, Me.ToolStripSeparator7, Me.Menu_Edit_Find, Me.Menu_Edit_Replace})
        Me.Menu_Edit.Name = "Menu_Edit"
        Me.Menu_Edit.Size = New System.Drawing.Size(36, 20)
        Me.Menu_Edit.Text = "Edit"
        '
        'Menu_Edit_Undo
        '
        Me.Menu_Edit_Undo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Edit_Undo.Image = My.Resources.Resources.arrow_turn_left
        Me.Menu_Edit_Undo.Name = "Menu_Edit_Undo"
        Me.Menu_Edit_Undo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.Menu_Edit_Undo.Size = New System.Drawing.Size(201, 22)
        Me.Menu_Edit_Undo.Text = "Undo"
        '
        'Menu_Edit_Redo
        '
        Me.Menu_Edit_Redo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Edit_Redo.Image = My.Resources.Resources.arrow_turn_right
        Me.Menu_Edit_Redo.Name = "Menu_Edit_Redo"
        Me.Menu_Edit_Redo.Size = New System.Drawing.Size(201, 22)
        Me.Menu_Edit_Redo.Text = "Redo"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(198, 6)
        '
        'Menu_Edit_Cut
        '
        Me.Menu_Edit_Cut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Edit_Cut.Image = My.Resources.Resources.cut
        Me.Menu_Edit_Cut.Name = "Menu_Edit_Cut"
        Me.Menu_Edit_Cut.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.Menu_Edit_Cut.Size = New System.Drawing.Size(201, 22)
        Me.Menu_Edit_Cut.Text = "Cut"
        '
        'Menu_Edit_Copy
        '
        Me.Menu_Edit_Copy.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Edit_Copy.Image = My.Resources.Resources.page_white_copy
        Me.Menu_Edit_Copy.Name = "Menu_Edit_Copy"
        Me.Menu_Edit_Copy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.Menu_Edit_Copy.Size = New System.Drawing.Size(201, 22)
        Me.Menu_Edit_Copy.Text = "Copy"
        '
        'Menu_Edit_Paste
        '
        Me.Menu_Edit_Paste.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Edit_Paste.Image = My.Resources.Resources.page_white_paste
        Me.Menu_Edit_Paste.Name = "Menu_Edit_Paste"
        Me.Menu_Edit_Paste.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.Menu_Edit_Paste.Size = New System.Drawing.Size(201, 22)
        Me.Menu_Edit_Paste.Text = "Paste"
        '
        'Menu_Edit_SelectAll
        '
        Me.Menu_Edit_SelectAll.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Edit_SelectAll.Name = "Menu_Edit_SelectAll"
        Me.Menu_Edit_SelectAll.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.Menu_Edit_SelectAll.Size = New System.Drawing.Size(201, 22)
        Me.Menu_Edit_SelectAll.Text = "Select All"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(198, 6)
        '
        'Menu_Edit_Find
        '
        Me.Menu_Edit_Find.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Edit_Find.Image = My.Resources.Resources.find
        Me.Menu_Edit_Find.Name = "Menu_Edit_Find"
        Me.Menu_Edit_Find.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.Menu_Edit_Find.Size = New System.Drawing.Size(201, 22)
        Me.Menu_Edit_Find.Text = "Find"
        '
        'Menu_Edit_Replace
        '
        Me.Menu_Edit_Replace.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Edit_Replace.Image = My.Resources.Resources.text_replace
        Me.Menu_Edit_Replace.Name = "Menu_Edit_Replace"
        Me.Menu_Edit_Replace.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.Menu_Edit_Replace.Size = New System.Drawing.Size(201, 22)
        Me.Menu_Edit_Replace.Text = "Find and Replace"
        '
        'Menu_Tabs
        '
        Me.Menu_Tabs.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Tabs.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Tabs_New, Me.Menu_Tabs_Save, Me.ToolStripSeparator27, Me.Menu_Tabs_Rename, Me.ToolStripSeparator25, Me.Menu_Tabs_Show, Me.ToolStripSeparator41, Me.Menu_Tabs_Select, Me.Menu_Tabs_Close, Me.Menu_Tabs_Close_All})
        Me.Menu_Tabs.Name = "Menu_Tabs"
        Me.Menu_Tabs.Size = New System.Drawing.Size(43, 20)
        Me.Menu_Tabs.Text = "Tabs"
        '
        'Menu_Tabs_New
        '
        Me.Menu_Tabs_New.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Tabs_New.Image = My.Resources.Resources.page_white
        Me.Menu_Tabs_New.Name = "Menu_Tabs_New"
        Me.Menu_Tabs_New.ShortcutKeyDisplayString = ""
        Me.Menu_Tabs_New.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.Menu_Tabs_New.Size = New System.Drawing.Size(157, 22)
        Me.Menu_Tabs_New.Text = "New"
        '
        'Menu_Tabs_Save
        '
        Me.Menu_Tabs_Save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Tabs_Save.Image = My.Resources.Resources.disk
        Me.Menu_Tabs_Save.Name = "Menu_Tabs_Save"
        Me.Menu_Tabs_Save.ShortcutKeyDisplayString = "Ctrl+S"
        Me.Menu_Tabs_Save.Size = New System.Drawing.Size(157, 22)
        Me.Menu_Tabs_Save.Text = "Save"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(154, 6)
        '
        'Menu_Tabs_Rename
        '
        Me.Menu_Tabs_Rename.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Tabs_Rename.Image = My.Resources.Resources.textfield_rename
        Me.Menu_Tabs_Rename.Name = "Menu_Tabs_Rename"
        Me.Menu_Tabs_Rename.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.Menu_Tabs_Rename.Size = New System.Drawing.Size(157, 22)
        Me.Menu_Tabs_Rename.Text = "Rename"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(154, 6)
        '
        'Menu_Tabs_Show
        '
        Me.Menu_Tabs_Show.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Tabs_Show.Image = My.Resources.Resources.text_list_numbers
        Me.Menu_Tabs_Show.Name = "Menu_Tabs_Show"
        Me.Menu_Tabs_Show.Size = New System.Drawing.Size(157, 22)
        Me.Menu_Tabs_Show.Text = "Show Ruler"
        '
        'ToolStripSeparator41
        '
        Me.ToolStripSeparator41.Name = "ToolStripSeparator41"
        Me.ToolStripSeparator41.Size = New System.Drawing.Size(154, 6)
        '
        'Menu_Tabs_Select
        '
        Me.Menu_Tabs_Select.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Tabs_Select.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Tabs_Next, Me.Menu_Tabs_Pre, Me.ToolStripSeparator38, Me.s_1, Me.s_2, Me.s_3, Me.s_4, Me.s_5, Me.s_6, Me.s_7, Me.s_8, Me.s_9})
        Me.Menu_Tabs_Select.Name = "Menu_Tabs_Select"
        Me.Menu_Tabs_Select.Size = New System.Drawing.Size(157, 22)
        Me.Menu_Tabs_Select.Text = "Select"
        '
        'Menu_Tabs_Next
        '
        Me.Menu_Tabs_Next.Image = My.Resources.Resources.arrow_right
        Me.Menu_Tabs_Next.Name = "Menu_Tabs_Next"
        Me.Menu_Tabs_Next.ShortcutKeyDisplayString = ""
        Me.Menu_Tabs_Next.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Tab), System.Windows.Forms.Keys)
        Me.Menu_Tabs_Next.Size = New System.Drawing.Size(203, 22)
        Me.Menu_Tabs_Next.Text = "Next"
        '
        'Menu_Tabs_Pre
        '
        Me.Menu_Tabs_Pre.Image = My.Resources.Resources.arrow_turn_left
        Me.Menu_Tabs_Pre.Name = "Menu_Tabs_Pre"
        Me.Menu_Tabs_Pre.ShortcutKeyDisplayString = ""
        Me.Menu_Tabs_Pre.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.OemMinus), System.Windows.Forms.Keys)
        Me.Menu_Tabs_Pre.Size = New System.Drawing.Size(203, 22)
        Me.Menu_Tabs_Pre.Text = "Previous"
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(200, 6)
        '
        's_1
        '
        Me.s_1.Name = "s_1"
        Me.s_1.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D1), System.Windows.Forms.Keys)
        Me.s_1.Size = New System.Drawing.Size(203, 22)
        Me.s_1.Text = "Tab 1"
        '
        's_2
        '
        Me.s_2.Name = "s_2"
        Me.s_2.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D2), System.Windows.Forms.Keys)
        Me.s_2.Size = New System.Drawing.Size(203, 22)
        Me.s_2.Text = "Tab 2"
        '
        's_3
        '
        Me.s_3.Name = "s_3"
        Me.s_3.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D3), System.Windows.Forms.Keys)
        Me.s_3.Size = New System.Drawing.Size(203, 22)
        Me.s_3.Text = "Tab 3"
        '
        's_4
        '
        Me.s_4.Name = "s_4"
        Me.s_4.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D4), System.Windows.Forms.Keys)
        Me.s_4.Size = New System.Drawing.Size(203, 22)
        Me.s_4.Text = "Tab 4"
        '
        's_5
        '
        Me.s_5.Name = "s_5"
        Me.s_5.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D5), System.Windows.Forms.Keys)
        Me.s_5.Size = New System.Drawing.Size(203, 22)
        Me.s_5.Text = "Tab 5"
        '
        's_6
        '
        Me.s_6.Name = "s_6"
        Me.s_6.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D6), System.Windows.Forms.Keys)
        Me.s_6.Size = New System.Drawing.Size(203, 22)
        Me.s_6.Text = "Tab 6"
        '
        's_7
        '
        Me.s_7.Name = "s_7"
        Me.s_7.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D7), System.Windows.Forms.Keys)
        Me.s_7.Size = New System.Drawing.Size(203, 22)
        Me.s_7.Text = "Tab 7"
        '
        's_8
        '
        Me.s_8.Name = "s_8"
        Me.s_8.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D8), System.Windows.Forms.Keys)
        Me.s_8.Size = New System.Drawing.Size(203, 22)
        Me.s_8.Text = "Tab 8"
        '
        's_9
        '
        Me.s_9.Name = "s_9"
        Me.s_9.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D9), System.Windows.Forms.Keys)
        Me.s_9.Size = New System.Drawing.Size(203, 22)
        Me.s_9.Text = "Tab 9"
        '
        'Menu_Tabs_Close
        '
        Me.Menu_Tabs_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Tabs_Close.Image = My.Resources.Resources.delete
        Me.Menu_Tabs_Close.Name = "Menu_Tabs_Close"
        Me.Menu_Tabs_Close.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.Menu_Tabs_Close.Size = New System.Drawing.Size(157, 22)
        Me.Menu_Tabs_Close.Text = "Close"
        '
        'Menu_Tabs_Close_All
        '
        Me.Menu_Tabs_Close_All.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Tabs_Close_All.Name = "Menu_Tabs_Close_All"
        Me.Menu_Tabs_Close_All.Size = New System.Drawing.Size(157, 22)
        Me.Menu_Tabs_Close_All.Text = "Close All"
        '
        'Menu_Favourites
        '
        Me.Menu_Favourites.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Favourites.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Favourites_Organize, Me.Menu_Favourites_Addtofav, Me.ToolStripSeparator24, Me.f1, Me.f2, Me.f3, Me.f4, Me.f5, Me.f6, Me.f7, Me.f8, Me.f9, Me.f10})
        Me.Menu_Favourites.Name = "Menu_Favourites"
        Me.Menu_Favourites.Size = New System.Drawing.Size(70, 20)
        Me.Menu_Favourites.Text = "Favourites"
        '
        'Menu_Favourites_Organize
        '
        Me.Menu_Favourites_Organize.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Favourites_Organize.Image = My.Resources.Resources.cog
        Me.Menu_Favourites_Organize.Name = "Menu_Favourites_Organize"
        Me.Menu_Favourites_Organize.Size = New System.Drawing.Size(203, 22)
        Me.Menu_Favourites_Organize.Text = "Organize"
        '
        'Menu_Favourites_Addtofav
        '
        Me.Menu_Favourites_Addtofav.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Favourites_Addtofav.Image = My.Resources.Resources.star
        Me.Menu_Favourites_Addtofav.Name = "Menu_Favourites_Addtofav"
        Me.Menu_Favourites_Addtofav.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.Menu_Favourites_Addtofav.Size = New System.Drawing.Size(203, 22)
        Me.Menu_Favourites_Addtofav.Text = "Add to Favourites"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(200, 6)
        '
        'f1
        '
        Me.f1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.f1.Name = "f1"
        Me.f1.Size = New System.Drawing.Size(203, 22)
        Me.f1.Text = "1"
        '
        'f2
        '
        Me.f2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.f2.Name = "f2"
        Me.f2.Size = New System.Drawing.Size(203, 22)
        Me.f2.Text = "2"
        '
        'f3
        '
        Me.f3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.f3.Name = "f3"
        Me.f3.Size = New System.Drawing.Size(203, 22)
        Me.f3.Text = "3"
        '
        'f4
        '
        Me.f4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.f4.Name = "f4"
        Me.f4.Size = New System.Drawing.Size(203, 22)
        Me.f4.Text = "4"
        '
        'f5
        '
        Me.f5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.f5.Name = "f5"
        Me.f5.Size = New System.Drawing.Size(203, 22)
        Me.f5.Text = "5"
        '
        'f6
        '
        Me.f6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.f6.Name = "f6"
        Me.f6.Size = New System.Drawing.Size(203, 22)
        Me.f6.Text = "6"
        '
        'f7
        '
        Me.f7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.f7.Name = "f7"
        Me.f7.Size = New System.Drawing.Size(203, 22)
        Me.f7.Text = "7"
        '
        'f8
        '
        Me.f8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.f8.Name = "f8"
        Me.f8.Size = New System.Drawing.Size(203, 22)
        Me.f8.Text = "8"
        '
        'f9
        '
        Me.f9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.f9.Name = "f9"
        Me.f9.Size = New System.Drawing.Size(203, 22)
        Me.f9.Text = "9"
        '
        'f10
        '
        Me.f10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.f10.Name = "f10"
        Me.f10.Size = New System.Drawing.Size(203, 22)
        Me.f10.Text = "10"
        '
        'Menu_Tools
        '
        Me.Menu_Tools.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Tools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Tools_Settings, Me.ToolStripSeparator34, Me.Menu_Tools_Editors, Me.Menu_Tools_Display, Me.Menu_Tools_Transform, Me.Menu_Tools_zoom, Me.Menu_Tools_Opacity, Me.Menu_Tools_GetInfo, Me.Menu_Tools_Custom_tools})
        Me.Menu_Tools.Name = "Menu_Tools"
        Me.Menu_Tools.Size = New System.Drawing.Size(45, 20)
        Me.Menu_Tools.Text = "Tools"
        '
        'Menu_Tools_Settings
        '
        Me.Menu_Tools_Settings.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Tools_Settings.Image = My.Resources.Resources.wrench
        Me.Menu_Tools_Settings.Name = "Menu_Tools_Settings"
        Me.Menu_Tools_Settings.Size = New System.Drawing.Size(147, 22)
        Me.Menu_Tools_Settings.Text = "Settings"
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(144, 6)
        '
        'Menu_Tools_Editors
        '
        Me.Menu_Tools_Editors.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Tools_Editors.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Tools_editors_RTF, Me.Menu_Tools_editors_BBcode, Me.Menu_Tools_editors_wiki})
        Me.Menu_Tools_Editors.Image = My.Resources.Resources.tag_blue
        Me.Menu_Tools_Editors.Name = "Menu_Tools_Editors"
        Me.Menu_Tools_Editors.Size = New System.Drawing.Size(147, 22)
        Me.Menu_Tools_Editors.Text = "Editors"
        '
        'Menu_Tools_editors_RTF
        '
        Me.Menu_Tools_editors_RTF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Tools_editors_RTF.Image = My.Resources.Resources.text_dropcaps
        Me.Menu_Tools_editors_RTF.Name = "Menu_Tools_editors_RTF"
        Me.Menu_Tools_editors_RTF.Size = New System.Drawing.Size(177, 22)
        Me.Menu_Tools_editors_RTF.Text = "Rich Text Formation"
        '
        'Menu_Tools_editors_BBcode
        '
        Me.Menu_Tools_editors_BBcode.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Tools_editors_BBcode.Name = "Menu_Tools_editors_BBcode"
        Me.Menu_Tools_editors_BBcode.Size = New System.Drawing.Size(177, 22)
        Me.Menu_Tools_editors_BBcode.Text = "BB Code"
        '
        'Menu_Tools_editors_wiki
        '
        Me.Menu_Tools_editors_wiki.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Tools_editors_wiki.Enabled = False
        Me.Menu_Tools_editors_wiki.Name = "Menu_Tools_editors_wiki"
        Me.Menu_Tools_editors_wiki.Size = New System.Drawing.Size(177, 22)
        Me.Menu_Tools_editors_wiki.Text = "Wiki"
        Me.Menu_Tools_editors_wiki.Visible = False
        '
        'Menu_Tools_Display
        '
        Me.Menu_Tools_Display.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Tools_Display.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Tools_Display_Normal, Me.Menu_Tools_Display_OnlyMenu, Me.Menu_Tools_Display_OnlyToolbar, Me.Menu_Tools_Display_all})
        Me.Menu_Tools_Display.Image = My.Resources.Resources.image
        Me.Menu_Tools_Display.Name = "Menu_Tools_Display"
        Me.Menu_Tools_Display.Size = New System.Drawing.Size(147, 22)
        Me.Menu_Tools_Display.Text = "Display"
        '
        'Menu_Tools_Display_Normal
        '
        Me.Menu_Tools_Display_Normal.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Tools_Display_Normal.Name = "Menu_Tools_Display_Normal"
        Me.Menu_Tools_Display_Normal.Size = New System.Drawing.Size(143, 22)
        Me.Menu_Tools_Display_Normal.Text = "Normal"
        '
        'Menu_Tools_Display_OnlyMenu
        '
        Me.Menu_Tools_Display_OnlyMenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Tools_Display_OnlyMenu.Name = "Menu_Tools_Display_OnlyMenu"
        Me.Menu_Tools_Display_OnlyMenu.Size = New System.Drawing.Size(143, 22)
        Me.Menu_Tools_Display_OnlyMenu.Text = "Only Menu"
        '
        'Menu_Tools_Display_OnlyToolbar
        '
        Me.Menu_Tools_Display_OnlyToolbar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Tools_Display_OnlyToolbar.Name = "Menu_Tools_Display_OnlyToolbar"
        Me.Menu_Tools_Display_OnlyToolbar.Size = New System.Drawing.Size(143, 22)
        Me.Menu_Tools_Display_OnlyToolbar.Text = "Only Toolbar"
        '
        'Menu_Tools_Display_all
        '
        Me.Menu_Tools_Display_all.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Tools_Display_all.Name = "Menu_Tools_Display_all"
        Me.Menu_Tools_Display_all.Size = New System.Drawing.Size(143, 22)
        Me.Menu_Tools_Display_all.Text = "Display All"
        '
        'Menu_Tools_Transform
        '
        Me.Menu_Tools_Transform.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Tools_Transform.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Tools_Lowercase, Me.Menu_Tools_Upercase})
        Me.Menu_Tools_Transform.Image = My.Resources.Resources.text_lowercase
        Me.Menu_Tools_Transform.Name = "Menu_Tools_Transform"
        Me.Menu_Tools_Transform.Size = New System.Drawing.Size(147, 22)
        Me.Menu_Tools_Transform.Text = "Tranform"
        '
        'Menu_Tools_Lowercase
        '
        Me.Menu_Tools_Lowercase.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Tools_Lowercase.Image = My.Resources.Resources.text_lowercase
        Me.Menu_Tools_Lowercase.Name = "Menu_Tools_Lowercase"
        Me.Menu_Tools_Lowercase.Size = New System.Drawing.Size(149, 22)
        Me.Menu_Tools_Lowercase.Text = "To lowercase"
        '
        'Menu_Tools_Upercase
        '
        Me.Menu_Tools_Upercase.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Tools_Upercase.Image = My.Resources.Resources.text_uppercase
        Me.Menu_Tools_Upercase.Name = "Menu_Tools_Upercase"
        Me.Menu_Tools_Upercase.Size = New System.Drawing.Size(149, 22)
        Me.Menu_Tools_Upercase.Text = "To upercase"
        '
        'Menu_Tools_zoom
        '
        Me.Menu_Tools_zoom.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Tools_zoom.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Tools_zoom_Normal, Me.ToolStripSeparator33, Me.Menu_Tools_zoom_in, Me.Menu_Tools_zoom_out})
        Me.Menu_Tools_zoom.Image = My.Resources.Resources.magnifier
        Me.Menu_Tools_zoom.Name = "Menu_Tools_zoom"
        Me.Menu_Tools_zoom.Size = New System.Drawing.Size(147, 22)
        Me.Menu_Tools_zoom.Text = "Zoom"
        '
        'Menu_Tools_zoom_Normal
        '
        Me.Menu_Tools_zoom_Normal.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Tools_zoom_Normal.Image = My.Resources.Resources.magnifier
        Me.Menu_Tools_zoom_Normal.Name = "Menu_Tools_zoom_Normal"
        Me.Menu_Tools_zoom_Normal.Size = New System.Drawing.Size(127, 22)
        Me.Menu_Tools_zoom_Normal.Text = "Normal"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(124, 6)
        '
        'Menu_Tools_zoom_in
        '
        Me.Menu_Tools_zoom_in.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Tools_zoom_in.Image = My.Resources.Resources.magnifier_zoom_in
        Me.Menu_Tools_zoom_in.Name = "Menu_Tools_zoom_in"
        Me.Menu_Tools_zoom_in.Size = New System.Drawing.Size(127, 22)
        Me.Menu_Tools_zoom_in.Text = "Zoom In"
        '
        'Menu_Tools_zoom_out
        '
        Me.Menu_Tools_zoom_out.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Tools_zoom_out.Image = My.Resources.Resources.magifier_zoom_out
        Me.Menu_Tools_zoom_out.Name = "Menu_Tools_zoom_out"
        Me.Menu_Tools_zoom_out.Size = New System.Drawing.Size(127, 22)
        Me.Menu_Tools_zoom_out.Text = "Zoum out"
        '
        'Menu_Tools_Opacity
        '
        Me.Menu_Tools_Opacity.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Tools_Opacity.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Tools_Opacity_Normal, Me.ToolStripSeparator36, Me.Menu_Tools_Opacity_increse, Me.Menu_Tools_Opacity_decrese})
        Me.Menu_Tools_Opacity.Image = My.Resources.Resources.shading
        Me.Menu_Tools_Opacity.Name = "Menu_Tools_Opacity"
        Me.Menu_Tools_Opacity.Size = New System.Drawing.Size(147, 22)
        Me.Menu_Tools_Opacity.Text = "Opacity"
        '
        'Menu_Tools_Opacity_Normal
        '
        Me.Menu_Tools_Opacity_Normal.Name = "Menu_Tools_Opacity_Normal"
        Me.Menu_Tools_Opacity_Normal.Size = New System.Drawing.Size(123, 22)
        Me.Menu_Tools_Opacity_Normal.Text = "Normal"
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(120, 6)
        '
        'Menu_Tools_Opacity_increse
        '
        Me.Menu_Tools_Opacity_increse.Name = "Menu_Tools_Opacity_increse"
        Me.Menu_Tools_Opacity_increse.Size = New System.Drawing.Size(123, 22)
        Me.Menu_Tools_Opacity_increse.Text = "Increse"
        '
        'Menu_Tools_Opacity_decrese
        '
        Me.Menu_Tools_Opacity_decrese.Name = "Menu_Tools_Opacity_decrese"
        Me.Menu_Tools_Opacity_decrese.Size = New System.Drawing.Size(123, 22)
        Me.Menu_Tools_Opacity_decrese.Text = "Decrese"
        '
        'Menu_Tools_GetInfo
        '
        Me.Menu_Tools_GetInfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Tools_GetInfo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Tools_GetInfo_char, Me.Menu_Tools_GetInfo_lines})
        Me.Menu_Tools_GetInfo.Enabled = False
        Me.Menu_Tools_GetInfo.Image = My.Resources.Resources.information
        Me.Menu_Tools_GetInfo.Name = "Menu_Tools_GetInfo"
        Me.Menu_Tools_GetInfo.Size = New System.Drawing.Size(147, 22)
        Me.Menu_Tools_GetInfo.Text = "Get Info"
        Me.Menu_Tools_GetInfo.Visible = False
        '
        'Menu_Tools_GetInfo_char
        '
        Me.Menu_Tools_GetInfo_char.Image = My.Resources.Resources.font
        Me.Menu_Tools_GetInfo_char.Name = "Menu_Tools_GetInfo_char"
        Me.Menu_Tools_GetInfo_char.Size = New System.Drawing.Size(162, 22)
        Me.Menu_Tools_GetInfo_char.Text = "Total Characters"
        '
        'Menu_Tools_GetInfo_lines
        '
        Me.Menu_Tools_GetInfo_lines.Image = My.Resources.Resources.text_list_bullets
        Me.Menu_Tools_GetInfo_lines.Name = "Menu_Tools_GetInfo_lines"
        Me.Menu_Tools_GetInfo_lines.Size = New System.Drawing.Size(162, 22)
        Me.Menu_Tools_GetInfo_lines.Text = "Total Lines"
        '
        'Menu_Tools_Custom_tools
        '
        Me.Menu_Tools_Custom_tools.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Tools_Custom_tools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Tools_custom_1, Me.Menu_Tools_custom_2, Me.Menu_Tools_custom_3, Me.Menu_Tools_custom_4, Me.Menu_Tools_custom_5})
        Me.Menu_Tools_Custom_tools.Enabled = False
        Me.Menu_Tools_Custom_tools.Image = My.Resources.Resources.wand
        Me.Menu_Tools_Custom_tools.Name = "Menu_Tools_Custom_tools"
        Me.Menu_Tools_Custom_tools.Size = New System.Drawing.Size(147, 22)
        Me.Menu_Tools_Custom_tools.Text = "Custom Tools"
        Me.Menu_Tools_Custom_tools.Visible = False
        '
        'Menu_Tools_custom_1
        '
        Me.Menu_Tools_custom_1.Name = "Menu_Tools_custom_1"
        Me.Menu_Tools_custom_1.Size = New System.Drawing.Size(88, 22)
        Me.Menu_Tools_custom_1.Text = "1"
        '
        'Menu_Tools_custom_2
        '
        Me.Menu_Tools_custom_2.Name = "Menu_Tools_custom_2"
        Me.Menu_Tools_custom_2.Size = New System.Drawing.Size(88, 22)
        Me.Menu_Tools_custom_2.Text = "2"
        '
        'Menu_Tools_custom_3
        '
        Me.Menu_Tools_custom_3.Name = "Menu_Tools_custom_3"
        Me.Menu_Tools_custom_3.Size = New System.Drawing.Size(88, 22)
        Me.Menu_Tools_custom_3.Text = "3"
        '
        'Menu_Tools_custom_4
        '
        Me.Menu_Tools_custom_4.Name = "Menu_Tools_custom_4"
        Me.Menu_Tools_custom_4.Size = New System.Drawing.Size(88, 22)
        Me.Menu_Tools_custom_4.Text = "4"
        '
        'Menu_Tools_custom_5
        '
        Me.Menu_Tools_custom_5.Name = "Menu_Tools_custom_5"
        Me.Menu_Tools_custom_5.Size = New System.Drawing.Size(88, 22)
        Me.Menu_Tools_custom_5.Text = "5"
        '
        'Menu_Help
        '
        Me.Menu_Help.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Help.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Help_Help, Me.ToolStripSeparator26, Me.Menu_Help_Homapage, Me.Menu_Help_idea, Me.Menu_Help_bug, Me.ToolStripSeparator35, Me.Menu_Help_update, Me.Menu_Help_about})
        Me.Menu_Help.Name = "Menu_Help"
        Me.Menu_Help.Size = New System.Drawing.Size(40, 20)
        Me.Menu_Help.Text = "Help"
        '
        'Menu_Help_Help
        '
        Me.Menu_Help_Help.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Help_Help.Image = My.Resources.Resources.help
        Me.Menu_Help_Help.Name = "Menu_Help_Help"
        Me.Menu_Help_Help.Size = New System.Drawing.Size(152, 22)
        Me.Menu_Help_Help.Text = "Help"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(149, 6)
        '
        'Menu_Help_Homapage
        '
        Me.Menu_Help_Homapage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Help_Homapage.Image = My.Resources.Resources.house
        Me.Menu_Help_Homapage.Name = "Menu_Help_Homapage"
        Me.Menu_Help_Homapage.Size = New System.Drawing.Size(152, 22)
        Me.Menu_Help_Homapage.Text = "Homepage"
        '
        'Menu_Help_idea
        '
        Me.Menu_Help_idea.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Help_idea.Image = My.Resources.Resources.lightbulb
        Me.Menu_Help_idea.Name = "Menu_Help_idea"
        Me.Menu_Help_idea.Size = New System.Drawing.Size(152, 22)
        Me.Menu_Help_idea.Text = "Submit an idea"
        '
        'Menu_Help_bug
        '
        Me.Menu_Help_bug.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Help_bug.Image = My.Resources.Resources.bug
        Me.Menu_Help_bug.Name = "Menu_Help_bug"
        Me.Menu_Help_bug.Size = New System.Drawing.Size(152, 22)
        Me.Menu_Help_bug.Text = "Bug Report"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(149, 6)
        '
        'Menu_Help_update
        '
        Me.Menu_Help_update.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Help_update.Image = My.Resources.Resources.drive_web
        Me.Menu_Help_update.Name = "Menu_Help_update"
        Me.Menu_Help_update.Size = New System.Drawing.Size(152, 22)
        Me.Menu_Help_update.Text = "Update"
        '
        'Menu_Help_about
        '
        Me.Menu_Help_about.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Menu_Help_about.Image = My.Resources.Resources.information
        Me.Menu_Help_about.Name = "Menu_Help_about"
        Me.Menu_Help_about.Size = New System.Drawing.Size(152, 22)
        Me.Menu_Help_about.Text = "About"
        '
        'OpenFile
        '
        Me.OpenFile.Multiselect = True
        '
        'tool_rtf
        '
        Me.tool_rtf.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tool_rtf.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rtf_bold, Me.rtf_italic, Me.rtf_underline, Me.rtf_strikeout, Me.ToolStripSeparator43, Me.rtf_size, Me.ToolStripSeparator8, Me.rtf_left, Me.rtf_center, Me.rtf_right, Me.ToolStripSeparator9, Me.rtf_bullets, Me.ToolStripSeparator10, Me.rtf_font, Me.rtf_color, Me.ToolStripSeparator11, Me.rtf_image, Me.rtf_fontname})
        Me.tool_rtf.Location = New System.Drawing.Point(0, 49)
        Me.tool_rtf.Name = "tool_rtf"
        Me.tool_rtf.Size = New System.Drawing.Size(486, 25)
        Me.tool_rtf.TabIndex = 6
        Me.tool_rtf.Visible = False
        '
        'rtf_bold
        '
        Me.rtf_bold.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.rtf_bold.Image = My.Resources.Resources.text_bold
        Me.rtf_bold.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.rtf_bold.Name = "rtf_bold"
        Me.rtf_bold.Size = New System.Drawing.Size(23, 22)
        '
        'rtf_italic
        '
        Me.rtf_italic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.rtf_italic.Image = My.Resources.Resources.text_italic
        Me.rtf_italic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.rtf_italic.Name = "rtf_italic"
        Me.rtf_italic.Size = New System.Drawing.Size(23, 22)
        '
        'rtf_underline
        '
        Me.rtf_underline.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.rtf_underline.Image = My.Resources.Resources.text_underline
        Me.rtf_underline.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.rtf_underline.Name = "rtf_underline"
        Me.rtf_underline.Size = New System.Drawing.Size(23, 22)
        '
        'rtf_strikeout
        '
        Me.rtf_strikeout.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.rtf_strikeout.Image = My.Resources.Resources.text_strikethrough
        Me.rtf_strikeout.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.rtf_strikeout.Name = "rtf_strikeout"
        Me.rtf_strikeout.Size = New System.Drawing.Size(23, 22)
        '
        'ToolStripSeparator43
        '
        Me.ToolStripSeparator43.Name = "ToolStripSeparator43"
        Me.ToolStripSeparator43.Size = New System.Drawing.Size(6, 25)
        '
        'rtf_size
        '
        Me.rtf_size.AutoSize = False
        Me.rtf_size.AutoToolTip = True
        Me.rtf_size.DropDownHeight = 100
        Me.rtf_size.DropDownWidth = 25
        Me.rtf_size.IntegralHeight = False
        Me.rtf_size.Items.AddRange(New Object() {"8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "26", "30", "36", "48", "72"})
        Me.rtf_size.Margin = New System.Windows.Forms.Padding(0)
        Me.rtf_size.MaxDropDownItems = 10
        Me.rtf_size.Name = "rtf_size"
        Me.rtf_size.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rtf_size.Size = New System.Drawing.Size(45, 22)
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'rtf_left
        '
        Me.rtf_left.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.rtf_left.Image = My.Resources.Resources.text_align_left
        Me.rtf_left.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.rtf_left.Name = "rtf_left"
        Me.rtf_left.Size = New System.Drawing.Size(23, 22)
        '
        'rtf_center
        '
        Me.rtf_center.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.rtf_center.Image = My.Resources.Resources.text_align_center
        Me.rtf_center.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.rtf_center.Name = "rtf_center"
        Me.rtf_center.Size = New System.Drawing.Size(23, 22)
        '
        'rtf_right
        '
        Me.rtf_right.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.rtf_right.Image = My.Resources.Resources.text_align_right
        Me.rtf_right.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.rtf_right.Name = "rtf_right"
        Me.rtf_right.Size = New System.Drawing.Size(23, 22)
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'rtf_bullets
        '
        Me.rtf_bullets.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.rtf_bullets.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.rtf_bullets.Image = My.Resources.Resources.text_list_bullets
        Me.rtf_bullets.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.rtf_bullets.Name = "rtf_bullets"
        Me.rtf_bullets.Size = New System.Drawing.Size(23, 22)
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'rtf_font
        '
        Me.rtf_font.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.rtf_font.Image = My.Resources.Resources.font
        Me.rtf_font.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.rtf_font.Name = "rtf_font"
        Me.rtf_font.Size = New System.Drawing.Size(23, 22)
        '
        'rtf_color
        '
        Me.rtf_color.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.rtf_color.Image = My.Resources.Resources.color_wheel
        Me.rtf_color.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.rtf_color.Name = "rtf_color"
        Me.rtf_color.Size = New System.Drawing.Size(23, 22)
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'rtf_image
        '
        Me.rtf_image.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.rtf_image.Image = My.Resources.Resources.image_add
        Me.rtf_image.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.rtf_image.Name = "rtf_image"
        Me.rtf_image.Size = New System.Drawing.Size(23, 22)
        '
        'rtf_fontname
        '
        Me.rtf_fontname.AutoSize = False
        Me.rtf_fontname.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.rtf_fontname.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.rtf_fontname.Name = "rtf_fontname"
        Me.rtf_fontname.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rtf_fontname.Size = New System.Drawing.Size(125, 20)
        Me.rtf_fontname.Visible = False
        '
        'tool_replace
        '
        Me.tool_replace.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tool_replace.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tool_replace.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tool_replace_close, Me.ToolStripSeparator14, Me.tool_replace_original, Me.ToolStripSeparator17, Me.tool_replace_to, Me.ToolStripSeparator18, Me.tool_replace_new, Me.ToolStripSeparator19, Me.tool_replace_replace})
        Me.tool_replace.Location = New System.Drawing.Point(0, 249)
        Me.tool_replace.Name = "tool_replace"
        Me.tool_replace.Size = New System.Drawing.Size(486, 25)
        Me.tool_replace.TabIndex = 8
        Me.tool_replace.Text = "ToolStrip1"
        Me.tool_replace.Visible = False
        '
        'tool_replace_close
        '
        Me.tool_replace_close.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tool_replace_close.Image = My.Resources.Resources.cross
        Me.tool_replace_close.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tool_replace_close.Name = "tool_replace_close"
        Me.tool_replace_close.Size = New System.Drawing.Size(23, 22)
        Me.tool_replace_close.Text = "Close"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 25)
        '
        'tool_replace_original
        '
        Me.tool_replace_original.Name = "tool_replace_original"
        Me.tool_replace_original.Size = New System.Drawing.Size(100, 25)
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 25)
        '
        'tool_replace_to
        '
        Me.tool_replace_to.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tool_replace_to.Image = My.Resources.Resources.arrow_right
        Me.tool_replace_to.Name = "tool_replace_to"
        Me.tool_replace_to.Size = New System.Drawing.Size(16, 22)
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 25)
        '
        'tool_replace_new
        '
        Me.tool_replace_new.Name = "tool_replace_new"
        Me.tool_replace_new.Size = New System.Drawing.Size(100, 25)
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 25)
        '
        'tool_replace_replace
        '
        Me.tool_replace_replace.Image = My.Resources.Resources.text_replace
        Me.tool_replace_replace.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tool_replace_replace.Name = "tool_replace_replace"
        Me.tool_replace_replace.Size = New System.Drawing.Size(66, 22)
        Me.tool_replace_replace.Text = "Replace"
        '
        'tool_find
        '
        Me.tool_find.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tool_find.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tool_find.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tool_find_close, Me.ToolStripSeparator12, Me.tool_find_text, Me.ToolStripSeparator15, Me.tool_find_find, Me.ToolStripSeparator13, Me.tool_find_next})
        Me.tool_find.Location = New System.Drawing.Point(0, 231)
        Me.tool_find.Name = "tool_find"
        Me.tool_find.Size = New System.Drawing.Size(461, 25)
        Me.tool_find.TabIndex = 7
        Me.tool_find.Text = "ToolStrip1"
        Me.tool_find.Visible = False
        '
        'tool_find_close
        '
        Me.tool_find_close.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tool_find_close.Image = My.Resources.Resources.cross
        Me.tool_find_close.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tool_find_close.Name = "tool_find_close"
        Me.tool_find_close.Size = New System.Drawing.Size(23, 22)
        Me.tool_find_close.Text = "Close"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 25)
        '
        'tool_find_text
        '
        Me.tool_find_text.Name = "tool_find_text"
        Me.tool_find_text.Size = New System.Drawing.Size(100, 25)
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 25)
        '
        'tool_find_find
        '
        Me.tool_find_find.Image = My.Resources.Resources.find
        Me.tool_find_find.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tool_find_find.Name = "tool_find_find"
        Me.tool_find_find.Size = New System.Drawing.Size(47, 22)
        Me.tool_find_find.Text = "Find"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 25)
        '
        'tool_find_next
        '
        Me.tool_find_next.Enabled = False
        Me.tool_find_next.Image = My.Resources.Resources.arrow_right
        Me.tool_find_next.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tool_find_next.Name = "tool_find_next"
        Me.tool_find_next.Size = New System.Drawing.Size(49, 22)
        Me.tool_find_next.Text = "Next"
        '
        'tool_rename
        '
        Me.tool_rename.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tool_rename.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tool_rename.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tool_rename_close, Me.ToolStripSeparator16, Me.tool_rename_name, Me.ToolStripSeparator20, Me.tool_rename_rename})
        Me.tool_rename.Location = New System.Drawing.Point(0, 231)
        Me.tool_rename.Name = "tool_rename"
        Me.tool_rename.Size = New System.Drawing.Size(461, 25)
        Me.tool_rename.TabIndex = 9
        Me.tool_rename.Text = "ToolStrip1"
        Me.tool_rename.Visible = False
        '
        'tool_rename_close
        '
        Me.tool_rename_close.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tool_rename_close.Image = My.Resources.Resources.cross
        Me.tool_rename_close.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tool_rename_close.Name = "tool_rename_close"
        Me.tool_rename_close.Size = New System.Drawing.Size(23, 22)
        Me.tool_rename_close.Text = "Close"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 25)
        '
        'tool_rename_name
        '
        Me.tool_rename_name.Name = "tool_rename_name"
        Me.tool_rename_name.Size = New System.Drawing.Size(100, 25)
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(6, 25)
        '
        'tool_rename_rename
        '
        Me.tool_rename_rename.Image = My.Resources.Resources.textfield_rename
        Me.tool_rename_rename.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tool_rename_rename.Name = "tool_rename_rename"
        Me.tool_rename_rename.Size = New System.Drawing.Size(66, 22)
        Me.tool_rename_rename.Text = "Rename"
        '
        'tool_bb
        '
        Me.tool_bb.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tool_bb.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel2, Me.ToolStripSeparator21, Me.bb_b, Me.bb_i, Me.bb_u, Me.ToolStripSeparator22, Me.bb_lines, Me.bb_quote, Me.bb_link, Me.bb_script, Me.bb_image})
        Me.tool_bb.Location = New System.Drawing.Point(0, 49)
        Me.tool_bb.Name = "tool_bb"
        Me.tool_bb.Size = New System.Drawing.Size(461, 25)
        Me.tool_bb.TabIndex = 11
        Me.tool_bb.Text = "ToolStrip1"
        Me.tool_bb.Visible = False
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(52, 22)
        Me.ToolStripLabel2.Text = "BB Code"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(6, 25)
        '
        'bb_b
        '
        Me.bb_b.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bb_b.Image = My.Resources.Resources.text_bold
        Me.bb_b.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bb_b.Name = "bb_b"
        Me.bb_b.Size = New System.Drawing.Size(23, 22)
        Me.bb_b.Text = "Bold"
        '
        'bb_i
        '
        Me.bb_i.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bb_i.Image = My.Resources.Resources.text_italic
        Me.bb_i.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bb_i.Name = "bb_i"
        Me.bb_i.Size = New System.Drawing.Size(23, 22)
        Me.bb_i.Text = "Italics"
        '
        'bb_u
        '
        Me.bb_u.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bb_u.Image = My.Resources.Resources.text_underline
        Me.bb_u.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bb_u.Name = "bb_u"
        Me.bb_u.Size = New System.Drawing.Size(23, 22)
        Me.bb_u.Text = "Underline"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(6, 25)
        '
        'bb_lines
        '
        Me.bb_lines.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bb_lines.Image = My.Resources.Resources.text_list_bullets
        Me.bb_lines.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bb_lines.Name = "bb_lines"
        Me.bb_lines.Size = New System.Drawing.Size(23, 22)
        Me.bb_lines.Text = "List"
        '
        'bb_quote
        '
        Me.bb_quote.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bb_quote.Image = My.Resources.Resources.comment
        Me.bb_quote.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bb_quote.Name = "bb_quote"
        Me.bb_quote.Size = New System.Drawing.Size(23, 22)
        Me.bb_quote.Text = "Quote"
        '
        'bb_link
        '
        Me.bb_link.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bb_link.Image = My.Resources.Resources.link
        Me.bb_link.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bb_link.Name = "bb_link"
        Me.bb_link.Size = New System.Drawing.Size(23, 22)
        Me.bb_link.Text = "Link"
        '
        'bb_script
        '
        Me.bb_script.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bb_script.Image = My.Resources.Resources.script_code
        Me.bb_script.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bb_script.Name = "bb_script"
        Me.bb_script.Size = New System.Drawing.Size(23, 22)
        Me.bb_script.Text = "Code"
        '
        'bb_image
        '
        Me.bb_image.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bb_image.Image = My.Resources.Resources.image
        Me.bb_image.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bb_image.Name = "bb_image"
        Me.bb_image.Size = New System.Drawing.Size(23, 22)
        Me.bb_image.Text = "Image"
        '
        'tool_wiki
        '
        Me.tool_wiki.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tool_wiki.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel3, Me.ToolStripSeparator23, Me.w_b, Me.w_i, Me.w_s, Me.ToolStripButton26, Me.w_link, Me.w_image, Me.ToolStripButton29, Me.ToolStripButton30, Me.ToolStripButton31, Me.ToolStripButton32, Me.ToolStripButton33, Me.ToolStripButton34, Me.ToolStripButton35, Me.ToolStripButton36, Me.w_media, Me.w_h2, Me.w_h3})
        Me.tool_wiki.Location = New System.Drawing.Point(0, 49)
        Me.tool_wiki.Name = "tool_wiki"
        Me.tool_wiki.Size = New System.Drawing.Size(461, 26)
        Me.tool_wiki.TabIndex = 12
        Me.tool_wiki.Text = "ToolStrip1"
        Me.tool_wiki.Visible = False
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(31, 23)
        Me.ToolStripLabel3.Text = "Wiki"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(6, 26)
        '
        'w_b
        '
        Me.w_b.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.w_b.Image = My.Resources.Resources.text_bold
        Me.w_b.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.w_b.Name = "w_b"
        Me.w_b.Size = New System.Drawing.Size(23, 23)
        Me.w_b.Text = "ToolStripButton24"
        '
        'w_i
        '
        Me.w_i.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.w_i.Image = My.Resources.Resources.text_italic
        Me.w_i.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.w_i.Name = "w_i"
        Me.w_i.Size = New System.Drawing.Size(23, 23)
        Me.w_i.Text = "ToolStripButton24"
        '
        'w_s
        '
        Me.w_s.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.w_s.Image = My.Resources.Resources.text_strikethrough
        Me.w_s.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.w_s.Name = "w_s"
        Me.w_s.Size = New System.Drawing.Size(23, 23)
        Me.w_s.Text = "ToolStripButton25"
        '
        'ToolStripButton26
        '
        Me.ToolStripButton26.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton26.Image = My.Resources.Resources.link
        Me.ToolStripButton26.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton26.Name = "ToolStripButton26"
        Me.ToolStripButton26.Size = New System.Drawing.Size(23, 23)
        Me.ToolStripButton26.Text = "ToolStripButton26"
        '
        'w_link
        '
        Me.w_link.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.w_link.Image = My.Resources.Resources.world
        Me.w_link.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.w_link.Name = "w_link"
        Me.w_link.Size = New System.Drawing.Size(23, 23)
        Me.w_link.Text = "ToolStripButton27"
        '
        'w_image
        '
        Me.w_image.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.w_image.Image = My.Resources.Resources.image
        Me.w_image.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.w_image.Name = "w_image"
        Me.w_image.Size = New System.Drawing.Size(23, 23)
        Me.w_image.Text = "ToolStripButton28"
        '
        'ToolStripButton29
        '
        Me.ToolStripButton29.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton29.Image = My.Resources.Resources.text_align_left
        Me.ToolStripButton29.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton29.Name = "ToolStripButton29"
        Me.ToolStripButton29.Size = New System.Drawing.Size(23, 23)
        Me.ToolStripButton29.Text = "ToolStripButton29"
        '
        'ToolStripButton30
        '
        Me.ToolStripButton30.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton30.Image = My.Resources.Resources.text_align_center
        Me.ToolStripButton30.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton30.Name = "ToolStripButton30"
        Me.ToolStripButton30.Size = New System.Drawing.Size(23, 23)
        Me.ToolStripButton30.Text = "ToolStripButton30"
        '
        'ToolStripButton31
        '
        Me.ToolStripButton31.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton31.Image = My.Resources.Resources.text_subscript
        Me.ToolStripButton31.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton31.Name = "ToolStripButton31"
        Me.ToolStripButton31.Size = New System.Drawing.Size(23, 23)
        Me.ToolStripButton31.Text = "ToolStripButton31"
        '
        'ToolStripButton32
        '
        Me.ToolStripButton32.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton32.Image = My.Resources.Resources.text_superscript
        Me.ToolStripButton32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton32.Name = "ToolStripButton32"
        Me.ToolStripButton32.Size = New System.Drawing.Size(23, 23)
        Me.ToolStripButton32.Text = "ToolStripButton32"
        '
        'ToolStripButton33
        '
        Me.ToolStripButton33.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton33.Image = My.Resources.Resources.text_lowercase
        Me.ToolStripButton33.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton33.Name = "ToolStripButton33"
        Me.ToolStripButton33.Size = New System.Drawing.Size(23, 23)
        Me.ToolStripButton33.Text = "ToolStripButton33"
        '
        'ToolStripButton34
        '
        Me.ToolStripButton34.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton34.Image = My.Resources.Resources.page_white_text
        Me.ToolStripButton34.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton34.Name = "ToolStripButton34"
        Me.ToolStripButton34.Size = New System.Drawing.Size(23, 23)
        Me.ToolStripButton34.Text = "ToolStripButton34"
        '
        'ToolStripButton35
        '
        Me.ToolStripButton35.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton35.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ToolStripButton35.Image = CType(resources.GetObject("ToolStripButton35.Image"), System.Drawing.Image)
        Me.ToolStripButton35.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton35.Name = "ToolStripButton35"
        Me.ToolStripButton35.Size = New System.Drawing.Size(23, 23)
        Me.ToolStripButton35.Text = "R"
        '
        'ToolStripButton36
        '
        Me.ToolStripButton36.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton36.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ToolStripButton36.Image = CType(resources.GetObject("ToolStripButton36.Image"), System.Drawing.Image)
        Me.ToolStripButton36.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton36.Name = "ToolStripButton36"
        Me.ToolStripButton36.Size = New System.Drawing.Size(25, 23)
        Me.ToolStripButton36.Text = "A"
        '
        'w_media
        '
        Me.w_media.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.w_media.Image = My.Resources.Resources.wrench_orange
        Me.w_media.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.w_media.Name = "w_media"
        Me.w_media.Size = New System.Drawing.Size(23, 23)
        Me.w_media.Text = "ToolStripButton12"
        '
        'w_h2
        '
        Me.w_h2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.w_h2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.w_h2.ForeColor = System.Drawing.Color.Black
        Me.w_h2.Image = CType(resources.GetObject("w_h2.Image"), System.Drawing.Image)
        Me.w_h2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.w_h2.Name = "w_h2"
        Me.w_h2.Size = New System.Drawing.Size(26, 23)
        Me.w_h2.Text = "H2"
        '
        'w_h3
        '
        Me.w_h3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.w_h3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.w_h3.ForeColor = System.Drawing.Color.Black
        Me.w_h3.Image = CType(resources.GetObject("w_h3.Image"), System.Drawing.Image)
        Me.w_h3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.w_h3.Name = "w_h3"
        Me.w_h3.Size = New System.Drawing.Size(26, 23)
        Me.w_h3.Text = "H3"
        Me.w_h3.ToolTipText = "H3"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'text_menu
        '
        Me.text_menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.text_Cut, Me.text_copy, Me.text_paste, Me.ToolStripSeparator37, Me.text_selectall})
        Me.text_menu.Name = "text_menu"
        Me.text_menu.Size = New System.Drawing.Size(165, 98)
        '
        'text_Cut
        '
        Me.text_Cut.Image = My.Resources.Resources.cut
        Me.text_Cut.Name = "text_Cut"
        Me.text_Cut.ShortcutKeyDisplayString = "Ctrl+X"
        Me.text_Cut.Size = New System.Drawing.Size(164, 22)
        Me.text_Cut.Text = "Cut"
        '
        'text_copy
        '
        Me.text_copy.Image = My.Resources.Resources.page_white_copy
        Me.text_copy.Name = "text_copy"
        Me.text_copy.ShortcutKeyDisplayString = "Ctrl+C"
        Me.text_copy.Size = New System.Drawing.Size(164, 22)
        Me.text_copy.Text = "Copy"
        '
        'text_paste
        '
        Me.text_paste.Image = My.Resources.Resources.page_white_paste
        Me.text_paste.Name = "text_paste"
        Me.text_paste.ShortcutKeyDisplayString = "Ctrl+P"
        Me.text_paste.Size = New System.Drawing.Size(164, 22)
        Me.text_paste.Text = "Paste"
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(161, 6)
        '
        'text_selectall
        '
        Me.text_selectall.Name = "text_selectall"
        Me.text_selectall.ShortcutKeyDisplayString = "Ctrl+A"
        Me.text_selectall.Size = New System.Drawing.Size(164, 22)
        Me.text_selectall.Text = "Select All"
        '
        'trayIcon
        '
        Me.trayIcon.ContextMenuStrip = Me.Tray_menu
        Me.trayIcon.Icon = CType(resources.GetObject("trayIcon.Icon"), System.Drawing.Icon)
        Me.trayIcon.Text = "Notepad X 0.8.6"
        '
        'Tray_menu
        '
        Me.Tray_menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tray_showhide, Me.ToolStripSeparator39, Me.tray_new, Me.tray_open, Me.ToolStripSeparator40, Me.tray_exit})
        Me.Tray_menu.Name = "Tray_menu"
        Me.Tray_menu.Size = New System.Drawing.Size(136, 104)
        '
        'tray_showhide
        '
        Me.tray_showhide.Image = My.Resources.Resources.picture_empty
        Me.tray_showhide.Name = "tray_showhide"
        Me.tray_showhide.Size = New System.Drawing.Size(135, 22)
        Me.tray_showhide.Text = "Show/Hide"
        '
        'ToolStripSeparator39
        '
        Me.ToolStripSeparator39.Name = "ToolStripSeparator39"
        Me.ToolStripSeparator39.Size = New System.Drawing.Size(132, 6)
        '
        'tray_new
        '
        Me.tray_new.Image = My.Resources.Resources.page_white
        Me.tray_new.Name = "tray_new"
        Me.tray_new.Size = New System.Drawing.Size(135, 22)
        Me.tray_new.Text = "New"
        '
        'tray_open
        '
        Me.tray_open.Image = My.Resources.Resources.folder
        Me.tray_open.Name = "tray_open"
        Me.tray_open.Size = New System.Drawing.Size(135, 22)
        Me.tray_open.Text = "Open"
        '
        'ToolStripSeparator40
        '
        Me.ToolStripSeparator40.Name = "ToolStripSeparator40"
        Me.ToolStripSeparator40.Size = New System.Drawing.Size(132, 6)
        '
        'tray_exit
        '
        Me.tray_exit.Image = My.Resources.Resources.cross
        Me.tray_exit.Name = "tray_exit"
        Me.tray_exit.Size = New System.Drawing.Size(135, 22)
        Me.tray_exit.Text = "Exit"
        '
        'main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(486, 274)
        Me.Controls.Add(Me.tool_replace)
        Me.Controls.Add(Me.tool_find)
        Me.Controls.Add(Me.quote_char)
        Me.Controls.Add(Me.tool_rename)
        Me.Controls.Add(Me.Cpanel)
        Me.Controls.Add(Me.tool_rtf)
        Me.Controls.Add(Me.tool_bb)
        Me.Controls.Add(Me.tool_wiki)
        Me.Controls.Add(Me.main_toolbox)
        Me.Controls.Add(Me.main_menu)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.main_menu
        Me.Name = "main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Notepad X"
        Me.menu_tab.ResumeLayout(False)
        Me.main_toolbox.ResumeLayout(False)
        Me.main_toolbox.PerformLayout()
        Me.main_menu.ResumeLayout(False)
        Me.main_menu.PerformLayout()
        Me.tool_rtf.ResumeLayout(False)
        Me.tool_rtf.PerformLayout()
        Me.tool_replace.ResumeLayout(False)
        Me.tool_replace.PerformLayout()
        Me.tool_find.ResumeLayout(False)
        Me.tool_find.PerformLayout()
        Me.tool_rename.ResumeLayout(False)
        Me.tool_rename.PerformLayout()
        Me.tool_bb.ResumeLayout(False)
        Me.tool_bb.PerformLayout()
        Me.tool_wiki.ResumeLayout(False)
        Me.tool_wiki.PerformLayout()
        Me.text_menu.ResumeLayout(False)
        Me.Tray_menu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
