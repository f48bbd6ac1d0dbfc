' Saves, closes and formats the document in the selected tab of Cpanel, and routes the toolbar
' buttons to these routines. Every routine finds its controls by type among the selected tab's
' controls. The LinkLabel holds the file path, a TextBox holds a flag that is set to "0" after a
' successful write, and the RichTextBoxPrintCtrl holds the text. save falls back to save_as when
' there is no usable path. closetab calls save and then reads the flag to decide whether to remove
' the tab, calling tableave before every removal.
Imports System.IO
Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The stored path comes from the LinkLabel's text, which save_as fills in. An empty path, a
    ''' short one or one that no longer exists hands the work to save_as. Otherwise the editor is
    ''' written back to that path without a dialog. tabrefresh runs after the loop whichever branch
    ''' was taken.
    ''' </summary>
    Private Sub save()
        For Each link As Object In Cpanel.SelectedTab.Controls
            If TypeOf link Is LinkLabel = True Then
                If link.text = "" Then
                    save_as()
                Else
                    ' A path must be longer than three characters: "C:\x" (four characters) passes
                    ' this test, while "a.b" goes to save_as.
                    If link.Text.Length > 3 Then
                        ' When the stored path no longer exists, save_as asks for a new one.
                        If My.Computer.FileSystem.FileExists(link.text) Then
                            For Each textb As Object In Cpanel.SelectedTab.Controls
                                If TypeOf textb Is RichTextBoxPrintCtrl = True Then
                                    Dim extension As String = Path.GetExtension(link.text).ToLower
                                    ' Only ".rtf", in any case, is written as rich text. Every
                                    ' other extension is written as plain text.
                                    If extension = ".rtf" Then
                                        textb.SaveFile(link.text, RichTextBoxStreamType.RichText)
                                    Else
                                        textb.SaveFile(link.text, RichTextBoxStreamType.PlainText)

                                    End If
                                    Do_recent()
                                End If

                            Next
                            ' Writing "0" into each TextBox is the saved flag that closetab reads
                            ' after a save. If SaveFile throws, the exception leaves save before
                            ' this point, so the flag keeps its old value.
                            For Each text As Object In Cpanel.SelectedTab.Controls
                                If TypeOf text Is TextBox = True Then
                                    text.text = "0"
                                End If
                            Next
                            tabnameclear()
                        Else
                            save_as()
                        End If
                    Else
                        save_as()
                    End If

            End If
            End If
        Next
        tabrefresh()
    End Sub

    ''' <summary>
    ''' Asks for a path with a save dialog and writes the selected tab's editor there. After a
    ''' confirmed dialog the tab is renamed, the full path goes into the LinkLabel so that later
    ''' calls to save write there silently, and the flag is set to "0". Cancelling the dialog
    ''' changes nothing. Any exception from the dialog or the write is shown with its full text and
    ''' not rethrown, so closetab sees the failure only through the unchanged flag.
    ''' </summary>
    Private Sub save_as()
        Try
            For Each textb As Object In Cpanel.SelectedTab.Controls
                If TypeOf textb Is RichTextBoxPrintCtrl = True Then
                    SaveFile.Filter = "Text Document (*.txt)|*.txt|RTF Document (*.rtf)|*.rtf|HTML Document (*.htm; *.html; *.xhtml)|*.htm; *.html; *.xhtml|All files (*.*)|*.*"
                    ' With DefaultExt set, a name typed without an extension gets ".txt" added, so
                    ' it is written as plain text below.
                    SaveFile.DefaultExt = "txt"
                    Try
                        ' Only the part of the caption before the first "*" is suggested as the
                        ' file name: a caption "notes.txt*" suggests "notes.txt".
                        Dim ary() As String = Split(Cpanel.SelectedTab.Text, "*")
                        SaveFile.FileName = ary(0)
                    Catch ex As Exception
                        SaveFile.FileName = Cpanel.SelectedTab.Text
                    End Try

                    If SaveFile.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' The caption becomes the bare file name, so "C:\docs\a.rtf" shows as
                        ' "a.rtf", while the LinkLabel set below keeps the full path.
                        Cpanel.SelectedTab.Text = My.Computer.FileSystem.GetFileInfo(SaveFile.FileName).Name
                        Dim extension As String = Path.GetExtension(SaveFile.FileName).ToLower
                        If extension = ".rtf" Then
                            textb.saveFile(SaveFile.FileName, RichTextBoxStreamType.RichText)
                        Else
                            textb.saveFile(SaveFile.FileName, RichTextBoxStreamType.PlainText)

                        End If

                        For Each text As Object In Cpanel.SelectedTab.Controls
                            If TypeOf text Is LinkLabel = True Then
                                text.text = SaveFile.FileName
                            End If
                        Next
                        For Each text As Object In Cpanel.SelectedTab.Controls
                            If TypeOf text Is TextBox = True Then
                                text.text = "0"
                            End If
                        Next

                        tabnameclear()
                        tabrefresh()
                        Do_recent()
                    End If
                End If

            Next
        Catch ex As Exception
            MsgBox("Error " & ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the selected tab. An editor with no text closes at once. Any other editor asks
    ''' Yes/No/Cancel, with the tab caption as the title, whether or not it was saved, and Cancel
    ''' does nothing. x is read before any removal because tableave moves SelectedIndex.
    ''' </summary>
    Private Sub closetab()
        For Each link As Object In Cpanel.SelectedTab.Controls
            If TypeOf link Is RichTextBoxPrintCtrl = True Then
                Dim x As Integer = Cpanel.SelectedIndex
                If link.Text = "" Then
                    ' noNEW is set to True before every tab removal in this method, and tableave
                    ' first moves the selection off the tab.
                    noNEW = True
                    tableave()
                    Cpanel.TabPages.RemoveAt(x)
                Else
                    ' The English prompt is the default. For any other language setting, the text
                    ' comes from entry 40 of langID.
                    Dim Ask_R As String = "Do you want to save ?"

                    If My.Settings.Language = "en" Then
                    Else
                        Ask_R = langID.Item(40)
                    End If


                    Dim resp As System.Windows.Forms.DialogResult = MsgBox(Ask_R, MsgBoxStyle.YesNoCancel, Cpanel.SelectedTab.Text)
                    If resp = Windows.Forms.DialogResult.No Then
                        noNEW = True
                        tableave()
                        Cpanel.TabPages.RemoveAt(x)

                        ' After a No, a neighbour is selected unless only one tab remains. For the
                        ' first tab x - 1 is -1, so SelectTab throws and the catch selects index x
                        ' + 1 instead.
                        If Cpanel.TabCount <> 1 Then
                            Try
                                Cpanel.SelectTab(x - 1)
                            Catch ex As Exception
                                Cpanel.SelectTab(x + 1)
                            End Try
                        End If

                    ElseIf resp = Windows.Forms.DialogResult.Yes Then
                        Try
                            ' save opens the save dialog for a tab that has no usable path.
                            ' Exceptions escaping it are reported as "oups", and the flag check
                            ' below then decides the outcome.
                            Call save()
                        Catch ex As Exception
                            MsgBox("oups", MsgBoxStyle.Critical)
                        End Try
                        ' A save that was cancelled or failed leaves the flag at "1", and the tab
                        ' stays open.
                        For Each flag As Object In Cpanel.SelectedTab.Controls
                            If TypeOf flag Is TextBox AndAlso flag.text <> "0" Then Exit Sub
                        Next
                        noNEW = True
                        tableave()
                        Cpanel.TabPages.RemoveAt(x)

                    Else : End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Runs before the selected tab is removed: the tab after it (before it, for the last one) is
    ''' selected, and with no other tab the focus goes to the tab strip. Mono's TabControl leaves
    ''' the page that takes a removed selected page's place hidden, and throws when the selected
    ''' page is removed while a control in it has the focus.
    ''' </summary>
    Private Sub tableave()
        If Cpanel.TabCount = 1 Then
            Cpanel.Focus()
        ElseIf Cpanel.SelectedIndex = Cpanel.TabCount - 1 Then
            Cpanel.SelectTab(Cpanel.SelectedIndex - 1)
        Else
            Cpanel.SelectTab(Cpanel.SelectedIndex + 1)
        End If
    End Sub

    'tools
    Private Sub tool_new_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tool_new.Click
        newtab()
    End Sub
    Private Sub tool_open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tool_open.Click
        open()
    End Sub
    ''' <summary>
    ''' The toolbar buttons call the same routines as the rest of the form, so Save on an untitled
    ''' tab reaches the dialog through save.
    ''' </summary>
    Private Sub tool_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tool_save.Click

        save()
    End Sub

    Private Sub tool_cut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tool_cut.Click

        Cut()
    End Sub
    Private Sub tool_copy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tool_copy.Click
        Copy()

    End Sub
    Private Sub tool_paste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tool_paste.Click
        Paste()
    End Sub

    'format
    Private Sub bold()
        ' Each format routine acts on every RichTextBoxPrintCtrl in the selected tab and changes
        ' only its current selection, or the caret position when nothing is selected.
        For Each textb As Object In Cpanel.SelectedTab.Controls
            If TypeOf textb Is RichTextBoxPrintCtrl = True Then

                ' SelectionFont is Nothing when the selection spans more than one font, and then
                ' this routine changes nothing.
                If textb.SelectionFont IsNot Nothing Then
                    Dim currentFont As System.Drawing.Font = textb.SelectionFont
                    Dim newFontStyle As System.Drawing.FontStyle
                    If textb.SelectionFont.Bold = True Then
                        ' Worked example with Bold = 1 and Italic = 2: a Bold Italic selection has
                        ' style 3, and 3 And Not 1 gives 2, so only Italic remains. The family and
                        ' size are kept from the current font.
                        newFontStyle = currentFont.Style And Not FontStyle.Bold
                    Else
                        newFontStyle = currentFont.Style Or FontStyle.Bold
                    End If
                    ' Only the one style is toggled, and any other style already on the selection
                    ' stays: bold on italic text gives bold italic. The italic, underline and
                    ' strikeout toggles below work the same way.
                    textb.SelectionFont = New Font(
                       currentFont.FontFamily,
                       currentFont.Size,
                       newFontStyle
                    )
                End If
            End If
        Next
    End Sub
    Private Sub italic()
        For Each textb As Object In Cpanel.SelectedTab.Controls
            If TypeOf textb Is RichTextBoxPrintCtrl = True Then

                If textb.SelectionFont IsNot Nothing Then
                    Dim currentFont As System.Drawing.Font = textb.SelectionFont
                    Dim newFontStyle As System.Drawing.FontStyle
                    If textb.SelectionFont.italic = True Then
                        newFontStyle = currentFont.Style And Not FontStyle.Italic
                    Else
                        newFontStyle = currentFont.Style Or FontStyle.Italic
                    End If
                    textb.SelectionFont = New Font(
                       currentFont.FontFamily,
                       currentFont.Size,
                       newFontStyle
                    )
                End If
            End If
        Next
    End Sub
    Private Sub underline()
        For Each textb As Object In Cpanel.SelectedTab.Controls
            If TypeOf textb Is RichTextBoxPrintCtrl = True Then

                If textb.SelectionFont IsNot Nothing Then
                    Dim currentFont As System.Drawing.Font = textb.SelectionFont
                    Dim newFontStyle As System.Drawing.FontStyle
                    If textb.SelectionFont.underline = True Then
                        newFontStyle = currentFont.Style And Not FontStyle.Underline
                    Else
                        newFontStyle = currentFont.Style Or FontStyle.Underline
                    End If
                    textb.SelectionFont = New Font(
                       currentFont.FontFamily,
                       currentFont.Size,
                       newFontStyle
                    )
                End If
            End If
        Next
    End Sub
    Private Sub Strikeout()
        For Each textb As Object In Cpanel.SelectedTab.Controls
            If TypeOf textb Is RichTextBoxPrintCtrl = True Then

                If textb.SelectionFont IsNot Nothing Then
                    Dim currentFont As System.Drawing.Font = textb.SelectionFont
                    Dim newFontStyle As System.Drawing.FontStyle
                    If textb.SelectionFont.Strikeout = True Then
                        newFontStyle = currentFont.Style And Not FontStyle.Strikeout
                    Else
                        newFontStyle = currentFont.Style Or FontStyle.Strikeout
                    End If
                    textb.SelectionFont = New Font(
                       currentFont.FontFamily,
                       currentFont.Size,
                       newFontStyle
                    )
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' SelectionAlignment applies to each whole paragraph the selection touches, not just the
    ''' selected characters. left_ and right_ below work the same way with their own alignment.
    ''' </summary>
    Private Sub center()
        For Each textb As Object In Cpanel.SelectedTab.Controls
            If TypeOf textb Is RichTextBoxPrintCtrl = True Then
                textb.SelectionAlignment = HorizontalAlignment.Center
            End If
        Next
    End Sub
    Private Sub left_()
        For Each textb As Object In Cpanel.SelectedTab.Controls
            If TypeOf textb Is RichTextBoxPrintCtrl = True Then
                textb.SelectionAlignment = HorizontalAlignment.Left
            End If
        Next
    End Sub
    Private Sub right_()
        For Each textb As Object In Cpanel.SelectedTab.Controls
            If TypeOf textb Is RichTextBoxPrintCtrl = True Then
                textb.SelectionAlignment = HorizontalAlignment.Right
            End If
        Next
    End Sub
    Private Sub bullets()
        For Each textb As Object In Cpanel.SelectedTab.Controls
            If TypeOf textb Is RichTextBoxPrintCtrl = True Then
                ' BulletIndent is set for the whole control, at 10 pixels, on each call. Bullets
                ' are then turned on for the selected paragraphs. This routine only turns bullets
                ' on, so calling it again leaves them on.
                textb.BulletIndent = 10
                textb.SelectionBullet = True
            End If
        Next
    End Sub
    Private Sub color()
        Try
            For Each textb As Object In Cpanel.SelectedTab.Controls
                If TypeOf textb Is RichTextBoxPrintCtrl = True Then
                    ' The dialog opens on the selection's current colour, and Cancel leaves the
                    ' colour as it is. Any exception in this routine is caught and dropped without
                    ' a message.
                    Dim colors As New ColorDialog
                    colors.Color = textb.Selectioncolor
                    If colors.ShowDialog = Windows.Forms.DialogResult.OK Then
                        textb.SelectionColor = colors.Color
                    Else
                    End If

                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub font_()
        Try
            For Each textb As Object In Cpanel.SelectedTab.Controls
                If TypeOf textb Is RichTextBoxPrintCtrl = True Then
                    ' The dialog starts from the selection's font. The chosen Font replaces
                    ' family, size and style together, unlike the single-style toggles above.
                    ' Cancel changes nothing, and exceptions are dropped without a message.
                    Dim fonts As New FontDialog

                    fonts.Font = textb.SelectionFont
                    If fonts.ShowDialog = Windows.Forms.DialogResult.OK Then
                        textb.SelectionFont = fonts.Font
                    Else
                    End If

                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    'find & replace


    Private Sub Replace()


        For Each textb As Object In Cpanel.SelectedTab.Controls
            If TypeOf textb Is RichTextBoxPrintCtrl = True Then
                Try
                    ' An empty original box leaves the text unchanged. Every match is replaced,
                    ' case-sensitively, through the selection, so the rich formatting around the
                    ' matches stays. InStr is 1-based and returns 0 when there is no match.
                    Dim at As Integer = 0
                    If tool_replace_original.Text <> "" Then at = InStr(1, textb.Text, tool_replace_original.Text, CompareMethod.Binary)
                    Do While at > 0
                        ' InStr positions are 1-based and Select is 0-based, so a match found at 1
                        ' is selected from index 0.
                        textb.Select(at - 1, tool_replace_original.Text.Length)
                        textb.SelectedText = tool_replace_new.Text
                        ' The search resumes just past the inserted text, so a replacement that
                        ' contains the original is not matched again. Example with text "aXa" and
                        ' "a" replaced by "bb": the first match at 1 gives "bbXa". The search
                        ' restarts at 3 and finds 4, giving "bbXbb". It then restarts at 6, past
                        ' the end, and InStr returns 0. With an empty replacement the search
                        ' resumes at the same position, where the removed match used to be.
                        at = InStr(at + tool_replace_new.Text.Length, textb.Text, tool_replace_original.Text, CompareMethod.Binary)
                    Loop
                Catch ex As Exception
                End Try
            End If
        Next

    End Sub

End Class
