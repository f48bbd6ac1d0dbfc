' Formatting helpers for the editor tabs. Toolbar buttons wrap the selected text of each
' RichTextBoxPrintCtrl on the selected Cpanel tab in wiki markup, or pass a BB tag name on, and
' menu items show the wiki and BB toolbars. The wiki wrappers build their output from a label
' prefix plus a fixed pair of delimiters. RefreshBB and rtf_size_TextChanged work as a pair: the
' first copies the selection's formatting onto the rich-text toolbar, and the second pushes a
' typed size back into the selection. RefreshBB detaches the size handler while it writes, so the
' two do not feed each other.
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.IO.Path
Imports Microsoft.Win32
Partial Public Class main
    Inherits System.Windows.Forms.Form

#Region "Simple_editors code"

    ''' <summary>
    ''' Assigning SelectedText replaces the selection, or inserts at the caret when nothing is
    ''' selected. With bb "Bold--&gt;" and "Foo" selected, the text becomes Bold--&gt;'''Foo'''.
    ''' With no selection, Bold--&gt;''' ''' is inserted, and the space leaves room to type between
    ''' the marks.
    ''' </summary>
    Private Sub wiki_code(ByVal bb)
        ' ctrl is Object here, so SelectedText is resolved at run time. Every RichTextBoxPrintCtrl
        ' on the tab gets the edit, and a tab without one is left untouched.
        For Each ctrl In Cpanel.SelectedTab.Controls
            If TypeOf (ctrl) Is RichTextBoxPrintCtrl Then
                If ctrl.SelectedText = "" Then
                    ctrl.SelectedText = bb & "''' '''"
                Else
                    ctrl.SelectedText = bb & "'''" & ctrl.SelectedText & "'''"
                End If

            End If
        Next
    End Sub
    ''' <summary>
    ''' Same steps as wiki_code but with double square brackets: "Media link file--&gt;" with
    ''' "a.ogg" selected gives Media link file--&gt;[[a.ogg]], and an empty selection gives Media
    ''' link file--&gt;[[ ]].
    ''' </summary>
    Private Sub wiki_code2(ByVal bb)
        For Each ctrl In Cpanel.SelectedTab.Controls
            If TypeOf (ctrl) Is RichTextBoxPrintCtrl Then
                If ctrl.SelectedText = "" Then
                    ctrl.SelectedText = bb & "[[ ]]"
                Else
                    ctrl.SelectedText = bb & "[[" & ctrl.SelectedText & "]]"
                End If

            End If
        Next
    End Sub
#Region "Main"
    Private Sub bb_b_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bb_b.Click
        ' Each BB button only passes its tag name; the markup itself is built in bb_code.
        bb_code("b")

    End Sub

    Private Sub bb_u_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bb_u.Click
        bb_code("u")
    End Sub

    Private Sub bb_lines_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bb_lines.Click
        bb_code("list")
    End Sub

    Private Sub bb_quote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bb_quote.Click
        bb_code("quote")
    End Sub

    Private Sub bb_link_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bb_link.Click
        bb_code("url")
    End Sub

    Private Sub bb_script_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bb_script.Click
        bb_code("code")
    End Sub

    Private Sub bb_image_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bb_image.Click
        bb_code("img")
    End Sub

    Private Sub Menu_Tools_editors_BBcode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Tools_editors_BBcode.Click
        ' Toggles the BB toolbar on each click, while the wiki menu item below only ever shows its
        ' toolbar and never hides it.
        If tool_bb.Visible = False Then
            tool_bb.Visible = True
        Else
            tool_bb.Visible = False
        End If
    End Sub

    Private Sub w_b_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles w_b.Click
        wiki_code("Bold-->")

    End Sub

    Private Sub Menu_Tools_editors_wiki_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Tools_editors_wiki.Click
        tool_wiki.Visible = True

    End Sub

    Private Sub w_i_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles w_i.Click
        wiki_code("Italics-->")
    End Sub

    Private Sub w_s_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles w_s.Click
        wiki_code("Strikeout-->")
    End Sub

    Private Sub w_media_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles w_media.Click
        wiki_code2("Media link file-->")
    End Sub

    Private Sub w_image_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles w_image.Click
        ' Unlike wiki_code2, this writes no label prefix: the selection "x.png" becomes
        ' [[Image:x.png]], and an empty selection inserts [[Image:]] with no space.
        For Each ctrl In Cpanel.SelectedTab.Controls
            If TypeOf (ctrl) Is RichTextBoxPrintCtrl Then
                If ctrl.SelectedText = "" Then
                    ctrl.SelectedText = "[[Image:]]"
                Else
                    ctrl.SelectedText = "[[Image:" & ctrl.SelectedText & "]]"
                End If

            End If
        Next
    End Sub
    ''' <summary>
    ''' Copies the formatting of the selection in the current tab's editor onto the toolbar buttons
    ''' and the size box. A selection over more than one font has no SelectionFont, and leaves
    ''' them as they are.
    ''' </summary>
    Private Sub RefreshBB()
        ' With several editors on the tab, the buttons end up showing the last one whose selection
        ' has a single font, since each match overwrites the previous settings.
        For Each ctrl In Cpanel.SelectedTab.Controls
            If TypeOf (ctrl) Is RichTextBoxPrintCtrl AndAlso ctrl.SelectionFont IsNot Nothing Then
                If ctrl.SelectionFont.Bold = True Then
                    rtf_bold.Checked = True
                Else
                    rtf_bold.Checked = False
                End If

                If ctrl.SelectionFont.italic = True Then
                    rtf_italic.Checked = True
                Else
                    rtf_italic.Checked = False
                End If

                If ctrl.SelectionFont.underline = True Then
                    rtf_underline.Checked = True
                Else
                    rtf_underline.Checked = False
                End If
                If ctrl.SelectionFont.strikeout = True Then
                    rtf_strikeout.Checked = True
                Else
                    rtf_strikeout.Checked = False
                End If
                ' Left, Right and Center are the only HorizontalAlignment values, so exactly one
                ' of the three alignment buttons ends up checked.
                If ctrl.SelectionAlignment = HorizontalAlignment.Left Then
                    rtf_left.Checked = True
                Else
                    rtf_left.Checked = False
                End If
                If ctrl.SelectionAlignment = HorizontalAlignment.Right Then
                    rtf_right.Checked = True
                Else
                    rtf_right.Checked = False
                End If
                If ctrl.SelectionAlignment = HorizontalAlignment.Center Then
                    rtf_center.Checked = True
                Else
                    rtf_center.Checked = False
                End If
                If ctrl.SelectionBullet = True Then
                    rtf_bullets.Checked = True
                Else
                    rtf_bullets.Checked = False
                End If

                ' SizeInPoints keeps the box in points whatever unit the font uses. The box only
                ' shows the size here: setting a font at a bare caret past a line end breaks Mono's
                ' caret, and the next key then ends the program.
                RemoveHandler rtf_size.TextChanged, AddressOf rtf_size_TextChanged
                rtf_size.Text = ctrl.SelectionFont.SizeInPoints
                AddHandler rtf_size.TextChanged, AddressOf rtf_size_TextChanged

            End If
        Next
    End Sub



    ''' <summary>
    ''' Runs on every change to the box text, but for the assignment in RefreshBB. That includes
    ''' each typed keystroke, so typing "14" applies size 1 first and then 14.
    ''' </summary>
    Private Sub rtf_size_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtf_size.TextChanged
        If IsNumeric(rtf_size.Text) = True Then
            For Each ctrl In Cpanel.SelectedTab.Controls
                If TypeOf (ctrl) Is RichTextBoxPrintCtrl Then
                    ' Builds a new Font that keeps the selection's family and style and changes
                    ' only the size. Single.Parse reads the text with the current culture's number
                    ' format.
                    ctrl.SelectionFont = New Font(DirectCast(ctrl.SelectionFont.FontFamily, FontFamily), Single.Parse(rtf_size.Text), CType(ctrl.SelectionFont.Style, FontStyle))
                End If
            Next
        End If
    End Sub


    Private Sub rtf_fontname_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtf_fontname.TextChanged

    End Sub

    Private Sub rtf_fontname_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtf_fontname.Click

    End Sub


#End Region
#End Region
End Class
