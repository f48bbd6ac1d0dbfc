' Reloads the current tab's file from disk, applies a UI language read from an XML file, and
' handles many small menu, toolbar, tray and shortcut events that pass work to other form methods.
' Most handlers act only on the selected tab of Cpanel. They find that tab's controls by type
' through late-bound Object loops: a LinkLabel holding the file path, a RichTextBoxPrintCtrl
' editor, a TextBox, and a LineNumbers_For_RichTextBox. Read_Language_XML writes captions straight
' onto named menu, context and toolbar items and rebuilds the positional langID list for the
' remaining strings. Exceptions in reloading, language reading, image insertion and tab selection
' are caught here and either shown in a message box or, for tab selection, ignored.
Imports System.IO
Imports System.Xml

Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reloads the selected tab's document from the path shown in its LinkLabel. The loops use
    ''' Object and late binding (etab.text, ertb.LoadFile), so a control whose runtime type lacks a
    ''' member fails only when that line runs.
    ''' </summary>
    Private Sub reload()
        For Each etab As Object In Cpanel.SelectedTab.Controls
            If TypeOf etab Is LinkLabel Then
                ' Text of three characters or fewer is never treated as a path. A path that no
                ' longer exists is skipped without any message.
                If etab.text.length > 3 Then
                    If My.Computer.FileSystem.FileExists(etab.text) Then
                        ' Every RichTextBoxPrintCtrl in the tab gets the file. If there is more
                        ' than one, the whole load, reset and Do_recent/tabnameclear sequence
                        ' repeats once per editor.
                        For Each ertb As Object In Cpanel.SelectedTab.Controls
                            If TypeOf ertb Is RichTextBoxPrintCtrl Then
                                Try
                                    ' tmp is not declared in this method, so the path stays in
                                    ' that shared member after the call returns.
                                    tmp = etab.text
                                    ' Only the file name becomes the tab caption; for example,
                                    ' C:\docs\a.txt gives "a.txt".
                                    Cpanel.SelectedTab.Text = My.Computer.FileSystem.GetFileInfo(tmp).Name
                                    Dim additional As String = System.IO.Path.GetExtension(tmp).ToLower
                                    ' Only the extension ".rtf", in any case, is read as rich text;
                                    ' every other extension, and a file with none, is loaded as
                                    ' plain text.
                                    Select Case additional
                                        Case ".rtf"
                                            ' RichTextBox.LoadFile in RichText mode throws
                                            ' ArgumentException when the file is not valid RTF.
                                            ' That exception lands in the Catch below, so the tab
                                            ' caption has already changed but the editor keeps its
                                            ' old text.
                                            ertb.LoadFile(tmp, RichTextBoxStreamType.RichText)
                                        Case Else
                                            ertb.LoadFile(tmp, RichTextBoxStreamType.PlainText)
                                    End Select
                                    For Each Txt As Object In Cpanel.SelectedTab.Controls
                                        If TypeOf (Txt) Is TextBox Then
                                            ' The late-bound assignment converts the integer 0 to
                                            ' the string "0" for every TextBox in the tab.
                                            Txt.text = 0
                                        End If
                                    Next
                                    ' Do_recent and tabnameclear run only after a successful load.
                                    ' Any exception from LoadFile skips both.
                                    Do_recent()
                                    tabnameclear()
                                Catch ex As Exception
                                    ' Any failure in the load sequence shows a fixed message, not
                                    ' the exception details.
                                    MsgBox("oh", MsgBoxStyle.Critical)
                                End Try
                            End If
                        Next
                    End If
                End If
            End If
        Next
    End Sub

    Private Sub SaveToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Tabs_Save.Click
        save()
    End Sub
    Private Sub NewToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Tabs_New.Click
        newtab()
    End Sub
    ''' <summary>
    ''' It has no Handles clause and an empty body, so it does nothing unless it is attached with
    ''' AddHandler.
    ''' </summary>
    Private Sub New_Tab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles text_Cut.Click
        Cut()
    End Sub
    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles text_copy.Click
        Copy()
    End Sub
    Private Sub PasteToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles text_paste.Click
        Paste()
    End Sub
    Private Sub SelectAllToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles text_selectall.Click
        SelectAll()
    End Sub
    Private Sub HelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Help_Help.Click
        MsgBox("Help documents are not yet ready , if you have any question site the site and forum")
    End Sub
    Private Sub tool_rename_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tool_rename.ItemClicked

    End Sub
    Private Sub Menu_Tools_GetInfo_char_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Tools_GetInfo_char.Click

    End Sub
    ''' <summary>
    ''' The parameter is untyped (Object), which is why it is converted with ToString before each
    ''' file call. Each caption comes from a child element of the first Lanquage/Menu node, and many
    ''' keys feed several controls. For example, "New" labels the File menu, Tabs menu, context menu
    ''' and toolbar items.
    ''' </summary>
    Public Sub Read_Language_XML(ByVal Thefilename)
        Try
            ' If the file is missing, nothing changes: captions, langID and the Language setting
            ' all stay as they were.
            If My.Computer.FileSystem.FileExists(Thefilename.ToString) Then
                Dim streamerReader As New StreamReader _
                        (Thefilename.ToString, System.Text.Encoding.UTF8)
                Dim reader As New Xml.XmlTextReader(streamerReader)
                ' With no resolver, the XmlTextReader does not fetch external DTDs or entities
                ' that the language file refers to.
                reader.XmlResolver = Nothing

                Dim xmlNodes As XmlNodeList
                Dim xmlDoc As New XmlDocument
                ' The whole document is parsed into memory first, so the stream can be closed
                ' right after.
                xmlDoc.Load(reader)
                streamerReader.Close()
                ' The path is relative to the document node, so the root element must be named
                ' exactly Lanquage and must have a Menu child. Only the first Menu node is read.
                ' If none matches, Item(0) is Nothing and the next line throws into the Catch.
                xmlNodes = xmlDoc.SelectNodes("Lanquage/Menu")
                ' A missing child element makes SelectSingleNode return Nothing, and .InnerText
                ' then throws. Captions assigned before that element keep their new text, and
                ' every later one keeps its old text.
                Me.Menu_File.Text = xmlNodes.Item(0).SelectSingleNode("File").InnerText
                Me.Menu_File_New.Text = xmlNodes.Item(0).SelectSingleNode("New").InnerText
                Me.Menu_Tabs_New.Text = xmlNodes.Item(0).SelectSingleNode("New").InnerText
                Me.contex_New.Text = xmlNodes.Item(0).SelectSingleNode("New").InnerText

                Me.Menu_File_Save.Text = xmlNodes.Item(0).SelectSingleNode("Save").InnerText
                Me.Menu_Tabs_Save.Text = xmlNodes.Item(0).SelectSingleNode("Save").InnerText
                Me.contex_Save.Text = xmlNodes.Item(0).SelectSingleNode("Save").InnerText

                Me.Menu_File_Save_As.Text = xmlNodes.Item(0).SelectSingleNode("SaveAs").InnerText
                Me.contex_SaveAs.Text = xmlNodes.Item(0).SelectSingleNode("SaveAs").InnerText

                Me.Menu_File_Open.Text = xmlNodes.Item(0).SelectSingleNode("Open").InnerText
                Me.contex_Open.Text = xmlNodes.Item(0).SelectSingleNode("Open").InnerText

                Me.Menu_File_Reload.Text = xmlNodes.Item(0).SelectSingleNode("Reload").InnerText
                Me.Menu_File_Recent.Text = xmlNodes.Item(0).SelectSingleNode("Recent").InnerText
                Me.Menu_File_Clear.Text = xmlNodes.Item(0).SelectSingleNode("ClearRecent").InnerText
                Me.Menu_File_Print.Text = xmlNodes.Item(0).SelectSingleNode("Print").InnerText
                Me.Menu_File_Preview.Text = xmlNodes.Item(0).SelectSingleNode("PrintPreview").InnerText
                Me.Menu_File_Print_Setup.Text = xmlNodes.Item(0).SelectSingleNode("PageSetup").InnerText
                Me.Menu_File_Exit.Text = xmlNodes.Item(0).SelectSingleNode("Exit").InnerText
                Me.Menu_Edit.Text = xmlNodes.Item(0).SelectSingleNode("Edit").InnerText
                Me.Menu_Edit_Cut.Text = xmlNodes.Item(0).SelectSingleNode("Cut").InnerText
                Me.Menu_Edit_Copy.Text = xmlNodes.Item(0).SelectSingleNode("Copy").InnerText
                Me.Menu_Edit_Paste.Text = xmlNodes.Item(0).SelectSingleNode("Paste").InnerText
                Me.Menu_Edit_SelectAll.Text = xmlNodes.Item(0).SelectSingleNode("SelectAll").InnerText
                Me.text_Cut.Text = xmlNodes.Item(0).SelectSingleNode("Cut").InnerText
                Me.text_copy.Text = xmlNodes.Item(0).SelectSingleNode("Copy").InnerText
                Me.text_paste.Text = xmlNodes.Item(0).SelectSingleNode("Paste").InnerText
                Me.text_selectall.Text = xmlNodes.Item(0).SelectSingleNode("SelectAll").InnerText
                Me.Menu_Edit_Find.Text = xmlNodes.Item(0).SelectSingleNode("Find").InnerText
                'find tool
                Me.tool_find_close.Text = xmlNodes.Item(0).SelectSingleNode("Close").InnerText
                Me.tool_find_find.Text = xmlNodes.Item(0).SelectSingleNode("Find").InnerText
                Me.tool_find_next.Text = xmlNodes.Item(0).SelectSingleNode("Next").InnerText

                Me.Menu_Edit_Replace.Text = xmlNodes.Item(0).SelectSingleNode("FindReplace").InnerText
                'replacetool
                Me.tool_replace_replace.Text = xmlNodes.Item(0).SelectSingleNode("Replace").InnerText

                Me.Menu_Edit_Undo.Text = xmlNodes.Item(0).SelectSingleNode("Undo").InnerText
                Me.tool_replace_close.Text = xmlNodes.Item(0).SelectSingleNode("Close").InnerText

                Me.Menu_Edit_Redo.Text = xmlNodes.Item(0).SelectSingleNode("Redo").InnerText
                Me.Menu_Edit_Undo.Text = xmlNodes.Item(0).SelectSingleNode("Undo").InnerText
                Me.Menu_Tabs.Text = xmlNodes.Item(0).SelectSingleNode("Tabs").InnerText
                Me.Menu_Tabs_Select.Text = xmlNodes.Item(0).SelectSingleNode("Select").InnerText
                Me.Menu_Tabs_Next.Text = xmlNodes.Item(0).SelectSingleNode("Next").InnerText
                Me.Menu_Tabs_Pre.Text = xmlNodes.Item(0).SelectSingleNode("Previous").InnerText
                Me.Menu_Tabs_Rename.Text = xmlNodes.Item(0).SelectSingleNode("Rename").InnerText
                Me.contex_rename.Text = xmlNodes.Item(0).SelectSingleNode("Rename").InnerText


                Me.Menu_Tabs_Close.Text = xmlNodes.Item(0).SelectSingleNode("Close").InnerText
                Me.contex_close.Text = xmlNodes.Item(0).SelectSingleNode("Close").InnerText

                ' The "Ruler" key labels Menu_Tabs_Show, whose handler below toggles the
                ' line-number control.
                Me.Menu_Tabs_Show.Text = xmlNodes.Item(0).SelectSingleNode("Ruler").InnerText
                Me.Menu_Tabs_Close_All.Text = xmlNodes.Item(0).SelectSingleNode("CloseAll").InnerText
                Me.Menu_Favourites.Text = xmlNodes.Item(0).SelectSingleNode("Favourites").InnerText
                Me.Menu_Favourites_Organize.Text = xmlNodes.Item(0).SelectSingleNode("Organize").InnerText
                Me.Menu_Favourites_Addtofav.Text = xmlNodes.Item(0).SelectSingleNode("AddFavourites").InnerText
                Me.contex_favourites.Text = xmlNodes.Item(0).SelectSingleNode("AddFavourites").InnerText

                Me.Menu_Tools.Text = xmlNodes.Item(0).SelectSingleNode("Tools").InnerText
                Me.Menu_Tools_Editors.Text = xmlNodes.Item(0).SelectSingleNode("Editors").InnerText
                Me.Menu_Tools_Settings.Text = xmlNodes.Item(0).SelectSingleNode("Settings").InnerText

                Me.Menu_Tools_Display.Text = xmlNodes.Item(0).SelectSingleNode("Display").InnerText
                Me.Menu_Tools_Display_Normal.Text = xmlNodes.Item(0).SelectSingleNode("Normal").InnerText
                Me.Menu_Tools_Display_OnlyMenu.Text = xmlNodes.Item(0).SelectSingleNode("OnlyMenu").InnerText
                Me.Menu_Tools_Display_OnlyToolbar.Text = xmlNodes.Item(0).SelectSingleNode("OnlyToolbar").InnerText
                Me.Menu_Tools_Display_all.Text = xmlNodes.Item(0).SelectSingleNode("DisplayAll").InnerText

                Me.Menu_Tools_zoom.Text = xmlNodes.Item(0).SelectSingleNode("Zoom").InnerText
                Me.Menu_Tools_zoom_Normal.Text = xmlNodes.Item(0).SelectSingleNode("Normal").InnerText
                Me.Menu_Tools_zoom_in.Text = xmlNodes.Item(0).SelectSingleNode("ZoomIn").InnerText
                Me.Menu_Tools_zoom_out.Text = xmlNodes.Item(0).SelectSingleNode("ZoomOut").InnerText

                Me.Menu_Tools_Transform.Text = xmlNodes.Item(0).SelectSingleNode("Transform").InnerText
                Me.Menu_Tools_Lowercase.Text = xmlNodes.Item(0).SelectSingleNode("Lowercase").InnerText
                Me.Menu_Tools_Upercase.Text = xmlNodes.Item(0).SelectSingleNode("Upercase").InnerText

                Me.Menu_Tools_GetInfo.Text = xmlNodes.Item(0).SelectSingleNode("Info").InnerText
                Me.Menu_Tools_GetInfo_char.Text = xmlNodes.Item(0).SelectSingleNode("TotalCharacters").InnerText
                Me.Menu_Tools_GetInfo_lines.Text = xmlNodes.Item(0).SelectSingleNode("TotalLines").InnerText
                Me.Menu_Tools_Opacity.Text = xmlNodes.Item(0).SelectSingleNode("Opacity").InnerText
                Me.Menu_Tools_Opacity_Normal.Text = xmlNodes.Item(0).SelectSingleNode("Normal").InnerText
                Me.Menu_Tools_Opacity_increse.Text = xmlNodes.Item(0).SelectSingleNode("Increse").InnerText
                Me.Menu_Tools_Opacity_decrese.Text = xmlNodes.Item(0).SelectSingleNode("Decrese").InnerText
                Me.Menu_Tools_Custom_tools.Text = xmlNodes.Item(0).SelectSingleNode("CustomTools").InnerText

                Me.Menu_Help.Text = xmlNodes.Item(0).SelectSingleNode("Help").InnerText
                Me.Menu_Help_Help.Text = xmlNodes.Item(0).SelectSingleNode("Help").InnerText
                Me.Menu_Help_about.Text = xmlNodes.Item(0).SelectSingleNode("About").InnerText
                Me.Menu_Help_Homapage.Text = xmlNodes.Item(0).SelectSingleNode("Homepage").InnerText
                Me.Menu_Help_update.Text = xmlNodes.Item(0).SelectSingleNode("Update").InnerText
                Me.Menu_Help_bug.Text = xmlNodes.Item(0).SelectSingleNode("BugReport").InnerText
                Me.Menu_Help_idea.Text = xmlNodes.Item(0).SelectSingleNode("IdeaSubmit").InnerText

                Me.tool_new.Text = xmlNodes.Item(0).SelectSingleNode("New").InnerText
                Me.tool_open.Text = xmlNodes.Item(0).SelectSingleNode("Open").InnerText
                Me.tool_save.Text = xmlNodes.Item(0).SelectSingleNode("Save").InnerText
                Me.Tool_save_as.Text = xmlNodes.Item(0).SelectSingleNode("SaveAs").InnerText
                Me.tool_info.Text = xmlNodes.Item(0).SelectSingleNode("About").InnerText
                Me.tool_help.Text = xmlNodes.Item(0).SelectSingleNode("Help").InnerText
                Me.tool_undo.Text = xmlNodes.Item(0).SelectSingleNode("Undo").InnerText
                Me.tool_cut.Text = xmlNodes.Item(0).SelectSingleNode("Cut").InnerText
                Me.tool_copy.Text = xmlNodes.Item(0).SelectSingleNode("Copy").InnerText
                Me.tool_paste.Text = xmlNodes.Item(0).SelectSingleNode("Paste").InnerText

                Me.tool_rename_close.Text = xmlNodes.Item(0).SelectSingleNode("Close").InnerText
                Me.tool_rename_rename.Text = xmlNodes.Item(0).SelectSingleNode("Rename").InnerText

                Me.tool_replace_close.Text = xmlNodes.Item(0).SelectSingleNode("Close").InnerText
                Me.tool_replace_replace.Text = xmlNodes.Item(0).SelectSingleNode("Replace").InnerText

                Me.tool_find_close.Text = xmlNodes.Item(0).SelectSingleNode("Close").InnerText
                Me.tool_find_find.Text = xmlNodes.Item(0).SelectSingleNode("Find").InnerText
                Me.tool_find_next.Text = xmlNodes.Item(0).SelectSingleNode("Next").InnerText

                ' langID is rebuilt from empty, and its entries are positional. Donate is index 0,
                ' Developers 1, Close 3, Document 6, and Author is last at index 41 (42 entries in
                ' all). Inserting, removing or reordering an Add call shifts the index of every
                ' entry after it.
                langID.Clear()
                langID.Add(xmlNodes.Item(0).SelectSingleNode("Donate").InnerText)
                langID.Add(xmlNodes.Item(0).SelectSingleNode("Developers").InnerText)
                langID.Add(xmlNodes.Item(0).SelectSingleNode("SpecialThanks").InnerText)
                langID.Add(xmlNodes.Item(0).SelectSingleNode("Close").InnerText)
                langID.Add(xmlNodes.Item(0).SelectSingleNode("About").InnerText)
                langID.Add(xmlNodes.Item(0).SelectSingleNode("NotepadXisReleasedUnderGNUGeneralPublicLicence").InnerText)

                langID.Add(xmlNodes.Item(0).SelectSingleNode("Document").InnerText)
                langID.Add(xmlNodes.Item(0).SelectSingleNode("Language").InnerText)
                langID.Add(xmlNodes.Item(0).SelectSingleNode("MakeAnTranslation").InnerText)
                langID.Add(xmlNodes.Item(0).SelectSingleNode("Others").InnerText)
                langID.Add(xmlNodes.Item(0).SelectSingleNode("EnableTrayIcon").InnerText)
                langID.Add(xmlNodes.Item(0).SelectSingleNode("OpenWithWindows").InnerText)
                langID.Add(xmlNodes.Item(0).SelectSingleNode("EnebleCustomTools").InnerText)
                langID.Add(xmlNodes.Item(0).SelectSingleNode("EnebleTabSelectShortcut").InnerText)

                langID.Add(xmlNodes.Item(0).SelectSingleNode("Text").InnerText)
                langID.Add(xmlNodes.Item(0).SelectSingleNode("ShowURLinText").InnerText)
                langID.Add(xmlNodes.Item(0).SelectSingleNode("AlwaysShowRTFtoolbox").InnerText)

                langID.Add(xmlNodes.Item(0).SelectSingleNode("General").InnerText)
                ' "Others" is added a second time here at index 18; it is also at index 9.
                langID.Add(xmlNodes.Item(0).SelectSingleNode("Others").InnerText)
                langID.Add(xmlNodes.Item(0).SelectSingleNode("DefaultFont").InnerText)
                langID.Add(xmlNodes.Item(0).SelectSingleNode("SelectFont").InnerText)
                langID.Add(xmlNodes.Item(0).SelectSingleNode("Preview").InnerText)

                langID.Add(xmlNodes.Item(0).SelectSingleNode("Color").InnerText)
                langID.Add(xmlNodes.Item(0).SelectSingleNode("Default").InnerText)
                langID.Add(xmlNodes.Item(0).SelectSingleNode("Choose").InnerText)
                langID.Add(xmlNodes.Item(0).SelectSingleNode("Custom").InnerText)
                langID.Add(xmlNodes.Item(0).SelectSingleNode("BackgroundColor").InnerText)
                langID.Add(xmlNodes.Item(0).SelectSingleNode("FontColor").InnerText)

                langID.Add(xmlNodes.Item(0).SelectSingleNode("Favourites").InnerText)
                langID.Add(xmlNodes.Item(0).SelectSingleNode("Remove").InnerText)
                langID.Add(xmlNodes.Item(0).SelectSingleNode("Save").InnerText)
                langID.Add(xmlNodes.Item(0).SelectSingleNode("Next").InnerText)
                langID.Add(xmlNodes.Item(0).SelectSingleNode("Status").InnerText)

                langID.Add(xmlNodes.Item(0).SelectSingleNode("InstallUpdate").InnerText)
                langID.Add(xmlNodes.Item(0).SelectSingleNode("ApplicationWillCheckForOnlineUpdateWantToContinueApplication").InnerText)
                langID.Add(xmlNodes.Item(0).SelectSingleNode("YourVersionIsUpdated").InnerText)
                langID.Add(xmlNodes.Item(0).SelectSingleNode("AnUpdateIsAnvailableDoYouWantToDownload").InnerText)
                langID.Add(xmlNodes.Item(0).SelectSingleNode("DownloadingUpdate").InnerText)
                ' "Status" appears twice, at indexes 32 and 38, so both positions hold the same
                ' text.
                langID.Add(xmlNodes.Item(0).SelectSingleNode("Status").InnerText)
                langID.Add(xmlNodes.Item(0).SelectSingleNode("Update").InnerText)
                langID.Add(xmlNodes.Item(0).SelectSingleNode("Doyouwanttosave").InnerText)
                ' Only Author is read from the first Lanquage/General node. If that node is
                ' missing, the exception comes after langID already holds the 41 Menu strings.
                xmlNodes = xmlDoc.SelectNodes("Lanquage/General")
                langID.Add(xmlNodes.Item(0).SelectSingleNode("Author").InnerText)
            End If
        Catch ex As Exception
            ' The full exception text is shown. Any captions and langID entries set before the
            ' failure are kept, not rolled back.
            MsgBox(ex.ToString)
            ' Only the in-memory setting is changed here; nothing in this method reloads the
            ' English file.
            My.Settings.Language = "en"
        End Try
    End Sub

    Private Sub NextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Tabs_Next.Click
        ' On the last tab the index is out of range, and selecttab ignores the resulting
        ' exception, so the selection stays put.
        selecttab(Cpanel.SelectedIndex + 1)
    End Sub
    Private Sub rtf_image_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtf_image.Click

        ' The filter lists several extensions in one entry; Image.FromFile decides whether the
        ' chosen file can actually be decoded.
        Dim ofd As New OpenFileDialog()
        ofd.Title = "Insert Image File"
        ofd.Filter = "All Image Files |*.jpeg;*.jpg;*.bmp;*.gif;*.ttf;*.png"
        ofd.ShowDialog()

        ' Cancelling leaves FileName empty, so the method returns before anything is loaded or the
        ' clipboard is touched.
        If ofd.FileName = "" Then
            Exit Sub
        End If

        Try
            'copy the image to the clipboard
            Dim img As Image = Image.FromFile(ofd.FileName)

            ' The image replaces whatever the user had on the clipboard, and it is not restored
            ' afterwards.
            Clipboard.SetDataObject(img) 'set the image to the clipboard

            ' Pasting is limited to the Bitmap format, so only image data is taken from the
            ' clipboard set just above.
            Dim df As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)

            For Each Txt As Object In Cpanel.SelectedTab.Controls
                If TypeOf (Txt) Is RichTextBoxPrintCtrl Then
                    ' CanPaste is checked per editor; an editor that refuses the Bitmap format is
                    ' skipped silently.
                    If (Txt.CanPaste(df)) Then
                        Txt.Paste(df)
                    End If
                End If
            Next

        Catch ex As Exception
            ' Covers both an undecodable file from Image.FromFile and any clipboard or paste
            ' failure.
            MessageBox.Show("Unable to insert image format selected.", "RTE – Paste(", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub tool_info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tool_info.Click
        About.ShowDialog()
    End Sub
    ''' <summary>
    ''' The index is untyped, and any exception from SelectTab is swallowed. An out-of-range index,
    ''' such as -1 from Previous on the first tab or a shortcut past the last tab, therefore does
    ''' nothing.
    ''' </summary>
    Private Sub selecttab(ByVal index)
        Try
            Cpanel.SelectTab(index)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Menu_Tabs_Pre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Tabs_Pre.Click
        selecttab(Cpanel.SelectedIndex - 1)
    End Sub
    ''' <summary>
    ''' s_1 to s_9 map to zero-based indexes 0 to 8; for example, s_3 selects the third tab, index
    ''' 2.
    ''' </summary>
    Private Sub s_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s_1.Click
        selecttab(0)
    End Sub
    Private Sub s_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s_2.Click
        selecttab(1)
    End Sub
    Private Sub s_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s_3.Click
        selecttab(2)
    End Sub
    Private Sub s_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s_4.Click
        selecttab(3)
    End Sub
    Private Sub s_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s_5.Click
        selecttab(4)
    End Sub
    Private Sub s_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s_6.Click
        selecttab(5)
    End Sub
    Private Sub s_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s_7.Click
        selecttab(6)
    End Sub
    Private Sub s_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s_8.Click
        selecttab(7)
    End Sub
    Private Sub s_9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s_9.Click
        selecttab(8)
    End Sub
    Private Sub tray_showhide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tray_showhide.Click
        ' Hiding the form this way leaves the tray menu as the way to show it again.
        Me.Visible = Not Me.Visible
    End Sub
    Private Sub OpenToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tray_open.Click
        open()
    End Sub
    Private Sub NewToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tray_new.Click
        newtab()
    End Sub
    Private Sub tray_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tray_exit.Click
        close_me()
    End Sub
    Private Sub Menu_Tabs_Show_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Tabs_Show.Click
        ' Flips the saved Ruler flag; the nested checks amount to Ruler = Not Ruler.
        If My.Settings.Ruler = True Then
            My.Settings.Ruler = False
        Else
            If My.Settings.Ruler = False Then
                My.Settings.Ruler = True
            End If
        End If
        ' Only the selected tab's line-number control is shown or hidden to match the new flag
        ' here.
        For Each Txt As Object In Cpanel.SelectedTab.Controls
            If TypeOf (Txt) Is LineNumbers_For_RichTextBox Then
                If My.Settings.Ruler = True Then
                    Txt.visible = True
                Else
                    If My.Settings.Ruler = False Then
                        Txt.visible = False
                    End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Wraps the selection of each editor in the tab in bracket tags named by bb. With bb = "b",
    ''' the selection "hi" becomes "[b]hi[/b]". An empty selection inserts "[b][/b]" at the caret.
    ''' The argument is untyped, so any value is concatenated as its string form.
    ''' </summary>
    Private Sub bb_code(ByVal bb)
        For Each Txt As Object In Cpanel.SelectedTab.Controls
            If TypeOf (Txt) Is RichTextBoxPrintCtrl Then
                If Txt.SelectedText = "" Then
                    Txt.SelectedText = "[" & bb & "][/" & bb & "]"
                Else
                    Txt.SelectedText = "[" & bb & "]" & Txt.SelectedText & "[/" & bb & "]"
                End If
            End If
        Next
    End Sub
End Class
