' Handles the main window's menu, toolbar and context-menu clicks, and loads saved options from an
' XML file in the application data folder into My.Settings. Most handlers hand off to form methods
' kept elsewhere. Recent and favourite items first put a path in the shared field tmp and then
' call open_direct. Printing keeps its position in the shared field checkPrint, which BeginPrint
' resets and PrintPage advances page by page. Text, zoom and print handlers act on each
' RichTextBoxPrintCtrl found among the selected tab's controls.
Imports System.Drawing.Printing
Imports System.IO
Imports System.Text
Imports System.Xml

Partial Public Class main
    Inherits System.Windows.Forms.Form

#Region "XML"
    ''' <summary>
    ''' Copies the Options/General, Options/Favourites and Options/Recent values into My.Settings,
    ''' in that order. Any failure lands in the single Catch. That includes a missing file, a
    ''' missing element (SelectSingleNode gives Nothing, so reading InnerText throws) and text that
    ''' can't convert to a setting's type. Settings assigned before the failure keep their new
    ''' values and later ones keep their old values.
    ''' </summary>
    Private Sub READ_XML()
        Try
            Dim OpenText As New StreamReader(appData & "Notepad.xml", Encoding.UTF8)
            Dim xtr As New XmlTextReader(OpenText)
            ' With no resolver, the reader does not fetch external resources such as a DTD or
            ' external entities that the file refers to.
            xtr.XmlResolver = Nothing
            Dim xnl As XmlNodeList
            Dim xn As XmlNode
            Dim xd As New XmlDocument
            ' Load reads the whole document into memory, so the stream can be closed straight
            ' after and the node queries below work only on the in-memory copy.
            xd.Load(xtr)
            OpenText.Close()

            ' The path is relative to the document, so it matches General elements under a root
            ' named Options. Item(0) takes the first match. With no match, Item(0) returns Nothing
            ' and the next call throws into the Catch.
            xnl = xd.SelectNodes("Options/General")

            xn = xnl.Item(0).SelectSingleNode("Size_H")
            ' InnerText is always a string. Settings of another type get it through Visual Basic's
            ' implicit conversion, and text that doesn't convert throws into the Catch.
            My.Settings.Size_H = xn.InnerText
            xn = xnl.Item(0).SelectSingleNode("Size_W")
            My.Settings.Size_W = xn.InnerText
            xn = xnl.Item(0).SelectSingleNode("Language")
            My.Settings.Language = xn.InnerText
            xn = xnl.Item(0).SelectSingleNode("Location_X")
            My.Settings.Location_X = xn.InnerText
            xn = xnl.Item(0).SelectSingleNode("Location_Y")
            My.Settings.Location_Y = xn.InnerText
            xn = xnl.Item(0).SelectSingleNode("Font_Size")
            My.Settings.Font_Size = xn.InnerText
            xn = xnl.Item(0).SelectSingleNode("Font_Name")
            My.Settings.Font_Name = xn.InnerText
            xn = xnl.Item(0).SelectSingleNode("Font_Style")
            My.Settings.Font_Style = xn.InnerText
            xn = xnl.Item(0).SelectSingleNode("AlwaysRTF")
            My.Settings.opt_alwaysRTF = xn.InnerText
            xn = xnl.Item(0).SelectSingleNode("ShowURLs")
            My.Settings.opt_showlinks = xn.InnerText
            ' Element names are matched exactly, case and spelling included, so this must match
            ' the element name written in the file.
            xn = xnl.Item(0).SelectSingleNode("EnebleTray")
            My.Settings.opt_tray = xn.InnerText
            ' These two read InnerText directly instead of going through xn, with the same failure
            ' rule: a missing element throws.
            My.Settings.Color_Font = xnl.Item(0).SelectSingleNode("FontColor").InnerText
            My.Settings.Color_Background = xnl.Item(0).SelectSingleNode("BackgroundColor").InnerText

            ' -------- favourites --------------------

            xnl = xd.SelectNodes("Options/Favourites")
            ' Only non-empty text overwrites the setting. For example, if the file holds an empty
            ' Fav1 element and Fav_1 already holds a path, that path is kept. The same rule holds
            ' for Fav2 to Fav10.
            xn = xnl.Item(0).SelectSingleNode("Fav1")
            If xn.InnerText = "" Then


            Else
                My.Settings.Fav_1 = xn.InnerText
            End If
            xn = xnl.Item(0).SelectSingleNode("Fav2")
            If xn.InnerText = "" Then


            Else
                My.Settings.Fav_2 = xn.InnerText
            End If
            xn = xnl.Item(0).SelectSingleNode("Fav3")
            If xn.InnerText = "" Then


            Else
                My.Settings.Fav_3 = xn.InnerText
            End If
            xn = xnl.Item(0).SelectSingleNode("Fav4")
            If xn.InnerText = "" Then


            Else
                My.Settings.Fav_4 = xn.InnerText
            End If
            xn = xnl.Item(0).SelectSingleNode("Fav5")
            If xn.InnerText = "" Then


            Else
                My.Settings.Fav_5 = xn.InnerText
            End If
            xn = xnl.Item(0).SelectSingleNode("Fav6")
            If xn.InnerText = "" Then


            Else
                My.Settings.Fav_6 = xn.InnerText
            End If
            xn = xnl.Item(0).SelectSingleNode("Fav7")
            If xn.InnerText = "" Then


            Else
                My.Settings.Fav_7 = xn.InnerText
            End If
            xn = xnl.Item(0).SelectSingleNode("Fav8")
            If xn.InnerText = "" Then


            Else
                My.Settings.Fav_8 = xn.InnerText
            End If
            xn = xnl.Item(0).SelectSingleNode("Fav9")
            If xn.InnerText = "" Then


            Else
                My.Settings.Fav_9 = xn.InnerText
            End If
            xn = xnl.Item(0).SelectSingleNode("Fav10")
            If xn.InnerText = "" Then


            Else
                My.Settings.Fav_10 = xn.InnerText
            End If

            'recent
            xnl = xd.SelectNodes("Options/Recent")
            ' The five recent entries follow the same rule as favourites: empty text leaves Rec_1
            ' to Rec_5 unchanged.
            xn = xnl.Item(0).SelectSingleNode("Rec1")
            If xn.InnerText = "" Then


            Else
                My.Settings.Rec_1 = xn.InnerText
            End If
            xn = xnl.Item(0).SelectSingleNode("Rec2")
            If xn.InnerText = "" Then


            Else
                My.Settings.Rec_2 = xn.InnerText
            End If
            xn = xnl.Item(0).SelectSingleNode("Rec3")
            If xn.InnerText = "" Then


            Else
                My.Settings.Rec_3 = xn.InnerText
            End If
            xn = xnl.Item(0).SelectSingleNode("Rec4")
            If xn.InnerText = "" Then


            Else
                My.Settings.Rec_4 = xn.InnerText
            End If
            xn = xnl.Item(0).SelectSingleNode("Rec5")
            If xn.InnerText = "" Then


            Else
                My.Settings.Rec_5 = xn.InnerText
            End If


        Catch ex As Exception
            ' The exception details are discarded, and the user sees only this fixed message.
            MsgBox("Error while loading settings from xml file", MsgBoxStyle.Critical)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Thin wrappers: the find and replace strip buttons hand off to the form's Replace, find and
    ''' find_next methods.
    ''' </summary>
    Private Sub tool_replace_replace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tool_replace_replace.Click
        Replace()
    End Sub

    Private Sub tool_find_find_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tool_find_find.Click
        find()
    End Sub

    Private Sub tool_find_next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tool_find_next.Click
        find_next()
    End Sub

    ''' <summary>
    ''' Uses the typed text as the selected tab's caption, hides the rename strip, and then calls
    ''' tabrefresh once the caption has changed.
    ''' </summary>
    Private Sub tool_rename_rename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tool_rename_rename.Click
        Cpanel.SelectedTab.Text = tool_rename_name.Text
        tool_rename.Visible = False
        tabrefresh()
    End Sub
    Private Sub RenameToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles contex_rename.Click
        ' rename
        tool_rename.Visible = True
        ' The box is pre-filled with the current caption, so confirming without editing keeps the
        ' same name.
        tool_rename_name.Text = Cpanel.SelectedTab.Text
    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles contex_New.Click
        '  new tab

        newtab()
    End Sub


    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles contex_Open.Click

        open()

    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles contex_Save.Click
        save()
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles contex_SaveAs.Click
        save_as()
    End Sub

    ''' <summary>
    ''' While the favourites tab is open, Close saves and removes that tab whichever tab is
    ''' selected. Only when it is absent does closetab run.
    ''' </summary>
    Private Sub CloseToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles contex_close.Click
        ' close

        If Cpanel.TabPages.Contains(fav_tab) Then

            save_fav()
            Cpanel.TabPages.Remove(fav_tab)

        Else

            closetab()

        End If


    End Sub

    Private Sub tool_undo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tool_undo.Click
        Undo()
    End Sub

    ''' <summary>
    ''' Toggles the rich text toolbar between shown and hidden.
    ''' </summary>
    Private Sub RichTextFormationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Tools_editors_RTF.Click
        If tool_rtf.Visible = True Then
            tool_rtf.Visible = False
        Else
            tool_rtf.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Passes the tag name "i" to bb_code.
    ''' </summary>
    Private Sub bb_i_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bb_i.Click
        bb_code("i")
    End Sub

    ''' <summary>
    ''' Empties all five recent slots and then calls Do_load_rec with the cleared settings.
    ''' </summary>
    Private Sub ClearRecentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_File_Clear.Click
        With My.Settings
            .Rec_1 = ""
            .Rec_2 = ""
            .Rec_3 = ""
            .Rec_4 = ""
            .Rec_5 = ""
        End With
        Do_load_rec()
    End Sub

    ''' <summary>
    ''' open_direct takes no arguments, so each recent item stores its setting in the shared field
    ''' tmp first. r1 to r5 map to Rec_1 to Rec_5. An empty slot still reaches open_direct with an
    ''' empty tmp.
    ''' </summary>
    Private Sub r1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles r1.Click
        tmp = My.Settings.Rec_1
        open_direct()

    End Sub

    Private Sub r2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles r2.Click
        tmp = My.Settings.Rec_2
        open_direct()
    End Sub
    Private Sub r3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles r3.Click
        tmp = My.Settings.Rec_3
        open_direct()

    End Sub
    Private Sub r4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles r4.Click
        tmp = My.Settings.Rec_4
        open_direct()

    End Sub
    Private Sub r5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles r5.Click
        tmp = My.Settings.Rec_5
        open_direct()
    End Sub

    ''' <summary>
    ''' The main menu item and the tab context item both run Do_favourites.
    ''' </summary>
    Private Sub AddToFavoritesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Favourites_Addtofav.Click
        Do_favourites()
    End Sub
    Private Sub AddToFavToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles contex_favourites.Click
        Do_favourites()
    End Sub

    ''' <summary>
    ''' As with recent items, f1 to f10 map to Fav_1 to Fav_10 through tmp before open_direct is
    ''' called.
    ''' </summary>
    Private Sub f1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f1.Click
        tmp = My.Settings.Fav_1
        open_direct()
    End Sub

    Private Sub f2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f2.Click
        tmp = My.Settings.Fav_2
        open_direct()
    End Sub

    Private Sub f3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f3.Click
        tmp = My.Settings.Fav_3
        open_direct()
    End Sub

    Private Sub f4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f4.Click
        tmp = My.Settings.Fav_4
        open_direct()
    End Sub

    Private Sub f5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f5.Click
        tmp = My.Settings.Fav_5
        open_direct()
    End Sub

    Private Sub f6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f6.Click
        tmp = My.Settings.Fav_6
        open_direct()
    End Sub

    Private Sub f7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f7.Click
        tmp = My.Settings.Fav_7
        open_direct()
    End Sub

    Private Sub f8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f8.Click
        tmp = My.Settings.Fav_8
        open_direct()
    End Sub

    Private Sub f9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f9.Click
        tmp = My.Settings.Fav_9
        open_direct()
    End Sub

    Private Sub f10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f10.Click
        tmp = My.Settings.Fav_10
        open_direct()
    End Sub

    ''' <summary>
    ''' Replaces the editor's whole Text, not just the selection. Setting Text on a rich text box
    ''' drops its character formatting. SelectionFont is Nothing when the selection spans several
    ''' fonts, and then the editor is skipped. The controls are typed as Object, so these member
    ''' calls are late-bound.
    ''' </summary>
    Private Sub ToLowercaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Tools_Lowercase.Click
        For Each c As Object In Me.Cpanel.SelectedTab.Controls
            If TypeOf c Is RichTextBoxPrintCtrl Then
                If c.SelectionFont IsNot Nothing Then

                    c.text = c.text.ToLower

                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same steps as the lowercase handler, using ToUpper instead.
    ''' </summary>
    Private Sub ToUpercaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Tools_Upercase.Click


        For Each c As Object In Me.Cpanel.SelectedTab.Controls
            If TypeOf c Is RichTextBoxPrintCtrl Then
                If c.SelectionFont IsNot Nothing Then

                    c.text = c.text.Toupper

                End If
            End If
        Next
    End Sub


    ''' <summary>
    ''' The English prompt is used only when Language is exactly "en". Any other value takes the
    ''' text from langID(34).
    ''' </summary>
    Private Sub UpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Help_update.Click

        Dim msg As String = "Application will check for online update, want to continue?"
        If My.Settings.Language <> "en" Then
            msg = langID(34)
        End If

        Dim x As DialogResult = MsgBox(msg, MsgBoxStyle.YesNo)
        If x = Windows.Forms.DialogResult.Yes Then
            ' Show followed by Hide creates the update form and runs its Load handling without
            ' leaving it on screen, before Check_V is called.
            UpdateV.Show()
            UpdateV.Hide()
            UpdateV.Visible = False
            UpdateV.Check_V()

        ElseIf x = Windows.Forms.DialogResult.No Then


        End If

    End Sub


    ''' <summary>
    ''' Opens the options form modally, so the main window waits until it closes.
    ''' </summary>
    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Tools_Settings.Click

        Options.ShowDialog()

    End Sub

    ''' <summary>
    ''' With Document set, the dialog edits PrintDocument1's default page settings, and later
    ''' printing and preview use those settings.
    ''' </summary>
    Private Sub PrintSetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_File_Print_Setup.Click
        PageSetupDialog1.Document = PrintDocument1
        PageSetupDialog1.ShowDialog()

    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_File_Print.Click
        PrintDialog1.Document = PrintDocument1
        ' Mono's print dialog and print preview leave on the document the controller they used,
        ' so each print and each preview starts again from the standard one.
        PrintDocument1.PrintController = New StandardPrintController

        ' Print raises BeginPrint once, then PrintPage again for as long as the handler sets
        ' HasMorePages.
        If PrintDialog1.ShowDialog = DialogResult.OK Then
            PrintDocument1.Print()
        End If


    End Sub

    ''' <summary>
    ''' checkPrint is the text offset where the next page starts. Resetting it to 0 makes every
    ''' print and every preview start from the first character.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        checkPrint = 0
    End Sub

    ''' <summary>
    ''' The value that c.Print returns becomes the start offset for the next page. For example, with
    ''' 5000 characters, if the first page returns 2100 then HasMorePages is True and the second
    ''' page starts at 2100. Once the returned value reaches 5000, printing stops.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        For Each c As Object In Me.Cpanel.SelectedTab.Controls

            If TypeOf c Is RichTextBoxPrintCtrl Then


                checkPrint = c.Print(checkPrint, c.TextLength, e)
                If checkPrint < c.TextLength Then
                    e.HasMorePages = True
                Else
                    e.HasMorePages = False

                End If

            End If
        Next

    End Sub

    ''' <summary>
    ''' The preview runs the same BeginPrint and PrintPage handlers as real printing, so it shows
    ''' the same pagination.
    ''' </summary>
    Private Sub PrintPreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_File_Preview.Click
        PrintPreviewDialog1.Document = PrintDocument1
        PrintDocument1.PrintController = New StandardPrintController
        PrintPreviewDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Process.Start with a web address opens it in the default browser. Any failure is silently
    ''' ignored, as it is in the two handlers below.
    ''' </summary>
    Private Sub SubmitAnIdeaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Help_idea.Click
        Try
            System.Diagnostics.Process.Start("http://editor-project.example/forum/viewforum.php?f=6")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub HomepageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Help_Homapage.Click
        Try
            System.Diagnostics.Process.Start("http://editor-project.example/")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BugReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Help_bug.Click
        Try
            System.Diagnostics.Process.Start("http://editor-project.example/forum/viewforum.php?f=7")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Turns the rich text toolbar, the menu and the main toolbox on. The wiki, bb and display
    ''' strips keep whatever visibility they had.
    ''' </summary>
    Private Sub DisplayAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Tools_Display_all.Click

        tool_rtf.Visible = True
        main_menu.Visible = True
        main_toolbox.Visible = True

    End Sub

    ''' <summary>
    ''' Leaves only the menu visible and hides every strip this file manages.
    ''' </summary>
    Private Sub OnlyMenuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Tools_Display_OnlyMenu.Click
        tool_rtf.Visible = False
        main_menu.Visible = True
        main_toolbox.Visible = False
        tool_wiki.Visible = False
        tool_bb.Visible = False
        tool_display.Visible = False

    End Sub

    Private Sub NormalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Tools_Display_Normal.Click

        tool_rtf.Visible = False
        tool_wiki.Visible = False
        tool_bb.Visible = False
        main_menu.Visible = True
        main_toolbox.Visible = True
        tool_display.Visible = False


    End Sub

    ''' <summary>
    ''' The menu is hidden here, so tool_display is shown. Its click handler below makes the menu
    ''' visible again.
    ''' </summary>
    Private Sub OnlyToolbarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Tools_Display_OnlyToolbar.Click


        tool_rtf.Visible = False
        tool_wiki.Visible = False
        tool_bb.Visible = False
        main_menu.Visible = False
        main_toolbox.Visible = True
        tool_display.Visible = True

    End Sub

    ''' <summary>
    ''' Brings the menu back and hides the toolboxes. This matches the menu-only layout, except that
    ''' tool_display keeps its current visibility.
    ''' </summary>
    Private Sub tool_display_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tool_display.Click
        tool_rtf.Visible = False
        tool_wiki.Visible = False
        tool_bb.Visible = False
        main_menu.Visible = True
        main_toolbox.Visible = False

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Help_about.Click
        About.ShowDialog()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub rtf_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs)


    End Sub

    Private Sub rtf_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' A ZoomFactor of 1 is the editor's normal 100% size.
    ''' </summary>
    Private Sub NormalToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Tools_zoom_Normal.Click
        For Each c As Object In Me.Cpanel.SelectedTab.Controls
            If TypeOf c Is RichTextBoxPrintCtrl Then
                c.ZoomFactor = 1
            End If
        Next

    End Sub

    ''' <summary>
    ''' Each click adds 0.25, so 1.0 becomes 1.25, then 1.5.
    ''' </summary>
    Private Sub tools_zoom_in_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Tools_zoom_in.Click

        For Each c As Object In Me.Cpanel.SelectedTab.Controls
            If TypeOf c Is RichTextBoxPrintCtrl Then
                c.ZoomFactor = c.ZoomFactor + 0.25
            End If
        Next
    End Sub

    Private Sub tools_zoom_out_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Tools_zoom_out.Click
        For Each c As Object In Me.Cpanel.SelectedTab.Controls
            If TypeOf c Is RichTextBoxPrintCtrl Then
                ' Each step removes 0.25: 1.0 becomes 0.75, then 0.5, down to 0.25, as a zoom of 0
                ' is refused by the editor.
                If c.ZoomFactor > 0.25 Then c.ZoomFactor = c.ZoomFactor - 0.25
            End If
        Next
    End Sub

    ''' <summary>
    ''' An opacity of 1 makes the window fully opaque.
    ''' </summary>
    Private Sub NormalToolStripMenuItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Tools_Opacity_Normal.Click
        Me.Opacity = 1
    End Sub

    ''' <summary>
    ''' Form.Opacity caps values above 1.0 at 1.0, so clicks made at full opacity change nothing.
    ''' </summary>
    Private Sub IncreceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Tools_Opacity_increse.Click
        Me.Opacity = Me.Opacity + 0.25
    End Sub

    Private Sub DecreseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Tools_Opacity_decrese.Click
        ' Each step removes 0.25, down to 0.25, so the window never turns fully transparent.
        If Me.Opacity > 0.25 Then Me.Opacity = Me.Opacity - 0.25
    End Sub

    ''' <summary>
    ''' Hands off to the form's reload method.
    ''' </summary>
    Private Sub ReloadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_File_Reload.Click
        reload()
    End Sub
End Class
