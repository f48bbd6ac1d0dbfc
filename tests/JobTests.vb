Imports Microsoft.Win32

''' <summary>One test for each job of JOBS.md, driven through the main form's own menus and bars.</summary>
Public Class JobTests
    Inherits Harness

    ''' <summary>
    ''' A fresh start shows exactly one empty tab named "Document 1", the window title follows it,
    ''' and the program's AppData folder under the temporary Root already exists.
    ''' </summary>
    <Fact>
    Public Sub Job01_StartShowsOneEmptyTab()
        Assert.Equal(1, Form.Cpanel.TabCount)
        Assert.Equal("Document 1", Form.Cpanel.SelectedTab.Text)
        Assert.Equal("Document 1 - Notepad X 0.8.6", Form.Text)
        Assert.True(Directory.Exists(AppData))
        Assert.Equal("", Editor().Text)
    End Sub

    ''' <summary>
    ''' Runs the program as a separate process with a file name on its command line. It passes only
    ''' when a window titled for that file appears within 60 seconds.
    ''' </summary>
    <Fact>
    Public Sub Job02_FileOnTheCommandLineOpensInATab()
        NewFile("notes.txt", "from the command line")
        ' Relative to Repo, the checkout found four levels above the test binaries; the script
        ' receives "notes.txt" as a relative name, so it resolves against the working folder Root.
        Dim start As String = Path.Combine(Repo, "stubs", "notepadx")
        ' With settings of its own: it neither reads nor changes the user.config of the user's own runs.
        Dim run As Process = Process.Start(New ProcessStartInfo("env", "XDG_DATA_HOME=""" & Root & """ sh """ & start & """ notes.txt") With {.WorkingDirectory = Root, .UseShellExecute = False, .RedirectStandardError = True, .RedirectStandardOutput = True})
        Try
            ' xdotool exits with 0 only when a window matches the anchored title pattern, so each
            ' poll is a plain yes/no until the 60-second limit.
            Assert.True(WaitFor(Function()
                                    Dim find As Process = Process.Start(New ProcessStartInfo("xdotool", "search --name ""^notes.txt - Notepad X 0.8.6$""") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                                    find.WaitForExit()
                                    Return find.ExitCode = 0
                                End Function, 60))
        Finally
            ' A process still running is killed so it cannot outlive the test. One that already
            ' exited has its output written to the test log, which shows why no window came up.
            If Not run.HasExited Then run.Kill() Else Console.WriteLine(run.StandardOutput.ReadToEnd() & run.StandardError.ReadToEnd())
        End Try
    End Sub

    ''' <summary>
    ''' Ruler is switched on before New, so the new tab is built with a line-number control, and
    ''' that control must be bound to the same editor that Editor() finds.
    ''' </summary>
    <Fact>
    Public Sub Job03_NewTabHasAnEditorAndLineNumbers()
        Settings.Ruler = True
        Form.Menu_File_New.PerformClick()
        Assert.Equal(2, Form.Cpanel.TabCount)
        Assert.Equal("Document 2", Form.Cpanel.SelectedTab.Text)
        Assert.Single(Form.Cpanel.SelectedTab.Controls.OfType(Of RichTextBoxPrintCtrl)())
        Assert.Same(Editor(), Form.Cpanel.SelectedTab.Controls.OfType(Of LineNumbers_For_RichTextBox)().Single().ParentRichTextBox)
    End Sub

    ''' <summary>
    ''' Two files are chosen in one Open dialog. With the one starting tab that makes three tabs,
    ''' and the .rtf one must be loaded as rich text, not shown as raw markup.
    ''' </summary>
    <Fact>
    Public Sub Job04_OpenPutsEachFileInItsOwnTab()
        Dim plain As String = NewFile("plain.txt", "plain text")
        Dim rich As String = NewFile("rich.rtf", "{\rtf1\ansi {\b bold} words}")
        ' The file box gets both quoted paths, as a multi-select is typed, and Prompts then clicks
        ' Open.
        Using p As New Prompts() With {.FileName = """" & plain & """ """ & rich & """"}
            Form.Menu_File_Open.PerformClick()
        End Using
        Assert.Equal(3, Form.Cpanel.TabCount)
        Dim names As String() = Form.Cpanel.TabPages.Cast(Of TabPage)().Select(Function(t) t.Text).ToArray()
        Assert.Contains("plain.txt", names)
        Assert.Contains("rich.rtf", names)
        Form.Cpanel.SelectTab(Array.IndexOf(names, "rich.rtf"))
        Assert.Equal("bold words", Editor().Text.Trim())
        ' Either the bold run is still the formatting at the caret, or the control's RTF still
        ' carries a bold mark. Either one shows the formatting survived the load.
        Assert.True(Editor().SelectionFont.Bold OrElse Editor().Rtf.Contains("\b"))
        Assert.Equal(rich, TabPath())
        ' Both files go to the recent list, and the order they are opened in is not fixed, so the
        ' plain file may be in either of the first two slots.
        Assert.Contains(plain, {Settings.Rec_1, Settings.Rec_2})
    End Sub

    ''' <summary>
    ''' The file changes on disk after it opens, and Reload must show the new contents rather than
    ''' the text held in the tab.
    ''' </summary>
    <Fact>
    Public Sub Job05_ReloadReadsTheFileAgain()
        Dim file As String = OpenRecent("a.txt", "first")
        IO.File.WriteAllText(file, "second")
        Form.Menu_File_Reload.PerformClick()
        Assert.Equal("second", Editor().Text)
    End Sub

    ''' <summary>
    ''' Editing adds "*" to the tab name and a successful Save removes it. A tab whose file has
    ''' vanished makes Save behave like Save As.
    ''' </summary>
    <Fact>
    Public Sub Job06_SaveWritesToTheTabsPath()
        Dim file As String = OpenRecent("a.txt", "first")
        Editor().Text = "changed"
        ' The star comes from the change to the editor text alone; nothing has been written to
        ' disk yet.
        Assert.Equal("a.txt*", Form.Cpanel.SelectedTab.Text)
        Form.Menu_File_Save.PerformClick()
        Assert.Equal("changed", IO.File.ReadAllText(file))
        Assert.Equal("a.txt", Form.Cpanel.SelectedTab.Text)
        ' With the file gone from the disk, Save asks for a name.
        IO.File.Delete(file)
        Editor().Text = "again"
        Dim other As String = Path.Combine(Root, "b.txt")
        ' Without this Prompts the file dialog would stay open and block the test, since Save
        ' falls back to asking for a name.
        Using p As New Prompts() With {.FileName = other}
            Form.Menu_File_Save.PerformClick()
        End Using
        Assert.Equal("again", IO.File.ReadAllText(other))
        Assert.Equal("b.txt", Form.Cpanel.SelectedTab.Text)
    End Sub

    ''' <summary>
    ''' Save As on an unsaved document writes the file, renames the tab, shows the full path in the
    ''' tab's LinkLabel and puts the path first in the recent list.
    ''' </summary>
    <Fact>
    Public Sub Job07_SaveAsWritesAndRenamesTheTab()
        Editor().Text = "new text"
        Dim file As String = Path.Combine(Root, "saved.txt")
        Using p As New Prompts() With {.FileName = file}
            Form.Menu_File_Save_As.PerformClick()
        End Using
        Assert.Equal("new text", IO.File.ReadAllText(file))
        Assert.Equal("saved.txt", Form.Cpanel.SelectedTab.Text)
        Assert.Equal(file, TabPath())
        Assert.Equal(file, Settings.Rec_1)
    End Sub

    ''' <summary>
    ''' r1 is only available while Rec_1 holds a path. Clear empties the setting to "" and hides the
    ''' entry again.
    ''' </summary>
    <Fact>
    Public Sub Job08_RecentOpensAndClears()
        Settings.Rec_1 = NewFile("recent.txt", "again")
        Assert.True(Form.r1.Available)
        Form.r1.PerformClick()
        Assert.Equal("recent.txt", Form.Cpanel.SelectedTab.Text)
        Assert.Equal("again", Editor().Text)
        Form.Menu_File_Clear.PerformClick()
        Assert.Equal("", Settings.Rec_1)
        Assert.False(Form.r1.Available)
    End Sub

    ''' <summary>
    ''' Sends 150 numbered lines through Print, then Preview, then Print again, so a print that
    ''' follows a preview is checked too. A printed job must reach the PDF printer with every line
    ''' in order over at least three pages.
    ''' </summary>
    <Fact>
    Public Sub Job09_PrintPrintsEveryLineAndPreviewShowsThePages()
        ' Each line is unique thanks to its three-digit number, so finding the lines one after
        ' another in the PDF text proves both that none was lost and that their order held.
        Dim lines As String() = Enumerable.Range(1, 150).Select(Function(i) "Line " & i.ToString("000") & " The quick brown fox jumps over the lazy dog.").ToArray()
        Editor().Text = String.Join(vbLf, lines)
        Dim pages, firstPage As Integer
        ' After the first page, main's checkPrint tells how many lines that page laid out.
        AddHandler Form.PrintDocument1.PrintPage, Sub(s, e)
                                                      pages += 1
                                                      If pages = 1 Then firstPage = Editor().Text.Substring(0, CInt(Prompts.Field(Form, "checkPrint"))).TrimEnd(CChar(vbLf)).Split(CChar(vbLf)).Length
                                                  End Sub
        Dim pdf As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        For Each menu As ToolStripMenuItem In {Form.Menu_File_Print, Form.Menu_File_Preview, Form.Menu_File_Print}
            ' Files already present are recorded, so only the PDF this job creates is read
            ' afterwards.
            Dim before As String() = If(Directory.Exists(pdf), Directory.GetFiles(pdf, "*.pdf"), {})
            Dim shown As Printing.PreviewPageInfo() = Nothing
            Dim image As Bitmap = Nothing
            pages = 0
            ' Only the preview dialog gets this handler's work. It forces the preview to render,
            ' reads the page list, and copies the first page's image for the pixel checks made
            ' after the dialog closes.
            Using New Prompts() With {.OnForm = Sub(f)
                                                    Dim preview As PrintPreviewDialog = TryCast(f, PrintPreviewDialog)
                                                    If preview Is Nothing Then Return
                                                    preview.PrintPreviewControl.Refresh()
                                                    shown = CType(Prompts.Field(preview.PrintPreviewControl, "page_infos"), Printing.PreviewPageInfo())
                                                    image = New Bitmap(shown(0).Image)
                                                End Sub}
                menu.PerformClick()
            End Using
            If menu Is Form.Menu_File_Preview Then
                ' The pages counted by PrintPage while rendering the preview must equal the pages
                ' the preview holds.
                Assert.Equal(pages, shown.Length)
                ' The first page's image (a pixel to a hundredth of an inch) holds a row of text for
                ' each line laid out on it, from the top left corner of the margins at (100, 100).
                Dim inked As Func(Of Integer, Integer, Boolean) = Function(x, y) image.GetPixel(x, y).GetBrightness() < 0.5
                Dim rows As Integer() = Enumerable.Range(0, image.Height).Where(Function(y) Enumerable.Range(0, image.Width).Any(Function(x) inked(x, y))).ToArray()
                ' Runs of adjacent inked rows are counted: a row begins a run when it is the first
                ' inked row or the row just above it is not inked. Rows 100-111 and 118-129, for
                ' example, give two runs, so two lines of text.
                Assert.Equal(firstPage, rows.Where(Function(y, i) i = 0 OrElse rows(i - 1) <> y - 1).Count())
                ' The first inked row and column must fall within 10 hundredths of an inch of the
                ' 100,100 margin corner.
                Assert.InRange(rows.First(), 100, 110)
                Assert.InRange(Enumerable.Range(0, image.Width).First(Function(x) rows.Any(Function(y) inked(x, y))), 100, 110)
                Continue For
            End If
            ' CUPS-PDF makes its folder with its first file, and writes the file a while after the
            ' job is sent; it is read once complete.
            Dim text As String = Nothing
            Assert.True(WaitFor(Function()
                                    If Not Directory.Exists(pdf) Then Return False
                                    ' Except(before) leaves only new files. Until the printer has
                                    ' finished, none may exist yet, or pdftotext may return text
                                    ' lacking the last line, so the poll retries.
                                    Dim made As String = Directory.GetFiles(pdf, "*.pdf").Except(before).FirstOrDefault()
                                    If made Is Nothing Then Return False
                                    Dim read As Process = Process.Start(New ProcessStartInfo("pdftotext", """" & made & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
                                    text = read.StandardOutput.ReadToEnd()
                                    read.WaitForExit()
                                    Return text.Contains(lines.Last())
                                End Function, 60))
            Dim at As Integer = 0
            For Each line As String In lines
                at = text.IndexOf(line, at)
                Assert.True(at >= 0, line)
            Next
            ' At least three pages proves the 150 lines really flowed across several pages.
            Assert.True(pages >= 3)
        Next
    End Sub

    ''' <summary>
    ''' Exit with unsaved text asks once, is answered No and so discards the text, closes the form,
    ''' removes the tray icon and writes the window size to Notepad.xml in AppData.
    ''' </summary>
    <Fact>
    Public Sub Job10_ExitClosesTabsAndWritesSettings()
        Editor().Text = "unsaved"
        ' The editor has focus, so the exit starts from a live editing state, as a user's would.
        Editor().Focus()
        Assert.True(Form.trayIcon.Visible)
        Using p As New Prompts(DialogResult.No)
            Form.Menu_File_Exit.PerformClick()
            ' Exactly one message, with that exact text, is expected: one question for the one
            ' changed tab.
            Assert.Equal({"Do you want to save ?"}, p.Seen)
        End Using
        Assert.True(Form.IsDisposed)
        Assert.False(Form.trayIcon.Visible)
        Dim xml As New Xml.XmlDocument()
        xml.Load(AppData & "Notepad.xml")
        ' The XML value is compared with the live setting, so the file must hold what the settings
        ' held at exit, whatever the default size is.
        Assert.Equal(CStr(Settings.Size_W), xml.SelectSingleNode("Options/General/Size_W").InnerText)
    End Sub

    ''' <summary>
    ''' Text set through SelectedText is one edit that Undo must remove completely and Redo must
    ''' restore.
    ''' </summary>
    <Fact>
    Public Sub Job11_UndoAndRedo()
        Editor().SelectedText = "typed"
        Form.Menu_Edit_Undo.PerformClick()
        Assert.Equal("", Editor().Text)
        Form.Menu_Edit_Redo.PerformClick()
        Assert.Equal("typed", Editor().Text)
    End Sub

    ''' <summary>
    ''' Clipboard round trips between tabs by menu and by Ctrl+V, then Cut, then a rich-text paste
    ''' at the end of a line just before an empty last line.
    ''' </summary>
    <Fact>
    Public Sub Job12_CutCopyPasteSelectAll()
        Editor().Text = "clip"
        Form.Menu_Edit_SelectAll.PerformClick()
        Assert.Equal("clip", Editor().SelectedText)
        Form.Menu_Edit_Copy.PerformClick()
        Form.Menu_File_New.PerformClick()
        Form.Menu_Edit_Paste.PerformClick()
        Assert.Equal("clip", Editor().Text.TrimEnd())
        ' Ctrl+V pressed in the editor, as the window hands a command key to its menu.
        Dim key As Message = Message.Create(Editor().Handle, &H100, New IntPtr(Keys.V), IntPtr.Zero)
        Assert.True(CBool(GetType(Form).GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Form, {key, Keys.Control Or Keys.V})))
        Assert.Equal("clipclip", Editor().Text.TrimEnd())
        ' The editor's context-menu Select All is used here, as opposed to the Edit menu's, so
        ' both paths are covered.
        Form.text_selectall.PerformClick()
        Form.Menu_Edit_Cut.PerformClick()
        Assert.Equal("", Editor().Text)
        ' Rich text pasted at the end of the last line of text, before the empty last line.
        Editor().Text = "ab" & vbLf
        Editor().Select(0, 1)
        Form.Menu_Edit_Copy.PerformClick()
        Editor().Select(2, 0)
        Form.Menu_Edit_Paste.PerformClick()
        Editor().SelectedText = "c"
        ' Traced: "ab|" plus newline, paste "a" gives "aba|" plus newline, typing "c" gives "abac"
        ' plus newline. The paste must keep the caret on the first line and add no line break of
        ' its own.
        Assert.Equal("abac" & vbLf, Editor().Text)
    End Sub

    ''' <summary>
    ''' Find ignores case: "Abc" matches "abc" at 0. Each Find Next moves on to the next match, at 4
    ''' and then at 8.
    ''' </summary>
    <Fact>
    Public Sub Job13_FindAndFindNext()
        Editor().Text = "abc ABC abc"
        Form.Menu_Edit_Find.PerformClick()
        Assert.True(Form.tool_find.Visible)
        ' The search box must open at a usable width of 100 pixels, not collapsed.
        Assert.Equal(100, Form.tool_find_text.TextBox.Width)
        Form.tool_find_text.Text = "Abc"
        Form.tool_find_find.PerformClick()
        Assert.Equal(0, Editor().SelectionStart)
        Assert.Equal(3, Editor().SelectionLength)
        Form.tool_find_next.PerformClick()
        Assert.Equal(4, Editor().SelectionStart)
        Form.tool_find_next.PerformClick()
        Assert.Equal(8, Editor().SelectionStart)
    End Sub

    ''' <summary>
    ''' Replace changes every occurrence in one click. It must keep the formatting of the untouched
    ''' text, and it must leave the caret able to move onto an empty last line.
    ''' </summary>
    <Fact>
    Public Sub Job14_ReplaceEveryOccurrence()
        Editor().Text = "a-b-a"
        Form.Menu_Edit_Replace.PerformClick()
        Assert.Equal({100, 100}, {Form.tool_replace_original.TextBox.Width, Form.tool_replace_new.TextBox.Width})
        Form.tool_replace_original.Text = "a"
        Form.tool_replace_new.Text = "xy"
        Form.tool_replace_replace.PerformClick()
        Assert.Equal("xy-b-xy", Editor().Text)
        ' The formatting of the rest of the text stays.
        Editor().Select(3, 1)
        Editor().SelectionFont = New Font(Editor().Font, FontStyle.Bold)
        Form.tool_replace_original.Text = "xy"
        Form.tool_replace_new.Text = "a"
        Form.tool_replace_replace.PerformClick()
        Assert.Equal("a-b-a", Editor().Text)
        Editor().Select(2, 1)
        Assert.True(Editor().SelectionFont.Bold)
        ' After a replace the caret can move to an empty last line.
        Editor().Text = "xy" & vbLf
        Form.tool_replace_replace.PerformClick()
        ' The replace boxes still hold "xy" and "a". Putting the caret at 2, on the empty line
        ' after the line feed, must work after the text changed.
        Editor().SelectionStart = 2
        Assert.Equal("a" & vbLf, Editor().Text)
    End Sub

    ''' <summary>
    ''' Rename prefills the current tab name. Renaming updates both the tab and the window title.
    ''' </summary>
    <Fact>
    Public Sub Job15_RenameTab()
        Form.Menu_Tabs_Rename.PerformClick()
        Assert.Equal("Document 1", Form.tool_rename_name.Text)
        Assert.Equal(100, Form.tool_rename_name.TextBox.Width)
        Form.tool_rename_name.Text = "notes"
        Form.tool_rename_rename.PerformClick()
        Assert.Equal("notes", Form.Cpanel.SelectedTab.Text)
        Assert.Equal("notes - Notepad X 0.8.6", Form.Text)
    End Sub

    ''' <summary>
    ''' A tab with no changes closes without a question. For a changed tab, Cancel keeps it open and
    ''' No closes it without saving: two questions in all.
    ''' </summary>
    <Fact>
    Public Sub Job16_CloseTabAsksOnlyWhenChanged()
        Form.Menu_File_New.PerformClick()
        ' Back on the unchanged "Document 1"; closing it leaves "Document 2" as the only tab, and
        ' it must be shown properly.
        Form.s_1.PerformClick()
        Editor().Focus()
        Form.Menu_Tabs_Close.PerformClick()
        Assert.Equal(1, Form.Cpanel.TabCount)
        AssertShown("Document 2")
        Form.Menu_File_New.PerformClick()
        Editor().Text = "keep"
        ' The first close gets Cancel, so two tabs remain; the second gets No, so the changed tab
        ' goes without being saved.
        Using p As New Prompts(DialogResult.Cancel, DialogResult.No)
            Form.Menu_Tabs_Close.PerformClick()
            Assert.Equal(2, Form.Cpanel.TabCount)
            Editor().Focus()
            Form.Menu_Tabs_Close.PerformClick()
            Assert.Equal(2, p.Seen.Count)
        End Using
        Assert.Equal(1, Form.Cpanel.TabCount)
        AssertShown("Document 2")
    End Sub

    ''' <summary>
    ''' Of three tabs, only the two holding text ask to be saved; the third, still empty, does not.
    ''' After Close All, one empty tab is left.
    ''' </summary>
    <Fact>
    Public Sub Job17_CloseAllLeavesOneEmptyTab()
        Editor().Text = "one"
        Form.Menu_File_New.PerformClick()
        Editor().Text = "two"
        Form.Menu_File_New.PerformClick()
        Using p As New Prompts(DialogResult.No, DialogResult.No)
            Form.Menu_Tabs_Close_All.PerformClick()
            Assert.Equal(2, p.Seen.Count)
        End Using
        Assert.Equal(1, Form.Cpanel.TabCount)
        Assert.Equal("", Editor().Text)
    End Sub

    ''' <summary>
    ''' s_n jumps to the nth tab. Next and Previous step by one without wrapping: Next on the last
    ''' of three tabs stays at index 2, and s_9 with only three tabs leaves the selection where it
    ''' was.
    ''' </summary>
    <Fact>
    Public Sub Job18_SwitchTabs()
        Form.Menu_File_New.PerformClick()
        Form.Menu_File_New.PerformClick()
        Form.s_1.PerformClick()
        Assert.Equal(0, Form.Cpanel.SelectedIndex)
        Form.Menu_Tabs_Next.PerformClick()
        Assert.Equal(1, Form.Cpanel.SelectedIndex)
        Form.s_3.PerformClick()
        Form.Menu_Tabs_Next.PerformClick()
        Assert.Equal(2, Form.Cpanel.SelectedIndex)
        Form.Menu_Tabs_Pre.PerformClick()
        Assert.Equal(1, Form.Cpanel.SelectedIndex)
        Form.s_9.PerformClick()
        Assert.Equal(1, Form.Cpanel.SelectedIndex)
    End Sub

    ''' <summary>
    ''' The line-number ruler widens when the line count goes from one digit to three. It draws dark
    ''' pixels near its top, where the first number is, and Menu_Tabs_Show toggles it.
    ''' </summary>
    <Fact>
    Public Sub Job19_LineNumbersFollowTheLinesAndTheRulerMenu()
        Settings.Ruler = True
        Dim ruler As LineNumbers_For_RichTextBox = Form.Cpanel.SelectedTab.Controls.OfType(Of LineNumbers_For_RichTextBox)().Single()
        Editor().Text = String.Join(vbLf, Enumerable.Range(1, 9))
        Dim narrow As Integer = ruler.Width
        Editor().Text = String.Join(vbLf, Enumerable.Range(1, 120))
        Assert.True(ruler.Width > narrow)
        Using shot As New Bitmap(ruler.Width, ruler.Height)
            ruler.DrawToBitmap(shot, New Rectangle(0, 0, ruler.Width, ruler.Height))
            ' The search avoids the outer 2-pixel border and looks only at rows 2 to 13, the
            ' height of the first line's number; dark means brightness under 0.3.
            Assert.Contains(Enumerable.Range(2, ruler.Width - 4), Function(x) Enumerable.Range(2, 12).Any(Function(y) shot.GetPixel(x, y).GetBrightness() < 0.3))
        End Using
        Form.Menu_Tabs_Show.PerformClick()
        Assert.False(ruler.Visible)
        Form.Menu_Tabs_Show.PerformClick()
        Assert.True(ruler.Visible)
    End Sub

    ''' <summary>
    ''' Adding the file of the current tab stores its path in Fav_1 and enables f1. Opening it adds
    ''' a third tab, after the first tab and the recent one.
    ''' </summary>
    <Fact>
    Public Sub Job20_AddToFavouritesAndOpenOne()
        OpenRecent("fav.txt", "favourite")
        Form.Menu_Favourites_Addtofav.PerformClick()
        Assert.Equal(TabPath(), Settings.Fav_1)
        Assert.True(Form.f1.Available)
        Form.f1.PerformClick()
        Assert.Equal(3, Form.Cpanel.TabCount)
        Assert.Equal("favourite", Editor().Text)
    End Sub

    ''' <summary>
    ''' The favourites tab lists Fav_1 and Fav_2. Removing the second one and saving clears it from
    ''' all ten slots, hides f2, closes the favourites tab and returns to the other tab.
    ''' </summary>
    <Fact>
    Public Sub Job21_OrganizeFavourites()
        Settings.Fav_1 = NewFile("one.txt", "1")
        Settings.Fav_2 = NewFile("two.txt", "2")
        Form.Menu_Favourites_Organize.PerformClick()
        Dim tab As TabPage = Form.Cpanel.SelectedTab
        Assert.Equal("Favourites", tab.Text)
        ' A second tab is opened and the favourites tab reselected, so that closing favourites has
        ' another tab to go back to, which AssertShown then checks.
        Form.Menu_File_New.PerformClick()
        Form.Cpanel.SelectedTab = tab
        Dim list As ListBox = tab.Controls.OfType(Of ListBox)().Single()
        Assert.Equal({Settings.Fav_1, Settings.Fav_2}, list.Items.Cast(Of String)().ToArray())
        list.Focus()
        list.SelectedIndex = 1
        tab.Controls.OfType(Of Button)().Single(Function(b) b.Text = "Remove").PerformClick()
        tab.Controls.OfType(Of Button)().Single(Function(b) b.Text = "Save").PerformClick()
        Assert.Equal(Path.Combine(Root, "one.txt"), Settings.Fav_1)
        ' Slots Fav_1 to Fav_10 are read by name, so the removed path must be gone from every
        ' slot, not just shifted into another one.
        Assert.DoesNotContain(Path.Combine(Root, "two.txt"), Enumerable.Range(1, 10).Select(Function(i) CStr(Settings("Fav_" & i))))
        Assert.False(Form.f2.Available)
        Assert.False(Form.Cpanel.TabPages.Contains(tab))
        AssertShown("Document 2")
    End Sub

    ''' <summary>
    ''' Options are changed inside the dialog, then closed with OK by Prompts. The settings must
    ''' hold them, the colour as "R;G;B", and a tab made afterwards must use them.
    ''' </summary>
    <Fact>
    Public Sub Job22_SettingsAreStoredAndApplied()
        Using p As New Prompts() With {.OnForm = Sub(f)
                                                     Dim o As Options = CType(f, Options)
                                                     o.En_URL.Checked = True
                                                     o.En_tray.Checked = False
                                                     o.Color_Custom_Op.Checked = True
                                                     o.Color_Custom.BackColor = Color.FromArgb(10, 20, 30)
                                                 End Sub}
            Form.Menu_Tools_Settings.PerformClick()
        End Using
        Assert.True(Settings.opt_showlinks)
        Assert.False(Settings.opt_tray)
        Assert.Equal("10;20;30", Settings.Color_Background)
        Form.Menu_File_New.PerformClick()
        Assert.Equal(Color.FromArgb(10, 20, 30).ToArgb(), Editor().BackColor.ToArgb())
        Assert.True(Editor().DetectUrls)
    End Sub

    ''' <summary>
    ''' The test adds an extension in Options and saves. The registry must map it to NotepadX.exe,
    ''' and the open command must point at the program's own folder even when the working folder is
    ''' elsewhere.
    ''' </summary>
    <Fact>
    Public Sub Job23_FileAssociationsGoToTheRegistry()
        Dim start As String = Environment.CurrentDirectory
        Using p As New Prompts() With {.OnForm = Sub(f)
                                                     Dim o As Options = CType(f, Options)
                                                     Dim page As Control = o.ext_add
                                                     ' Walks up from the Add button to its TabPage, then
                                                     ' selects that page in its TabControl, so the page's
                                                     ' controls are live when clicked.
                                                     Do Until TypeOf page Is TabPage
                                                         page = page.Parent
                                                     Loop
                                                     CType(page.Parent, TabControl).SelectedTab = CType(page, TabPage)
                                                     o.newExt.Text = ".npxtest"
                                                     o.ext_add.PerformClick()
                                                     o.ext_save.PerformClick()
                                                 End Sub}
            ' From another working folder, the program still registers itself in its own folder.
            Environment.CurrentDirectory = Root
            Form.Menu_Tools_Settings.PerformClick()
        End Using
        ' The working folder is restored and the test key deleted even when an assertion fails, so
        ' later tests and the user's registry are not left changed.
        Try
            Assert.Equal("NotepadX.exe", Registry.ClassesRoot.OpenSubKey(".npxtest").GetValue(""))
            Assert.Contains(Path.GetDirectoryName(GetType(main).Assembly.Location) & "\Notepad X.exe", CStr(Registry.ClassesRoot.OpenSubKey("NotepadX.exe\shell\open\command").GetValue("")))
        Finally
            Environment.CurrentDirectory = start
            Registry.ClassesRoot.DeleteSubKeyTree(".npxtest", False)
        End Try
    End Sub

    ''' <summary>
    ''' A translation file chosen through Options relabels the menus, the toolbar, the About dialog,
    ''' the favourites tab and the message boxes. Each translated text is expected as the plain text
    ''' with "x" in front and spaces removed.
    ''' </summary>
    <Fact>
    Public Sub Job24_TranslationFromAFile()
        Dim file As String = Language.Write(Path.Combine(Root, "test.nxt"))
        ' The _br click opens a file dialog, which this same Prompts answers with the translation
        ' file's path.
        Using p As New Prompts() With {.FileName = file, .OnForm = Sub(f) CType(f, Options)._br.PerformClick()}
            Form.Menu_Tools_Settings.PerformClick()
        End Using
        Assert.Equal(file, Settings.Language)
        Assert.Equal("xFile", Form.Menu_File.Text)
        Assert.Equal("xNew", Form.tool_new.Text)
        Dim about As String = Nothing
        Using p As New Prompts() With {.OnForm = Sub(f) about = CType(f, About)._donate.Text}
            Form.Menu_Help_about.PerformClick()
        End Using
        Assert.Equal("xDonate", about)
        Form.Menu_Favourites_Organize.PerformClick()
        Assert.Equal("xFavourites", Form.Cpanel.SelectedTab.Text)
        ' A second Organize click closes the favourites tab again, so the later close acts on the
        ' edited document tab.
        Form.Menu_Favourites_Organize.PerformClick()
        Editor().Text = "changed"
        Settings.Update_URL = ServeVersion("0.8.6")
        ' Answers in order: Cancel to the save question, so the tab stays, and Yes to the update
        ' question. The served version equals the running one, so the third message says it is
        ' current.
        Using p As New Prompts(DialogResult.Cancel, DialogResult.Yes)
            Form.Menu_Tabs_Close.PerformClick()
            Form.Menu_Help_update.PerformClick()
            Assert.Equal({"xDoyouwanttosave", "xApplicationWillCheckForOnlineUpdateWantToContinueApplication", "xYourVersionIsUpdated"}, p.Seen)
        End Using
    End Sub

    ''' <summary>
    ''' The RTF toolbar is visible by default and the menu hides it. Its buttons and size box change
    ''' the selection and then follow whichever selection is made, including after a mixed
    ''' selection.
    ''' </summary>
    <Fact>
    Public Sub Job25_RichTextToolbar()
        Assert.True(Form.tool_rtf.Visible)
        Form.Menu_Tools_editors_RTF.PerformClick()
        Assert.False(Form.tool_rtf.Visible)
        Editor().Text = "hello world"
        Editor().Select(0, 5)
        Form.rtf_bold.PerformClick()
        Form.rtf_center.PerformClick()
        ' Setting the text fires rtf_size_TextChanged, which rebuilds the selection's font at 20
        ' points.
        Form.rtf_size.Text = "20"
        Editor().Select(6, 5)
        Assert.False(Form.rtf_bold.Checked)
        ' From a selection over both fonts, which has no SelectionFont.
        Editor().Select(0, 11)
        Editor().Select(0, 5)
        Assert.True(Editor().SelectionFont.Bold)
        Assert.Equal(20.0F, Editor().SelectionFont.SizeInPoints)
        Assert.Equal(HorizontalAlignment.Center, Editor().SelectionAlignment)
        Assert.True(Form.rtf_bold.Checked)
        Assert.True(Form.rtf_center.Checked)
        ' In a loaded .rtf, clicks below the text and past the end of its 12 pt first line, twice.
        OpenRecent("twelve.rtf", "{\rtf1\ansi\fs24 first line\par second\par}")
        For Each y As Integer In {60, 3, 60, 3}
            Dim click As New MouseEventArgs(MouseButtons.Left, 1, Editor().Width - 40, y, 0)
            For Each method As String In {"OnMouseDown", "OnMouseUp"}
                Raise(Editor(), method, click)
            Next
        Next
        ' A click past the end of a line puts the caret at that line's end, offset 10 here, and
        ' the size box shows 12 without applying it.
        Assert.Equal("first line".Length, Editor().SelectionStart)
        Assert.Equal("12", Form.rtf_size.Text)
        ' Then End and a letter through the editor's own key handling.
        For Each key As Message In {Message.Create(Editor().Handle, &H100, New IntPtr(Keys.End), IntPtr.Zero), Message.Create(Editor().Handle, &H102, New IntPtr(AscW("s"c)), IntPtr.Zero)}
            Raise(Editor(), "WndProc", key)
        Next
        Assert.StartsWith("first lines", Editor().Text)
    End Sub

    ''' <summary>
    ''' The BBCode menu shows the hidden bar. Each button wraps the selection in its tag, and a
    ''' second tag wraps the whole first result.
    ''' </summary>
    <Fact>
    Public Sub Job26_BBCodeToolbar()
        Form.Menu_Tools_editors_BBcode.PerformClick()
        Assert.True(Form.tool_bb.Visible)
        Editor().Text = "hi"
        Form.Menu_Edit_SelectAll.PerformClick()
        Form.bb_b.PerformClick()
        Assert.Equal("[b]hi[/b]", Editor().Text)
        Form.Menu_Edit_SelectAll.PerformClick()
        Form.bb_link.PerformClick()
        Assert.Equal("[url][b]hi[/b][/url]", Editor().Text)
    End Sub

    ''' <summary>
    ''' Each display mode sets which bars are visible: menu only, toolbar only (with the
    ''' tool_display button bringing back the menu), all bars including RTF, and normal without RTF.
    ''' </summary>
    <Fact>
    Public Sub Job27_DisplayModes()
        Form.Menu_Tools_Display_OnlyMenu.PerformClick()
        Assert.False(Form.main_toolbox.Visible)
        Form.Menu_Tools_Display_OnlyToolbar.PerformClick()
        Assert.False(Form.main_menu.Visible)
        Assert.True(Form.tool_display.Visible)
        Form.tool_display.PerformClick()
        Assert.True(Form.main_menu.Visible)
        Assert.False(Form.main_toolbox.Visible)
        Form.Menu_Tools_Display_all.PerformClick()
        Assert.True(Form.main_toolbox.Visible AndAlso Form.tool_rtf.Visible)
        Form.Menu_Tools_Display_Normal.PerformClick()
        Assert.False(Form.tool_rtf.Visible)
        Assert.True(Form.main_toolbox.Visible)
    End Sub

    ''' <summary>
    ''' Lower and upper case are applied to the whole text when there is no selection.
    ''' </summary>
    <Fact>
    Public Sub Job28_LowerAndUpperCase()
        Editor().Text = "Hello World"
        Form.Menu_Tools_Lowercase.PerformClick()
        Assert.Equal("hello world", Editor().Text)
        Form.Menu_Tools_Upercase.PerformClick()
        Assert.Equal("HELLO WORLD", Editor().Text)
    End Sub

    ''' <summary>
    ''' Zoom steps by 0.25: 1.0 becomes 1.25, two steps out give 0.75, and three more stop at 0.25
    ''' (0.5, 0.25, then still 0.25). Normal returns to 1.0.
    ''' </summary>
    <Fact>
    Public Sub Job29_Zoom()
        Form.Menu_Tools_zoom_in.PerformClick()
        Assert.Equal(1.25F, Editor().ZoomFactor)
        Form.Menu_Tools_zoom_out.PerformClick()
        Form.Menu_Tools_zoom_out.PerformClick()
        Assert.Equal(0.75F, Editor().ZoomFactor)
        For i As Integer = 1 To 3
            Form.Menu_Tools_zoom_out.PerformClick()
        Next
        Assert.Equal(0.25F, Editor().ZoomFactor)
        Form.Menu_Tools_zoom_Normal.PerformClick()
        Assert.Equal(1.0F, Editor().ZoomFactor)
    End Sub

    ''' <summary>
    ''' Opacity drops by 0.25 per step and rises back to 1.0. Normal resets it from 0.75 to 1.0. The
    ''' values are compared to two decimal places.
    ''' </summary>
    <Fact>
    Public Sub Job30_Opacity()
        Form.Menu_Tools_Opacity_decrese.PerformClick()
        Assert.Equal(0.75, Form.Opacity, 2)
        Form.Menu_Tools_Opacity_increse.PerformClick()
        Assert.Equal(1.0, Form.Opacity, 2)
        Form.Menu_Tools_Opacity_decrese.PerformClick()
        Form.Menu_Tools_Opacity_Normal.PerformClick()
        Assert.Equal(1.0, Form.Opacity, 2)
    End Sub

    <Fact>
    Public Sub Job31_HelpShowsItsMessageAndTheLinksStayQuiet()
        ' Mono 6.8 hands no address to a browser (its ShellExecute never reaches xdg-open), so the
        ' links can only be seen to fail quietly, as the code means them to.
        Using p As New Prompts()
            Form.Menu_Help_Help.PerformClick()
            Form.Menu_Help_Homapage.PerformClick()
            Form.Menu_Help_idea.PerformClick()
            Form.Menu_Help_bug.PerformClick()
            Assert.StartsWith("Help documents are not yet ready", p.Seen.Single())
        End Using
    End Sub

    ''' <summary>
    ''' The About dialog must be visible with its text-effect timer running while it is open.
    ''' </summary>
    <Fact>
    Public Sub Job32_AboutDialog()
        Dim animated As Boolean
        ' The check runs while the dialog is still open, before Prompts closes it with OK.
        Using p As New Prompts() With {.OnForm = Sub(f) animated = CType(f, About).TEXTeffect.Enabled AndAlso f.Visible}
            Form.tool_info.PerformClick()
        End Using
        Assert.True(animated)
    End Sub

    <Fact>
    Public Sub Job33_UpdateDownloadsAndOffersInstall()
        ' The form is loaded before the update address is set.
        Dim loaded As main = Form
        Settings.Update_URL = Serve(Path.Combine(Repo, "stubs", "update"))
        ' Two Yes answers: one to start checking online, one to download the newer version the
        ' served folder offers.
        Using p As New Prompts(DialogResult.Yes, DialogResult.Yes)
            Form.Menu_Help_update.PerformClick()
            Assert.Equal(2, p.Seen.Count)
        End Using
        Dim update As UpdateV = Notepad_X.My.MyProject.Forms.UpdateV
        Assert.True(update.Visible)
        Assert.Equal("Downloading update", update._state.Text)
        Assert.True(update._install.Enabled)
        ' The downloaded file in AppData must be byte-for-byte the served update.exe, read as text
        ' on both sides.
        Assert.Equal(IO.File.ReadAllText(Path.Combine(Repo, "stubs", "update", "update.exe")), IO.File.ReadAllText(AppData & "update.exe"))
    End Sub

    <Fact>
    Public Sub Job34_DroppedFilesOpen()
        ' The same file dropped on the form, the tab strip, the toolbar and the editor opens a new
        ' tab each time: 1 + 4 = 5 tabs.
        Dim file As String = NewFile("dropped.txt", "dropped text")
        For Each target As Control In {Form, Form.Cpanel, Form.main_toolbox, Editor()}
            ' What a drop does: only a control that allows drops is offered it, its DragEnter picks
            ' the effect, and DragDrop follows only when that effect is not None.
            Assert.True(target.AllowDrop, target.Name)
            Dim drop As New DragEventArgs(New DataObject(DataFormats.FileDrop, {file}), 0, 0, 0, DragDropEffects.Copy Or DragDropEffects.Move, DragDropEffects.None)
            For Each method As String In {"OnDragEnter", "OnDragDrop"}
                Raise(target, method, drop)
                ' DragEnter picks Copy and DragDrop must leave it as Copy; a None effect would
                ' mean the drop was refused.
                Assert.Equal(DragDropEffects.Copy, drop.Effect)
            Next
            Assert.Equal("dropped.txt", Form.Cpanel.SelectedTab.Text)
            Assert.Equal("dropped text", Editor().Text)
        Next
        Assert.Equal(5, Form.Cpanel.TabCount)
        ' Two files dropped at once open in a tab each, and the next edit marks the tab.
        Dim other As String = NewFile("other.txt", "other text")
        ' Both files open in dropped order, at indexes 5 and 6, and the last one is left selected.
        ' Its first edit adds "*", so the loaded text itself did not count as a change.
        Raise(Editor(), "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, {file, other}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
        Assert.Equal({"dropped.txt", "other.txt"}, {Form.Cpanel.TabPages(5).Text, Form.Cpanel.TabPages(6).Text})
        Assert.Equal("other text", Editor().Text)
        Editor().Text = "edited"
        Assert.Equal("other.txt*", Form.Cpanel.SelectedTab.Text)
    End Sub

    ''' <summary>
    ''' The tray menu hides and shows the main window, and its New item adds a tab.
    ''' </summary>
    <Fact>
    Public Sub Job35_TrayIconMenu()
        Assert.True(Form.trayIcon.Visible)
        Form.tray_showhide.PerformClick()
        Assert.False(Form.Visible)
        Form.tray_showhide.PerformClick()
        Assert.True(Form.Visible)
        Form.tray_new.PerformClick()
        Assert.Equal(2, Form.Cpanel.TabCount)
    End Sub
End Class
