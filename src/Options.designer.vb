<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options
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
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.General = New System.Windows.Forms.TabPage
        Me.group_text = New System.Windows.Forms.GroupBox
        Me.En_RTFtoolbox = New System.Windows.Forms.CheckBox
        Me.En_URL = New System.Windows.Forms.CheckBox
        Me.group_others = New System.Windows.Forms.GroupBox
        Me.En_atstartup = New System.Windows.Forms.CheckBox
        Me.En_tray = New System.Windows.Forms.CheckBox
        Me.lang_group = New System.Windows.Forms.GroupBox
        Me._br = New System.Windows.Forms.Button
        Me.make_trans = New System.Windows.Forms.LinkLabel
        Me.lang_combo = New System.Windows.Forms.ComboBox
        Me.Others = New System.Windows.Forms.TabPage
        Me.Group_color = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.fColor_Custom_Button = New System.Windows.Forms.Button
        Me.FColor_Custom = New System.Windows.Forms.PictureBox
        Me.fColor_Default = New System.Windows.Forms.PictureBox
        Me.fcolor_custom_op = New System.Windows.Forms.RadioButton
        Me.fcolor_default_op = New System.Windows.Forms.RadioButton
        Me._fc = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Color_Custom_Button = New System.Windows.Forms.Button
        Me.Color_Custom = New System.Windows.Forms.PictureBox
        Me.Color_Default = New System.Windows.Forms.PictureBox
        Me.Color_Custom_Op = New System.Windows.Forms.RadioButton
        Me.Color_Default_Op = New System.Windows.Forms.RadioButton
        Me._BGC = New System.Windows.Forms.Label
        Me.Group_font = New System.Windows.Forms.GroupBox
        Me.font_find = New System.Windows.Forms.Button
        Me._preview = New System.Windows.Forms.GroupBox
        Me.font_preview = New System.Windows.Forms.Label
        Me._as = New System.Windows.Forms.TabPage
        Me.ext_save = New System.Windows.Forms.Button
        Me.ext_add = New System.Windows.Forms.Button
        Me.ext_remove = New System.Windows.Forms.Button
        Me.newExt = New System.Windows.Forms.MaskedTextBox
        Me.extList = New System.Windows.Forms.ListView
        Me._ext = New System.Windows.Forms.ColumnHeader
        Me.TabControl1.SuspendLayout()
        Me.General.SuspendLayout()
        Me.group_text.SuspendLayout()
        Me.group_others.SuspendLayout()
        Me.lang_group.SuspendLayout()
        Me.Others.SuspendLayout()
        Me.Group_color.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.FColor_Custom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fColor_Default, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Color_Custom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Color_Default, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group_font.SuspendLayout()
        Me._preview.SuspendLayout()
        Me._as.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.General)
        Me.TabControl1.Controls.Add(Me.Others)
        Me.TabControl1.Controls.Add(Me._as)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(427, 310)
        Me.TabControl1.TabIndex = 0
        '
        'General
        '
        Me.General.AutoScroll = True
        Me.General.Controls.Add(Me.group_text)
        Me.General.Controls.Add(Me.group_others)
        Me.General.Controls.Add(Me.lang_group)
        Me.General.Location = New System.Drawing.Point(4, 23)
        Me.General.Name = "General"
        Me.General.Padding = New System.Windows.Forms.Padding(3)
        Me.General.Size = New System.Drawing.Size(419, 283)
        Me.General.TabIndex = 0
        Me.General.Text = "General"
        Me.General.UseVisualStyleBackColor = True
        '
        'group_text
        '
        Me.group_text.Controls.Add(Me.En_RTFtoolbox)
        Me.group_text.Controls.Add(Me.En_URL)
        Me.group_text.Dock = System.Windows.Forms.DockStyle.Top
        Me.group_text.Location = New System.Drawing.Point(3, 154)
        Me.group_text.Name = "group_text"
        Me.group_text.Size = New System.Drawing.Size(413, 69)
        Me.group_text.TabIndex = 4
        Me.group_text.TabStop = False
        Me.group_text.Text = "Text"
        '
        'En_RTFtoolbox
        '
        Me.En_RTFtoolbox.AutoSize = True
        Me.En_RTFtoolbox.Location = New System.Drawing.Point(6, 42)
        Me.En_RTFtoolbox.Name = "En_RTFtoolbox"
        Me.En_RTFtoolbox.Size = New System.Drawing.Size(148, 17)
        Me.En_RTFtoolbox.TabIndex = 2
        Me.En_RTFtoolbox.Text = "Always show RTF toolbox"
        Me.En_RTFtoolbox.UseVisualStyleBackColor = True
        '
        'En_URL
        '
        Me.En_URL.AutoSize = True
        Me.En_URL.Location = New System.Drawing.Point(6, 19)
        Me.En_URL.Name = "En_URL"
        Me.En_URL.Size = New System.Drawing.Size(109, 17)
        Me.En_URL.TabIndex = 1
        Me.En_URL.Text = "Show URL in text"
        Me.En_URL.UseVisualStyleBackColor = True
        '
        'group_others
        '
        Me.group_others.Controls.Add(Me.En_atstartup)
        Me.group_others.Controls.Add(Me.En_tray)
        Me.group_others.Dock = System.Windows.Forms.DockStyle.Top
        Me.group_others.Location = New System.Drawing.Point(3, 47)
        Me.group_others.Name = "group_others"
        Me.group_others.Size = New System.Drawing.Size(413, 107)
        Me.group_others.TabIndex = 3
        Me.group_others.TabStop = False
        Me.group_others.Text = "Others"
        '
        'En_atstartup
        '
        Me.En_atstartup.AutoSize = True
        Me.En_atstartup.Enabled = False
        Me.En_atstartup.Location = New System.Drawing.Point(6, 42)
        Me.En_atstartup.Name = "En_atstartup"
        Me.En_atstartup.Size = New System.Drawing.Size(226, 17)
        Me.En_atstartup.TabIndex = 2
        Me.En_atstartup.Text = "Open with windows(Auto minimized to tray)"
        Me.En_atstartup.UseVisualStyleBackColor = True
        Me.En_atstartup.Visible = False
        '
        'En_tray
        '
        Me.En_tray.AutoSize = True
        Me.En_tray.Location = New System.Drawing.Point(6, 19)
        Me.En_tray.Name = "En_tray"
        Me.En_tray.Size = New System.Drawing.Size(103, 17)
        Me.En_tray.TabIndex = 1
        Me.En_tray.Text = "Enable tray Icon"
        Me.En_tray.UseVisualStyleBackColor = True
        '
        'lang_group
        '
        Me.lang_group.Controls.Add(Me._br)
        Me.lang_group.Controls.Add(Me.make_trans)
        Me.lang_group.Controls.Add(Me.lang_combo)
        Me.lang_group.Dock = System.Windows.Forms.DockStyle.Top
        Me.lang_group.Location = New System.Drawing.Point(3, 3)
        Me.lang_group.Name = "lang_group"
        Me.lang_group.Size = New System.Drawing.Size(413, 44)
        Me.lang_group.TabIndex = 0
        Me.lang_group.TabStop = False
        Me.lang_group.Text = "Language"
        '
        '_br
        '
        Me._br.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me._br.Location = New System.Drawing.Point(132, 18)
        Me._br.Name = "_br"
        Me._br.Size = New System.Drawing.Size(47, 23)
        Me._br.TabIndex = 2
        Me._br.Text = "Browse"
        Me._br.UseVisualStyleBackColor = True
        '
        'make_trans
        '
        Me.make_trans.ActiveLinkColor = System.Drawing.Color.Firebrick
        Me.make_trans.AutoSize = True
        Me.make_trans.LinkColor = System.Drawing.Color.MidnightBlue
        Me.make_trans.Location = New System.Drawing.Point(185, 22)
        Me.make_trans.Name = "make_trans"
        Me.make_trans.Size = New System.Drawing.Size(104, 13)
        Me.make_trans.TabIndex = 1
        Me.make_trans.TabStop = True
        Me.make_trans.Text = "Make an Translation"
        Me.make_trans.VisitedLinkColor = System.Drawing.Color.DarkRed
        '
        'lang_combo
        '
        Me.lang_combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lang_combo.FormattingEnabled = True
        Me.lang_combo.Items.AddRange(New Object() {"English"})
        Me.lang_combo.Location = New System.Drawing.Point(5, 19)
        Me.lang_combo.Name = "lang_combo"
        Me.lang_combo.Size = New System.Drawing.Size(121, 21)
        Me.lang_combo.TabIndex = 0
        '
        'Others
        '
        Me.Others.AutoScroll = True
        Me.Others.Controls.Add(Me.Group_color)
        Me.Others.Controls.Add(Me.Group_font)
        Me.Others.Location = New System.Drawing.Point(4, 23)
        Me.Others.Name = "Others"
        Me.Others.Padding = New System.Windows.Forms.Padding(3)
        Me.Others.Size = New System.Drawing.Size(419, 283)
        Me.Others.TabIndex = 1
        Me.Others.Text = "Others"
        Me.Others.UseVisualStyleBackColor = True
        '
        'Group_color
        '
        Me.Group_color.Controls.Add(Me.Panel2)
        Me.Group_color.Controls.Add(Me.Panel1)
        Me.Group_color.Dock = System.Windows.Forms.DockStyle.Top
        Me.Group_color.Location = New System.Drawing.Point(3, 90)
        Me.Group_color.Name = "Group_color"
        Me.Group_color.Size = New System.Drawing.Size(413, 100)
        Me.Group_color.TabIndex = 1
        Me.Group_color.TabStop = False
        Me.Group_color.Text = "Color"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.fColor_Custom_Button)
        Me.Panel2.Controls.Add(Me.FColor_Custom)
        Me.Panel2.Controls.Add(Me.fColor_Default)
        Me.Panel2.Controls.Add(Me.fcolor_custom_op)
        Me.Panel2.Controls.Add(Me.fcolor_default_op)
        Me.Panel2.Controls.Add(Me._fc)
        Me.Panel2.Location = New System.Drawing.Point(191, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(177, 82)
        Me.Panel2.TabIndex = 6
        '
        'fColor_Custom_Button
        '
        Me.fColor_Custom_Button.Enabled = False
        Me.fColor_Custom_Button.Location = New System.Drawing.Point(3, 59)
        Me.fColor_Custom_Button.Name = "fColor_Custom_Button"
        Me.fColor_Custom_Button.Size = New System.Drawing.Size(75, 20)
        Me.fColor_Custom_Button.TabIndex = 5
        Me.fColor_Custom_Button.Text = "Choose..."
        Me.fColor_Custom_Button.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.fColor_Custom_Button.UseVisualStyleBackColor = True
        '
        'FColor_Custom
        '
        Me.FColor_Custom.BackColor = System.Drawing.SystemColors.ControlText
        Me.FColor_Custom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FColor_Custom.Location = New System.Drawing.Point(96, 39)
        Me.FColor_Custom.Name = "FColor_Custom"
        Me.FColor_Custom.Size = New System.Drawing.Size(39, 17)
        Me.FColor_Custom.TabIndex = 4
        Me.FColor_Custom.TabStop = False
        '
        'fColor_Default
        '
        Me.fColor_Default.BackColor = System.Drawing.SystemColors.ControlText
        Me.fColor_Default.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fColor_Default.Location = New System.Drawing.Point(96, 16)
        Me.fColor_Default.Name = "fColor_Default"
        Me.fColor_Default.Size = New System.Drawing.Size(39, 17)
        Me.fColor_Default.TabIndex = 3
        Me.fColor_Default.TabStop = False
        '
        'fcolor_custom_op
        '
        Me.fcolor_custom_op.AutoSize = True
        Me.fcolor_custom_op.Location = New System.Drawing.Point(3, 39)
        Me.fcolor_custom_op.Name = "fcolor_custom_op"
        Me.fcolor_custom_op.Size = New System.Drawing.Size(60, 17)
        Me.fcolor_custom_op.TabIndex = 2
        Me.fcolor_custom_op.Text = "Custom"
        Me.fcolor_custom_op.UseVisualStyleBackColor = True
        '
        'fcolor_default_op
        '
        Me.fcolor_default_op.AutoSize = True
        Me.fcolor_default_op.Checked = True
        Me.fcolor_default_op.Location = New System.Drawing.Point(3, 16)
        Me.fcolor_default_op.Name = "fcolor_default_op"
        Me.fcolor_default_op.Size = New System.Drawing.Size(59, 17)
        Me.fcolor_default_op.TabIndex = 1
        Me.fcolor_default_op.TabStop = True
        Me.fcolor_default_op.Text = "Default"
        Me.fcolor_default_op.UseVisualStyleBackColor = True
        '
        '_fc
        '
        Me._fc.AutoSize = True
        Me._fc.Location = New System.Drawing.Point(2, 0)
        Me._fc.Name = "_fc"
        Me._fc.Size = New System.Drawing.Size(55, 13)
        Me._fc.TabIndex = 0
        Me._fc.Text = "Font Color"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Color_Custom_Button)
        Me.Panel1.Controls.Add(Me.Color_Custom)
        Me.Panel1.Controls.Add(Me.Color_Default)
        Me.Panel1.Controls.Add(Me.Color_Custom_Op)
        Me.Panel1.Controls.Add(Me.Color_Default_Op)
        Me.Panel1.Controls.Add(Me._BGC)
        Me.Panel1.Location = New System.Drawing.Point(6, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(179, 82)
        Me.Panel1.TabIndex = 1
        '
        'Color_Custom_Button
        '
        Me.Color_Custom_Button.Enabled = False
        Me.Color_Custom_Button.Location = New System.Drawing.Point(3, 59)
        Me.Color_Custom_Button.Name = "Color_Custom_Button"
        Me.Color_Custom_Button.Size = New System.Drawing.Size(75, 20)
        Me.Color_Custom_Button.TabIndex = 5
        Me.Color_Custom_Button.Text = "Choose..."
        Me.Color_Custom_Button.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Color_Custom_Button.UseVisualStyleBackColor = True
        '
        'Color_Custom
        '
        Me.Color_Custom.BackColor = System.Drawing.SystemColors.Window
        Me.Color_Custom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Color_Custom.Location = New System.Drawing.Point(96, 39)
        Me.Color_Custom.Name = "Color_Custom"
        Me.Color_Custom.Size = New System.Drawing.Size(39, 17)
        Me.Color_Custom.TabIndex = 4
        Me.Color_Custom.TabStop = False
        '
        'Color_Default
        '
        Me.Color_Default.BackColor = System.Drawing.SystemColors.Window
        Me.Color_Default.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Color_Default.Location = New System.Drawing.Point(96, 16)
        Me.Color_Default.Name = "Color_Default"
        Me.Color_Default.Size = New System.Drawing.Size(39, 17)
        Me.Color_Default.TabIndex = 3
        Me.Color_Default.TabStop = False
        '
        'Color_Custom_Op
        '
        Me.Color_Custom_Op.AutoSize = True
        Me.Color_Custom_Op.Location = New System.Drawing.Point(3, 39)
        Me.Color_Custom_Op.Name = "Color_Custom_Op"
        Me.Color_Custom_Op.Size = New System.Drawing.Size(60, 17)
        Me.Color_Custom_Op.TabIndex = 2
        Me.Color_Custom_Op.Text = "Custom"
        Me.Color_Custom_Op.UseVisualStyleBackColor = True
        '
        'Color_Default_Op
        '
        Me.Color_Default_Op.AutoSize = True
        Me.Color_Default_Op.Checked = True
        Me.Color_Default_Op.Location = New System.Drawing.Point(3, 16)
        Me.Color_Default_Op.Name = "Color_Default_Op"
        Me.Color_Default_Op.Size = New System.Drawing.Size(59, 17)
        Me.Color_Default_Op.TabIndex = 1
        Me.Color_Default_Op.TabStop = True
        Me.Color_Default_Op.Text = "Default"
        Me.Color_Default_Op.UseVisualStyleBackColor = True
        '
        '_BGC
        '
        Me._BGC.AutoSize = True
        Me._BGC.Location = New System.Drawing.Point(2, 0)
        Me._BGC.Name = "_BGC"
        Me._BGC.Size = New System.Drawing.Size(92, 13)
        Me._BGC.TabIndex = 0
        Me._BGC.Text = "Background Color"
        '
        'Group_font
        '
        Me.Group_font.Controls.Add(Me.font_find)
        Me.Group_font.Controls.Add(Me._preview)
        Me.Group_font.Dock = System.Windows.Forms.DockStyle.Top
        Me.Group_font.Location = New System.Drawing.Point(3, 3)
        Me.Group_font.Name = "Group_font"
        Me.Group_font.Size = New System.Drawing.Size(413, 87)
        Me.Group_font.TabIndex = 8
        Me.Group_font.TabStop = False
        Me.Group_font.Text = "Default Font"
        '
        'font_find
        '
        Me.font_find.Location = New System.Drawing.Point(5, 22)
        Me.font_find.Name = "font_find"
        Me.font_find.Size = New System.Drawing.Size(75, 23)
        Me.font_find.TabIndex = 1
        Me.font_find.Text = "Select Font"
        Me.font_find.UseVisualStyleBackColor = True
        '
        '_preview
        '
        Me._preview.Controls.Add(Me.font_preview)
        Me._preview.Dock = System.Windows.Forms.DockStyle.Right
        Me._preview.Location = New System.Drawing.Point(244, 16)
        Me._preview.Name = "_preview"
        Me._preview.Size = New System.Drawing.Size(166, 68)
        Me._preview.TabIndex = 0
        Me._preview.TabStop = False
        Me._preview.Text = "Preview"
        '
        'font_preview
        '
        Me.font_preview.AutoSize = True
        Me.font_preview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.font_preview.Location = New System.Drawing.Point(3, 16)
        Me.font_preview.Name = "font_preview"
        Me.font_preview.Size = New System.Drawing.Size(58, 13)
        Me.font_preview.TabIndex = 0
        Me.font_preview.Text = "Notepad X"
        '
        '_as
        '
        Me._as.Controls.Add(Me.ext_save)
        Me._as.Controls.Add(Me.ext_add)
        Me._as.Controls.Add(Me.ext_remove)
        Me._as.Controls.Add(Me.newExt)
        Me._as.Controls.Add(Me.extList)
        Me._as.Location = New System.Drawing.Point(4, 23)
        Me._as.Name = "_as"
        Me._as.Size = New System.Drawing.Size(419, 283)
        Me._as.TabIndex = 2
        Me._as.Text = "Extensions"
        Me._as.UseVisualStyleBackColor = True
        '
        'ext_save
        '
        Me.ext_save.Image = Global.Notepad_X.My.Resources.Resources.disk
        Me.ext_save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ext_save.Location = New System.Drawing.Point(8, 252)
        Me.ext_save.Name = "ext_save"
        Me.ext_save.Size = New System.Drawing.Size(86, 24)
        Me.ext_save.TabIndex = 6
        Me.ext_save.Text = "Save"
        Me.ext_save.UseVisualStyleBackColor = True
        '
        'ext_add
        '
        Me.ext_add.Image = Global.Notepad_X.My.Resources.Resources.add
        Me.ext_add.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ext_add.Location = New System.Drawing.Point(8, 194)
        Me.ext_add.Name = "ext_add"
        Me.ext_add.Size = New System.Drawing.Size(86, 24)
        Me.ext_add.TabIndex = 5
        Me.ext_add.Text = "Add"
        Me.ext_add.UseVisualStyleBackColor = True
        '
        'ext_remove
        '
        Me.ext_remove.Image = Global.Notepad_X.My.Resources.Resources.delete
        Me.ext_remove.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ext_remove.Location = New System.Drawing.Point(8, 223)
        Me.ext_remove.Name = "ext_remove"
        Me.ext_remove.Size = New System.Drawing.Size(86, 24)
        Me.ext_remove.TabIndex = 4
        Me.ext_remove.Text = "Remove"
        Me.ext_remove.UseVisualStyleBackColor = True
        '
        'newExt
        '
        Me.newExt.AsciiOnly = True
        Me.newExt.Culture = New System.Globalization.CultureInfo("")
        Me.newExt.Location = New System.Drawing.Point(100, 196)
        Me.newExt.Mask = ".AAAAAAAAAA"
        Me.newExt.Name = "newExt"
        Me.newExt.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.newExt.Size = New System.Drawing.Size(75, 20)
        Me.newExt.TabIndex = 3
        '
        'extList
        '
        Me.extList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._ext})
        Me.extList.Dock = System.Windows.Forms.DockStyle.Top
        Me.extList.FullRowSelect = True
        Me.extList.Location = New System.Drawing.Point(0, 0)
        Me.extList.Name = "extList"
        Me.extList.Size = New System.Drawing.Size(419, 188)
        Me.extList.TabIndex = 1
        Me.extList.UseCompatibleStateImageBehavior = False
        Me.extList.View = System.Windows.Forms.View.Details
        '
        '_ext
        '
        Me._ext.Text = "Extension"
        Me._ext.Width = 122
        '
        'Options
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(427, 310)
        Me.Controls.Add(Me.TabControl1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Options"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        Me.TabControl1.ResumeLayout(False)
        Me.General.ResumeLayout(False)
        Me.group_text.ResumeLayout(False)
        Me.group_text.PerformLayout()
        Me.group_others.ResumeLayout(False)
        Me.group_others.PerformLayout()
        Me.lang_group.ResumeLayout(False)
        Me.lang_group.PerformLayout()
        Me.Others.ResumeLayout(False)
        Me.Group_color.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.FColor_Custom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fColor_Default, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Color_Custom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Color_Default, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group_font.ResumeLayout(False)
        Me._preview.ResumeLayout(False)
        Me._preview.PerformLayout()
        Me._as.ResumeLayout(False)
        Me._as.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents General As System.Windows.Forms.TabPage
    Friend WithEvents Others As System.Windows.Forms.TabPage
    Friend WithEvents lang_group As System.Windows.Forms.GroupBox
    Friend WithEvents lang_combo As System.Windows.Forms.ComboBox
    Friend WithEvents group_others As System.Windows.Forms.GroupBox
    Friend WithEvents En_atstartup As System.Windows.Forms.CheckBox
    Friend WithEvents En_tray As System.Windows.Forms.CheckBox
    Friend WithEvents group_text As System.Windows.Forms.GroupBox
    Friend WithEvents En_RTFtoolbox As System.Windows.Forms.CheckBox
    Friend WithEvents En_URL As System.Windows.Forms.CheckBox
    Friend WithEvents make_trans As System.Windows.Forms.LinkLabel
    Friend WithEvents Group_color As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Color_Custom_Button As System.Windows.Forms.Button
    Friend WithEvents Color_Custom As System.Windows.Forms.PictureBox
    Friend WithEvents Color_Default As System.Windows.Forms.PictureBox
    Friend WithEvents Color_Custom_Op As System.Windows.Forms.RadioButton
    Friend WithEvents Color_Default_Op As System.Windows.Forms.RadioButton
    Friend WithEvents _BGC As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents fColor_Custom_Button As System.Windows.Forms.Button
    Friend WithEvents FColor_Custom As System.Windows.Forms.PictureBox
    Friend WithEvents fColor_Default As System.Windows.Forms.PictureBox
    Friend WithEvents fcolor_custom_op As System.Windows.Forms.RadioButton
    Friend WithEvents fcolor_default_op As System.Windows.Forms.RadioButton
    Friend WithEvents _fc As System.Windows.Forms.Label
    Friend WithEvents Group_font As System.Windows.Forms.GroupBox
    Friend WithEvents font_find As System.Windows.Forms.Button
    Friend WithEvents _preview As System.Windows.Forms.GroupBox
    Friend WithEvents font_preview As System.Windows.Forms.Label
    Friend WithEvents _br As System.Windows.Forms.Button
    Friend WithEvents _as As System.Windows.Forms.TabPage
    Friend WithEvents extList As System.Windows.Forms.ListView
    Friend WithEvents _ext As System.Windows.Forms.ColumnHeader
    Friend WithEvents ext_add As System.Windows.Forms.Button
    Friend WithEvents ext_remove As System.Windows.Forms.Button
    Friend WithEvents newExt As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ext_save As System.Windows.Forms.Button
End Class
