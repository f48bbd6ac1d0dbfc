''' <summary>The rules that the jobs rest on, related cases together.</summary>
Public Class RuleTests
    Inherits Harness

    ''' <summary>
    ''' The settings are written with wXML, cleared with Reset and read back with READ_XML, so each
    ''' assertion can only pass if its value made the round trip through Notepad.xml. Then one
    ''' element is deleted from that file to show what a failed read keeps and what it drops.
    ''' </summary>
    <Fact>
    Public Sub NotepadXml_RoundTripsAndAMissingElementKeepsTheRest()
        Dim loaded As main = Form
        Settings.Size_W = 640
        Settings.Font_Name = "Serif"
        Settings.Fav_3 = "/fav/three"
        Settings.Rec_2 = "/rec/two"
        Settings.Color_Font = "1;2;3"
        Form.wXML()
        ' Without this Reset, the values set above would still be in memory, and the assertions
        ' would pass even if READ_XML read nothing.
        Settings.Reset()
        CallMain("READ_XML")
        Assert.Equal(640, Settings.Size_W)
        Assert.Equal("Serif", Settings.Font_Name)
        Assert.Equal("/fav/three", Settings.Fav_3)
        Assert.Equal("/rec/two", Settings.Rec_2)
        Assert.Equal("1;2;3", Settings.Color_Font)

        Dim xml As String = IO.File.ReadAllText(AppData & "Notepad.xml")
        ' Removing only the Font_Name element leaves the rest of the file intact, so the file is
        ' still valid XML but the read cannot finish.
        IO.File.WriteAllText(AppData & "Notepad.xml", xml.Replace("<Font_Name>Serif</Font_Name>", ""))
        Settings.Reset()
        Using p As New Prompts()
            CallMain("READ_XML")
            ' A broken file gives exactly one prompt. Afterwards the size still comes back as 640,
            ' while the font name and font colour hold "Calibri" and "0".
            Assert.Equal({"Error while loading settings from xml file"}, p.Seen)
        End Using
        Assert.Equal(640, Settings.Size_W)
        Assert.Equal("Calibri", Settings.Font_Name)
        Assert.Equal("0", Settings.Color_Font)
    End Sub

    ''' <summary>
    ''' Do_recent takes the path from the first LinkLabel in the selected tab, so setting its text
    ''' first stands in for the document's saved path.
    ''' </summary>
    Private Sub Remember(ByVal file As String)
        Form.Cpanel.SelectedTab.Controls.OfType(Of LinkLabel)().First().Text = file
        CallMain("Do_recent")
    End Sub

    ''' <summary>
    ''' Five remembered files fill Rec_1 to Rec_5 in order. A path that is already listed changes
    ''' nothing. A sixth path goes into Rec_1. A file that no longer exists is blanked and its menu
    ''' item hidden.
    ''' </summary>
    <Fact>
    Public Sub Recent_FiveSlotsSkipDuplicatesOverwriteTheFirstAndBlankMissingFiles()
        ' The six files exist on disk, so that only the deliberately deleted one counts as
        ' missing.
        Dim files As String() = Enumerable.Range(1, 6).Select(Function(i) NewFile(i & ".txt", "")).ToArray()
        For i As Integer = 0 To 4
            Remember(files(i))
        Next
        Assert.Equal(files.Take(5), {Settings.Rec_1, Settings.Rec_2, Settings.Rec_3, Settings.Rec_4, Settings.Rec_5})
        Remember(files(2))
        Assert.Equal(files(0), Settings.Rec_1)
        ' All five slots are full at this point, so files(5) replaces files(0) in Rec_1, and Rec_2
        ' still holds files(1).
        Remember(files(5))
        Assert.Equal(files(5), Settings.Rec_1)
        Assert.Equal(files(1), Settings.Rec_2)
        ' Once files(3) is deleted, the next Do_recent blanks Rec_4 and hides r4, while r5 stays
        ' available.
        IO.File.Delete(files(3))
        Remember("")
        Assert.Equal("", Settings.Rec_4)
        Assert.False(Form.r4.Available)
        Assert.True(Form.r5.Available)
    End Sub

    <Fact>
    Public Sub Favourites_RefuseUnsavedAndDuplicatesAndOverwriteTheLastSlot()
        Dim link As LinkLabel = Form.Cpanel.SelectedTab.Controls.OfType(Of LinkLabel)().First()
        Using p As New Prompts()
            ' The link label has no path yet, so this click gives the first prompt, which refuses
            ' unsaved documents.
            Form.Menu_Favourites_Addtofav.PerformClick()
            Dim files As String() = Enumerable.Range(1, 11).Select(Function(i) NewFile(i & ".txt", "")).ToArray()
            ' Each path goes through contex_favourites, filling Fav_1 to Fav_10 in order.
            For Each file As String In files.Take(10)
                link.Text = file
                Form.contex_favourites.PerformClick()
            Next
            ' The link label still holds files(9), which is already in Fav_10, so this click gives
            ' the duplicate prompt.
            Form.Menu_Favourites_Addtofav.PerformClick()
            link.Text = files(10)
            ' An eleventh path with all ten slots full overwrites Fav_10. Fav_1 and Fav_9 keep
            ' their files.
            Form.Menu_Favourites_Addtofav.PerformClick()
            Assert.Equal({"You must save this , before you add it to favorites", "Document are already in your favorites"}, p.Seen)
            Assert.Equal(files(0), Settings.Fav_1)
            Assert.Equal(files(8), Settings.Fav_9)
            Assert.Equal(files(10), Settings.Fav_10)
            Assert.True(Form.f10.Available)
        End Using
    End Sub

    ''' <summary>
    ''' The first Organize click shows a ListBox in the selected tab. The list is then replaced with
    ''' items, and the second click saves the list into the favourites.
    ''' </summary>
    Private Sub SaveFavourites(ByVal ParamArray items() As String)
        Form.Menu_Favourites_Organize.PerformClick()
        Dim list As ListBox = Form.Cpanel.SelectedTab.Controls.OfType(Of ListBox)().Single()
        list.Items.Clear()
        list.Items.AddRange(items)
        Form.Menu_Favourites_Organize.PerformClick()
    End Sub

    <Fact>
    Public Sub SaveFav_EmptyBlanksAllSomeBlanksTheRestTenFillsAll()
        Dim f As String() = Enumerable.Range(1, 10).Select(Function(i) NewFile(i & ".txt", "")).ToArray()
        Settings.Fav_1 = f(0)
        Settings.Fav_5 = f(4)
        ' An empty list blanks every slot, including Fav_1 and Fav_5, which were filled before.
        SaveFavourites()
        Assert.Equal("", Settings.Fav_1)
        Assert.Equal("", Settings.Fav_5)
        Settings.Fav_5 = f(4)
        ' Three items fill Fav_1 to Fav_3. The remaining slots are blanked, including Fav_5, which
        ' was set again just above.
        SaveFavourites(f(7), f(8), f(9))
        Assert.Equal({f(7), f(8), f(9), "", ""}, {Settings.Fav_1, Settings.Fav_2, Settings.Fav_3, Settings.Fav_4, Settings.Fav_5})
        ' Ten items fill all ten slots in list order, so f(4) lands in Fav_5 and f(9) in Fav_10.
        SaveFavourites(f)
        Assert.Equal(f(4), Settings.Fav_5)
        Assert.Equal(f(9), Settings.Fav_10)
    End Sub

    <Fact>
    Public Sub Find_NoMatchLeavesTheSelection()
        Editor().Text = "abc abc"
        Editor().Select(1, 1)
        Form.tool_find_text.Text = "zz"
        ' "zz" does not occur in "abc abc", so the selection must stay at start 1 with length 1.
        Form.tool_find_find.PerformClick()
        Assert.Equal(1, Editor().SelectionStart)
        Assert.Equal(1, Editor().SelectionLength)
        Form.tool_find_text.Text = "abc"
        ' With the second "abc" selected at index 4, no later match exists, and Next leaves the
        ' selection start at 4.
        Editor().Select(4, 3)
        Form.tool_find_next.PerformClick()
        Assert.Equal(4, Editor().SelectionStart)
    End Sub

    <Fact>
    Public Sub Replace_EmptySearchLeavesTheText()
        Editor().Text = "keep me"
        Form.tool_replace_original.Text = ""
        Form.tool_replace_new.Text = "x"
        ' With an empty search text, Replace must return before changing anything.
        Form.tool_replace_replace.PerformClick()
        Assert.Equal("keep me", Editor().Text)
    End Sub

    <Fact>
    Public Sub ChangeMark_IsAddedOnceAndTabnameclearDropsIt()
        Editor().Text = "a"
        ' Two edits in a row must add the "*" mark to the tab and form captions only once.
        Editor().Text = "b"
        Assert.Equal("Document 1*", Form.Cpanel.SelectedTab.Text)
        Assert.Equal("Document 1* - Notepad X 0.8.6", Form.Text)
        Form.Cpanel.SelectedTab.Text = "name*more*"
        ' tabnameclear cuts the caption at its first "*", so "name*more*" becomes "name" rather
        ' than "name*more".
        CallMain("tabnameclear")
        Assert.Equal("name", Form.Cpanel.SelectedTab.Text)
    End Sub

    <Fact>
    Public Sub LoadColors_ZeroIsTheSystemColourAndRgbIsParsed()
        Dim loaded As main = Form
        ' Under the default colour settings of "0", a new editor takes the system's default fore
        ' colour and the window colour.
        Form.Menu_File_New.PerformClick()
        Assert.Equal(Control.DefaultForeColor.ToArgb(), Editor().ForeColor.ToArgb())
        Assert.Equal(SystemColors.Window.ToArgb(), Editor().BackColor.ToArgb())
        Settings.Color_Font = "255;128;0"
        Settings.Color_Background = "0;0;64"
        ' reload_settings reads the "r;g;b" strings. The editor created by the next New tab gets
        ' red 255, green 128, blue 0 for text and 0, 0, 64 for the background.
        Form.reload_settings()
        Form.Menu_File_New.PerformClick()
        Assert.Equal(Color.FromArgb(255, 128, 0).ToArgb(), Editor().ForeColor.ToArgb())
        Assert.Equal(Color.FromArgb(0, 0, 64).ToArgb(), Editor().BackColor.ToArgb())
    End Sub

    <Fact>
    Public Sub Settings_SavedDefaultsComeBackAfterAReload()
        ' Settings as a new user's start reads them: no user.config (Mono's is in a folder named after
        ' the app domain), the defaults not yet set.
        For Each config As String In Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "user.config", SearchOption.AllDirectories)
            ' Only user.config files whose path contains the app domain's friendly name followed
            ' by "_" are removed, so other applications' settings stay.
            If config.Contains(AppDomain.CurrentDomain.FriendlyName & "_") Then File.Delete(config)
        Next
        ' A fresh MySettings with no stored file gives the default values. Save followed by Reload
        ' must return those same defaults.
        Dim started As New Notepad_X.My.MySettings()
        Assert.Equal("en", started.Language)
        started.Save()
        started.Reload()
        Assert.Equal("en", started.Language)
        Assert.Equal("0", started.Color_Font)
        Assert.Equal("http://project-site.example/update/", started.Update_URL)
    End Sub

    <Fact>
    Public Sub LanguageFile_FillsTheReadPositionsAndABrokenFileFallsBackToEnglish()
        Form.Read_Language_XML(Language.Write(Path.Combine(Root, "test.nxt")))
        Assert.Equal("xFile", Form.Menu_File.Text)
        ' langID holds 42 captions. Position 41 comes from the Author element under General, and
        ' the other listed positions come from Menu elements.
        Assert.Equal(42, main.langID.Count)
        Assert.Equal({"xDonate", "xLanguage", "xFontColor", "xFavourites", "xRemove", "xSave", "xInstallUpdate", "xApplicationWillCheckForOnlineUpdateWantToContinueApplication", "xYourVersionIsUpdated", "xUpdate", "xDoyouwanttosave", "xAuthor"},
                     {0, 7, 27, 28, 29, 30, 33, 34, 35, 39, 40, 41}.Select(Function(i) main.langID(i)).ToArray())
        Settings.Language = "somefile"
        Using p As New Prompts()
            ' A file without the Redo element gives one prompt and sets Language back to "en".
            Form.Read_Language_XML(Language.Write(Path.Combine(Root, "broken.nxt"), "Redo"))
            Assert.Single(p.Seen)
        End Using
        Assert.Equal("en", Settings.Language)
    End Sub

    <Fact>
    Public Sub LoadLanguage_SoftModesReportAndFallBack()
        Dim broken As String = NewFile("broken.xml", "<Lanquage><Menu>")
        ' Each triple is the mode passed to load_language, the expected prompt count, and the
        ' expected Language afterwards. Modes 1 and 0 fall back to "en", while mode 3 keeps
        ' "chosen".
        For Each mode As Object() In {New Object() {1, 1, "en"}, New Object() {0, 0, "en"}, New Object() {3, 1, "chosen"}}
            Settings.Language = "chosen"
            Using p As New Prompts()
                CallMain("load_language", broken, mode(0))
                Assert.Equal(mode(1), p.Seen.Count)
            End Using
            Assert.Equal(mode(2), Settings.Language)
        Next
    End Sub

    <Fact>
    Public Sub Print_PaginatesALongTextAndEndsAtTextLength()
        Editor().Text = String.Join(vbLf, Enumerable.Range(1, 200).Select(Function(i) "a longer line of text number " & i & " that the page has to wrap at its margin"))
        Dim reached As New List(Of Integer)
        ' After each page event, the handler records the form's private checkPrint field, which
        ' the test treats as the text position reached so far.
        AddHandler Form.PrintDocument1.PrintPage, Sub(s, e) reached.Add(CInt(Prompts.Field(Form, "checkPrint")))
        ' PreviewPrintController renders the pages in memory, so no printer is needed.
        Form.PrintDocument1.PrintController = New Drawing.Printing.PreviewPrintController()
        Form.PrintDocument1.Print()
        ' The long text needs more than two pages. The positions must rise strictly and end at
        ' TextLength, while "short" fits on one page that ends at 5.
        Assert.True(reached.Count > 2)
        For i As Integer = 1 To reached.Count - 1
            Assert.True(reached(i) > reached(i - 1))
        Next
        Assert.Equal(Editor().TextLength, reached.Last())
        Editor().Text = "short"
        reached.Clear()
        Form.PrintDocument1.Print()
        Assert.Equal({5}, reached)
    End Sub

    <Fact>
    Public Sub Update_UpToDateAndServerDown()
        Dim loaded As main = Form
        Settings.Update_URL = ServeVersion("0.8.6")
        Dim update As UpdateV = Notepad_X.My.MyProject.Forms.UpdateV
        Using p As New Prompts()
            update.Check_V()
            Settings.Update_URL = "http://127.0.0.1:9/"
            update.Check_V()
            Assert.Equal("Your version is updated", p.Seen(0))
            Assert.StartsWith("The update server could not be reached.", p.Seen(1))
        End Using
        Assert.False(update._install.Enabled)
    End Sub

    <Fact>
    Public Sub Open_OneFileAndATranslationFileAsksFirst()
        Dim file As String = NewFile("one.txt", "single")
        ' The dialog's file name is wrapped in quotes, and the open must still find the file.
        Using p As New Prompts() With {.FileName = """" & file & """"}
            Form.tool_open.PerformClick()
        End Using
        Assert.Equal("one.txt", Form.Cpanel.SelectedTab.Text)
        Assert.Equal("single", Editor().Text)
        Dim nxt As String = Language.Write(Path.Combine(Root, "test.nxt"))
        ' The prompts answer No and then Yes. With No, the .nxt file opens as plain text and the
        ' captions stay unchanged. With Yes, it loads as a translation, leaving the editor empty
        ' and the menu reading "xFile".
        Using p As New Prompts(DialogResult.No, DialogResult.Yes)
            ' open_direct opens the path stored in the form's tmp field.
            SetField("tmp", nxt)
            CallMain("open_direct")
            Assert.StartsWith("<Lanquage>", Editor().Text)
            Assert.Equal("File", Form.Menu_File.Text)
            CallMain("open_direct")
            Assert.Equal("", Editor().Text)
            Assert.Equal("xFile", Form.Menu_File.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CloseTab_YesSavesToTheTabsPath()
        Dim file As String = OpenRecent("a.txt", "old")
        Editor().Text = "new"
        ' Answering Yes saves "new" to the tab's own file and closes the tab, leaving one tab.
        Using p As New Prompts(DialogResult.Yes)
            Form.contex_close.PerformClick()
        End Using
        Assert.Equal(1, Form.Cpanel.TabCount)
        Assert.Equal("new", IO.File.ReadAllText(file))
        ' Yes on a new document, and the save dialog cancelled: the tab stays, marked.
        Editor().Text = "unsaved"
        Using p As New Prompts(DialogResult.Yes)
            Form.contex_close.PerformClick()
        End Using
        Assert.Equal("unsaved", Editor().Text)
        Assert.Equal("Document 1*", Form.Cpanel.SelectedTab.Text)
    End Sub
End Class
