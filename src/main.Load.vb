' Restores the main editor window when it loads and connects its menus, toolbar buttons and tab
' strip to editing routines kept elsewhere in the class. main_Load runs in a fixed order. It finds
' the per-user folder under the AppData shell folder and reads the saved XML there. It then
' applies a non-English language, fills the recent-file and favourite entries and loads the
' colours. Next it opens the file named on the command line or an empty tab, and finally restores
' the window bounds, drag-and-drop and toolbar visibility. The recent list, favourites, colours
' and window bounds all live in My.Settings, so settings_savethen and save_fav write what this
' load reads back. The close handlers here store the favourites list through save_fav before they
' remove the favourites tab.
Partial Public Class main
    Inherits System.Windows.Forms.Form

    'declare string

    'FAV

    Private Sub Do_load_rec()
        If My.Settings.Rec_1 = Nothing Then
            r1.Visible = False
        Else
            If My.Computer.FileSystem.FileExists(My.Settings.Rec_1) Then

                r1.Text = My.Settings.Rec_1
                r1.Visible = True

            ElseIf Not My.Computer.FileSystem.FileExists(My.Settings.Rec_1) Then
                My.Settings.Rec_1 = ""
                r1.Visible = False
            End If
        End If
        If My.Settings.Rec_2 = Nothing Then
            r2.Visible = False
        Else
            If My.Computer.FileSystem.FileExists(My.Settings.Rec_2) Then

                r2.Text = My.Settings.Rec_2
                r2.Visible = True

            ElseIf Not My.Computer.FileSystem.FileExists(My.Settings.Rec_2) Then
                My.Settings.Rec_2 = ""
                r2.Visible = False
            End If
        End If
        If My.Settings.Rec_3 = Nothing Then
            r3.Visible = False
        Else
            If My.Computer.FileSystem.FileExists(My.Settings.Rec_3) Then

                r3.Text = My.Settings.Rec_3
                r3.Visible = True

            ElseIf Not My.Computer.FileSystem.FileExists(My.Settings.Rec_3) Then
                My.Settings.Rec_3 = ""
                r3.Visible = False
            End If
        End If
        If My.Settings.Rec_4 = Nothing Then
            r4.Visible = False
        Else
            If My.Computer.FileSystem.FileExists(My.Settings.Rec_4) Then

                r4.Text = My.Settings.Rec_4
                r4.Visible = True

            ElseIf Not My.Computer.FileSystem.FileExists(My.Settings.Rec_4) Then
                My.Settings.Rec_4 = ""
                r4.Visible = False
            End If
        End If
        If My.Settings.Rec_5 = Nothing Then
            r5.Visible = False
        Else
            If My.Computer.FileSystem.FileExists(My.Settings.Rec_5) Then

                r5.Text = My.Settings.Rec_5
                r5.Visible = True

            ElseIf Not My.Computer.FileSystem.FileExists(My.Settings.Rec_5) Then
                My.Settings.Rec_5 = ""
                r5.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the current window position and size into the four settings that main_Load applies at
    ''' its end. It makes no Save call itself.
    ''' </summary>
    Public Sub settings_savethen()
        My.Settings.Location_X = Me.Location.X
        My.Settings.Location_Y = Me.Location.Y
        My.Settings.Size_H = Me.Size.Height
        My.Settings.Size_W = Me.Size.Width
    End Sub
    ''' <summary>
    ''' Reads the text and background colours into Tcolor and Bcolor. The value "0" selects the
    ''' system default: the control fore colour or the window background. Any other value must hold
    ''' at least three semicolon-separated parts, each converted with CByte, so each must be a
    ''' number from 0 to 255. For example, "255;128;0" gives FromArgb(255, 128, 0) with full alpha.
    ''' A part such as 300, or fewer than three parts, throws, and nothing here catches it.
    ''' </summary>
    Private Sub loadColors()
        If My.Settings.Color_Font = "0" Then
            Tcolor = Windows.Forms.Control.DefaultForeColor
        Else
            Dim tmp_f() As String = My.Settings.Color_Font.Split(";")
            Tcolor = System.Drawing.Color.FromArgb(CByte(tmp_f(0)), CByte(tmp_f(1)), CByte(tmp_f(2)))
        End If
        If My.Settings.Color_Background = "0" Then
            Bcolor = SystemColors.Window
        Else
            Dim tmp_b() As String = My.Settings.Color_Background.Split(";")
            Bcolor = System.Drawing.Color.FromArgb(CByte(tmp_b(0)), CByte(tmp_b(1)), CByte(tmp_b(2)))
        End If
    End Sub
    ''' <summary>
    ''' Public wrapper that reapplies only the stored colours.
    ''' </summary>
    Public Sub reload_settings()
        loadColors()
    End Sub

    ''' <summary>
    ''' Both parameters are untyped, so file becomes a path through ToString. The file is parsed
    ''' once as an XmlDocument before its path goes to Read_Language_XML, so a malformed file throws
    ''' here and ends in the Catch instead of being applied. soft picks the reaction to a failure: 1
    ''' shows the error and falls back to "en", 0 falls back to "en" silently, and any other value
    ''' only shows the error. A missing file does nothing and keeps the current setting.
    ''' </summary>
    Private Sub load_language(ByVal file, ByVal soft)
        Dim sr As System.IO.StreamReader = Nothing
        Try
            If My.Computer.FileSystem.FileExists(file.ToString) Then
                sr = New IO.StreamReader(file.ToString, System.Text.UTF8Encoding.UTF8)
                Dim language As Xml.XmlTextReader = New System.Xml.XmlTextReader(sr)
                ' With no resolver, the parse does not fetch external resources named in the file.
                language.XmlResolver = Nothing
                Dim lng As Xml.XmlDocument = New Xml.XmlDocument
                lng.Load(language)
                ' The reader is closed before Read_Language_XML opens the same file by path. The
                ' Finally block closes it again when an exception skipped this line, and a second
                ' Close on a StreamReader is harmless.
                sr.Close()

                Read_Language_XML(file.ToString)
            End If
        Catch ex As Exception
            If soft = 1 Then
                ' The message carries the full exception text, stack trace included.
                MsgBox("Wrong language file! " + ex.ToString, MsgBoxStyle.Critical, "Error")
                My.Settings.Language = "en"
            ElseIf soft = 0 Then
                My.Settings.Language = "en"
            Else
                MsgBox("Wrong language file! " + ex.ToString, MsgBoxStyle.Critical, "Error")
            End If
        Finally
            If sr IsNot Nothing Then sr.Close()
        End Try
    End Sub
    Private Sub main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The per-user folder comes from the current user's Shell Folders registry key, with a
        ' fixed subfolder appended. The trailing backslash lets file names such as Notepad.xml be
        ' joined directly.
        appData = My.Computer.Registry.CurrentUser.OpenSubKey("Software").OpenSubKey("Microsoft").OpenSubKey("Windows").OpenSubKey("CurrentVersion").OpenSubKey("Explorer").OpenSubKey("Shell Folders").GetValue("AppData") & "\Notepad X\"
        If Not My.Computer.FileSystem.DirectoryExists(appData) Then My.Computer.FileSystem.CreateDirectory(appData)
        If My.Computer.FileSystem.FileExists(appData & "Notepad.xml") Then
            READ_XML()
        End If
        ' English needs no file. Any other value is passed as the language file path with soft 0,
        ' so a bad file silently resets the setting to "en".
        If My.Settings.Language = "en" Then
        Else
            load_language(My.Settings.Language, 0)
        End If
        Do_load_rec()
        Do_load_fav()
        loadColors()
        Try
            ' The command line is cut at every occurrence of quote_char.Text; an upper bound of 0
            ' means it was not found and an upper bound of 4 means five parts, with the file path
            ' taken from the fourth part (index 3). Any other count, or any exception here, opens
            ' an empty tab instead.
            Dim STR() As String = Split(Environment.CommandLine, quote_char.Text)
            If STR.GetUpperBound(0) = 0 Then
                newtab()
            ElseIf STR.GetUpperBound(0) = 4 Then
                Dim file As String = STR(3)
                ' An empty path, or a path of 1 to 3 characters, falls through both tests and
                ' opens no tab from this block.
                If file = "" Then
                ElseIf file.Length > 3 Then
                    ' The path is tried as given first, then under the program's own folder.
                    ' open_direct receives the path through the shared field tmp, so tmp must be
                    ' set before each call.
                    If My.Computer.FileSystem.FileExists(file) Then
                        tmp = file
                        open_direct()
                    ElseIf My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\" & file) = True Then
                        tmp = My.Application.Info.DirectoryPath & "\" & file
                        open_direct()
                    Else
                        newtab()
                    End If
                End If
            Else
                newtab()
            End If
        Catch ex As Exception
            newtab()
        End Try
        ' The bounds come back from the values settings_savethen stored. They are applied only
        ' after the first tab has been opened.
        Me.Size = New Point(My.Settings.Size_W, My.Settings.Size_H)
        Me.Location = New Point(My.Settings.Location_X, My.Settings.Location_Y)
        'setting drop
        Cpanel.AllowDrop = True
        Me.AllowDrop = True
        main_toolbox.AllowDrop = True
        ' The tab strip, the form and the main toolbar all share the same two drag handlers, so a
        ' file can be dropped anywhere on the window.
        AddHandler Cpanel.DragEnter, New DragEventHandler(AddressOf files_DragEnter)
        AddHandler Cpanel.DragDrop, New DragEventHandler(AddressOf files_DragDrop)
        AddHandler Me.DragEnter, New DragEventHandler(AddressOf files_DragEnter)
        AddHandler Me.DragDrop, New DragEventHandler(AddressOf files_DragDrop)
        AddHandler main_toolbox.DragEnter, New DragEventHandler(AddressOf files_DragEnter)
        AddHandler main_toolbox.DragDrop, New DragEventHandler(AddressOf files_DragDrop)

        ' The tray icon follows opt_tray either way. tool_rtf, by contrast, is only ever shown
        ' here and never hidden, so it keeps its designer visibility when opt_alwaysRTF is off.
        If My.Settings.opt_tray = True Then
            trayIcon.Visible = True
        Else
            trayIcon.Visible = False
        End If

        If My.Settings.opt_alwaysRTF = True Then
            tool_rtf.Visible = True
        End If

        If My.Settings.Ruler = True Then
        End If
        ' Mono sizes a ToolStripTextBox from its text and ignores its Size, so the boxes of the find,
        ' replace and rename bars keep the designer's width of 100 through their TextBox.
        For Each box As ToolStripTextBox In {tool_find_text, tool_replace_original, tool_replace_new, tool_rename_name}
            box.TextBox.MinimumSize = New Size(100, 0)
        Next
    End Sub
    Private Sub Tool_save_as_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tool_save_as.Click
        save_as()
    End Sub
    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Edit_Paste.Click
        Paste()
    End Sub
    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Edit_SelectAll.Click
        SelectAll()
    End Sub
    Private Sub menu_cut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Edit_Cut.Click
        Cut()
    End Sub
    Private Sub Menu_copy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Edit_Copy.Click
        Copy()
    End Sub
    Private Sub Menu_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_File_Save.Click
        save()
    End Sub
    Private Sub Menu_save_as_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_File_Save_As.Click
        save_as()
    End Sub
    Private Sub Menu_new_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_File_New.Click
        newtab()
    End Sub
    Private Sub Menu_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_File_Open.Click
        open()
    End Sub


    ''' <summary>
    ''' noNEW is set before Close, so it is already true while the form's closing events run. The
    ''' Exit menu item closes through here.
    ''' </summary>
    Private Sub close_me()
        noNEW = True
        Me.Close()
    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_File_Exit.Click
        'invoking the closing event manually
        close_me()
    End Sub

    ''' <summary>
    ''' While the favourites tab is open, a double-click anywhere on the tab strip saves and closes
    ''' that tab rather than a document tab.
    ''' </summary>
    Private Sub Cpanel_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Cpanel.MouseDoubleClick
        If Cpanel.TabPages.Contains(fav_tab) Then
            save_fav()
            Cpanel.TabPages.Remove(fav_tab)
        Else
            closetab()
        End If
    End Sub

    ''' <summary>
    ''' Keeps at least one tab: when the strip becomes empty, a new tab is made before tabrefresh
    ''' runs for the new selection.
    ''' </summary>
    Private Sub Cpanel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cpanel.SelectedIndexChanged
        If Cpanel.TabCount = 0 Then newtab()
        tabrefresh()
    End Sub

    ''' <summary>
    ''' Each formatting button forwards to a routine of the same purpose with no arguments.
    ''' </summary>
    Private Sub rtf_bold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtf_bold.Click
        bold()
    End Sub
    Private Sub rtf_italic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtf_italic.Click
        italic()
    End Sub
    Private Sub rtf_underline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtf_underline.Click
        underline()
    End Sub
    Private Sub rtf_strikeout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtf_strikeout.Click
        Strikeout()
    End Sub
    Private Sub rtf_left_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtf_left.Click
        left_()
    End Sub
    Private Sub rtf_center_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtf_center.Click
        center()
    End Sub
    Private Sub rtf_right_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtf_right.Click
        right_()
    End Sub
    Private Sub rtf_boulets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtf_bullets.Click
        bullets()
    End Sub
    Private Sub rtf_color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtf_color.Click
        color()
    End Sub
    Private Sub rtf_font_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtf_font.Click
        font_()
    End Sub

    ''' <summary>
    ''' Same rule as the double-click: when the favourites tab is present, it is saved and closed
    ''' instead of the current document tab.
    ''' </summary>
    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Tabs_Close.Click
        If Cpanel.TabPages.Contains(fav_tab) Then
            save_fav()
            Cpanel.TabPages.Remove(fav_tab)
        Else
            closetab()
        End If
    End Sub
    ''' <summary>
    ''' Blanks all ten slots when the list holds fewer than ten items, then writes the first n items
    ''' into Fav_1 to Fav_n for n from 1 to 10, so the slots above n end empty. A list of more than
    ''' ten items writes no slot at all. For example, with 3 items Fav_4 to Fav_10 are blanked.
    ''' </summary>
    Private Sub save_fav()
        If lb.Items.Count < 10 Then
            My.Settings.Fav_1 = ""
            My.Settings.Fav_2 = ""
            My.Settings.Fav_3 = ""
            My.Settings.Fav_4 = ""
            My.Settings.Fav_5 = ""
            My.Settings.Fav_6 = ""
            My.Settings.Fav_7 = ""
            My.Settings.Fav_8 = ""
            My.Settings.Fav_9 = ""
            My.Settings.Fav_10 = ""
        End If
        If lb.Items.Count = 10 Then
            My.Settings.Fav_1 = lb.Items(0)
            My.Settings.Fav_2 = lb.Items(1)
            My.Settings.Fav_3 = lb.Items(2)
            My.Settings.Fav_4 = lb.Items(3)
            My.Settings.Fav_5 = lb.Items(4)
            My.Settings.Fav_6 = lb.Items(5)
            My.Settings.Fav_7 = lb.Items(6)
            My.Settings.Fav_8 = lb.Items(7)
            My.Settings.Fav_9 = lb.Items(8)
            My.Settings.Fav_10 = lb.Items(9)
        ElseIf lb.Items.Count = 9 Then
            My.Settings.Fav_1 = lb.Items(0)
            My.Settings.Fav_2 = lb.Items(1)
            My.Settings.Fav_3 = lb.Items(2)
            My.Settings.Fav_4 = lb.Items(3)
            My.Settings.Fav_5 = lb.Items(4)
            My.Settings.Fav_6 = lb.Items(5)
            My.Settings.Fav_7 = lb.Items(6)
            My.Settings.Fav_8 = lb.Items(7)
            My.Settings.Fav_9 = lb.Items(8)
        ElseIf lb.Items.Count = 8 Then
            My.Settings.Fav_1 = lb.Items(0)
            My.Settings.Fav_2 = lb.Items(1)
            My.Settings.Fav_3 = lb.Items(2)
            My.Settings.Fav_4 = lb.Items(3)
            My.Settings.Fav_5 = lb.Items(4)
            My.Settings.Fav_6 = lb.Items(5)
            My.Settings.Fav_7 = lb.Items(6)
            My.Settings.Fav_8 = lb.Items(7)
        ElseIf lb.Items.Count = 7 Then
            My.Settings.Fav_1 = lb.Items(0)
            My.Settings.Fav_2 = lb.Items(1)
            My.Settings.Fav_3 = lb.Items(2)
            My.Settings.Fav_4 = lb.Items(3)
            My.Settings.Fav_5 = lb.Items(4)
            My.Settings.Fav_6 = lb.Items(5)
            My.Settings.Fav_7 = lb.Items(6)
        ElseIf lb.Items.Count = 6 Then
            My.Settings.Fav_1 = lb.Items(0)
            My.Settings.Fav_2 = lb.Items(1)
            My.Settings.Fav_3 = lb.Items(2)
            My.Settings.Fav_4 = lb.Items(3)
            My.Settings.Fav_5 = lb.Items(4)
            My.Settings.Fav_6 = lb.Items(5)
        ElseIf lb.Items.Count = 5 Then
            My.Settings.Fav_1 = lb.Items(0)
            My.Settings.Fav_2 = lb.Items(1)
            My.Settings.Fav_3 = lb.Items(2)
            My.Settings.Fav_4 = lb.Items(3)
            My.Settings.Fav_5 = lb.Items(4)
        ElseIf lb.Items.Count = 4 Then
            My.Settings.Fav_1 = lb.Items(0)
            My.Settings.Fav_2 = lb.Items(1)
            My.Settings.Fav_3 = lb.Items(2)
            My.Settings.Fav_4 = lb.Items(3)
        ElseIf lb.Items.Count = 3 Then
            My.Settings.Fav_1 = lb.Items(0)
            My.Settings.Fav_2 = lb.Items(1)
            My.Settings.Fav_3 = lb.Items(2)
        ElseIf lb.Items.Count = 2 Then
            My.Settings.Fav_1 = lb.Items(0)
            My.Settings.Fav_2 = lb.Items(1)
        ElseIf lb.Items.Count = 1 Then
            My.Settings.Fav_1 = lb.Items(0)
        End If
        ' The list is persisted at once, and Do_load_fav rebuilds the favourites from the slots
        ' just written.
        My.Settings.Save()
        Do_load_fav()
        ' Every caller removes the favourites tab next.
        If Cpanel.SelectedTab Is fav_tab Then tableave()
    End Sub
    ''' <summary>
    ''' Saves and removes the favourites tab, then closes the document tabs. With no tabs it makes
    ''' one, and with one tab it closes that tab. Otherwise it closes tabs from the last one down.
    ''' For example, with three tabs it closes index 2, then index 1. On reaching one tab, it
    ''' selects index 0 and closes it in the same pass.
    ''' </summary>
    Private Sub close_all()
        If Cpanel.TabPages.Contains(fav_tab) Then
            save_fav()
            Cpanel.TabPages.Remove(fav_tab)
        End If
        noNEW = True
        Select Case Cpanel.TabCount
            Case Is = 0 : newtab()
            Case Is = 1 : closetab()
            Case Else
                noNEW = True
                While Not Cpanel.TabCount = 1
                    ' Each pass selects the last tab before calling closetab, so the tabs go from
                    ' right to left.
                    Cpanel.SelectTab(Cpanel.TabCount - 1)
                    closetab()
                    If Cpanel.TabCount = 1 Then
                        Cpanel.SelectTab(0)
                        closetab()
                    End If
                End While
        End Select
    End Sub
    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Tabs_Close_All.Click
        close_all()
    End Sub


    ''' <summary>
    ''' Closing a bar only hides it, so its boxes keep their text until the bar is shown again.
    ''' </summary>
    Private Sub tool_find_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tool_find_close.Click
        tool_find.Visible = False
    End Sub
    Private Sub tool_replace_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tool_replace_close.Click
        tool_replace.Visible = False
    End Sub
    Private Sub tool_rename_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tool_rename_close.Click
        tool_rename.Visible = False
    End Sub

    ''' <summary>
    ''' Find opens with tool_find_next disabled, so the Next button stays off until other code
    ''' enables it.
    ''' </summary>
    Private Sub FindToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Edit_Find.Click
        tool_find.Visible = True
        tool_find_next.Enabled = False
    End Sub
    Private Sub FindAndReplaceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Edit_Replace.Click
        tool_replace.Visible = True
    End Sub
    Private Sub RenameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Tabs_Rename.Click
        tool_rename.Visible = True
        ' Prefills the rename box with the selected tab's current title.
        tool_rename_name.Text = Cpanel.SelectedTab.Text
    End Sub
    Private Sub Menu_undo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Edit_Undo.Click
        Undo()
    End Sub
    Private Sub Menu_redo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Edit_Redo.Click
        Redo()
    End Sub

    ''' <summary>
    ''' Toggles the favourites tab. The menu opens it through create_fav_tab, or, when it is already
    ''' open, saves the list and closes it like the other close paths.
    ''' </summary>
    Private Sub OrganizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Favourites_Organize.Click
        If Not Cpanel.TabPages.Contains(fav_tab) Then
            create_fav_tab()
        Else
            save_fav()
            Cpanel.TabPages.Remove(fav_tab)

        End If
    End Sub

End Class
