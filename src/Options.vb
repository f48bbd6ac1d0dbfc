' Options dialog that loads saved settings into its controls on Load and writes them back through
' save() whenever the form closes, then asks main to reload. Font, text and background colours,
' link, toolbox and tray flags and the interface language are kept in My.Settings. The language
' choice is either built-in English or a translation XML file, whose path is kept in tmpnewlang.
' The dialog can also register file extensions with the program's ProgID under HKEY_CLASSES_ROOT.
Imports System.Windows.Forms
Public Class Options
    ''' <summary>
    ''' Path of the last translation file that parsed; save() stores it as the Language setting when
    ''' combo entry 1 is chosen.
    ''' </summary>
    Dim tmpnewlang As String
    ''' <summary>
    ''' Display text for combo entry 1: the file's LanguageName plus " (From file)".
    ''' </summary>
    Dim newlang As String
    ''' <summary>
    ''' Every way of closing the form goes through save(), so changes apply without a separate OK
    ''' button.
    ''' </summary>
    Private Sub Options_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        save()
    End Sub
    Private Sub save()
        My.Settings.opt_showlinks = En_URL.Checked
        My.Settings.opt_alwaysRTF = En_RTFtoolbox.Checked
        My.Settings.opt_tray = En_tray.Checked
        ' Entry 0 is always English; any other index means the file entry, which falls back to
        ' "en" if no file has loaded.
        If lang_combo.SelectedIndex = 0 Then
            My.Settings.Language = "en"
        Else
            If tmpnewlang Is Nothing Then
                My.Settings.Language = "en"
            Else

                My.Settings.Language = tmpnewlang
                ' Only a file language needs main to re-read its translation; reload_settings
                ' below runs in both cases.
                main.Read_Language_XML(My.Settings.Language)
            End If

        End If
        My.Settings.Font_Name = font_preview.Font.Name
        My.Settings.Font_Size = font_preview.Font.Size
        My.Settings.Font_Style = font_preview.Font.Style
        ' The default choice is stored as 0, which Options_Load reads back as "0".
        If Color_Default_Op.Checked = True Then
            My.Settings.Color_Background = 0
        Else
            ' Custom colours are stored as "R;G;B" text, for example "255;128;0", which
            ' Options_Load splits on ';' again.
            My.Settings.Color_Background = Color_Custom.BackColor.R & ";" & Color_Custom.BackColor.G & ";" & Color_Custom.BackColor.B
        End If
        If fcolor_default_op.Checked = True Then
            My.Settings.Color_Font = 0
        Else
            My.Settings.Color_Font = FColor_Custom.BackColor.R & ";" & FColor_Custom.BackColor.G & ";" & FColor_Custom.BackColor.B
        End If
        main.reload_settings()
    End Sub

    Public Sub lang_xml()

        Try
            ' Captions come from main.langID by fixed index, so a translation file must keep these
            ' positions.
            lang_group.Text = main.langID(7)
            make_trans.Text = main.langID(8)
            group_others.Text = main.langID(9)
            En_tray.Text = main.langID(10)
            En_atstartup.Text = main.langID(11)
            group_text.Text = main.langID(14)
            En_URL.Text = main.langID(15)
            En_RTFtoolbox.Text = main.langID(16)
            General.Text = main.langID(17)
            Others.Text = main.langID(18)
            Group_font.Text = main.langID(19)
            font_find.Text = main.langID(20)
            _preview.Text = main.langID(21)
            Group_color.Text = main.langID(22)
            Color_Default_Op.Text = main.langID(23)
            fcolor_default_op.Text = main.langID(23)
            fColor_Custom_Button.Text = main.langID(24)
            Color_Custom_Button.Text = main.langID(24)
            fcolor_custom_op.Text = main.langID(25)
            Color_Custom_Op.Text = main.langID(25)
            _BGC.Text = main.langID(26)
            _fc.Text = main.langID(27)
        Catch ex As Exception
            ' Any failure while reading captions, such as a missing index, sets the combo back to
            ' English without changing the captions already set.
            lang_combo.SelectedIndex = 0
        End Try

    End Sub

    Private Sub Options_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The saved name, size and style are rebuilt in points, so the preview shows the font as
        ' saved.
        Dim f As New Font(My.Settings.Font_Name, My.Settings.Font_Size, My.Settings.Font_Style, System.Drawing.GraphicsUnit.Point)
        font_preview.Font = f
        En_URL.Checked = My.Settings.opt_showlinks
        En_tray.Checked = My.Settings.opt_tray
        En_RTFtoolbox.Checked = My.Settings.opt_alwaysRTF
        If My.Settings.Color_Font = "0" Then
            FColor_Custom.BackColor = SystemColors.ControlText
            fcolor_default_op.Checked = True
        Else
            fcolor_custom_op.Checked = True
            Dim i() As String = My.Settings.Color_Font.Split(";"c)
            ' "255;128;0" splits to three parts and gives an opaque colour (255,128,0); each part
            ' must parse as a byte from 0 to 255.
            FColor_Custom.BackColor = Color.FromArgb(CByte(i(0)), CByte(i(1)), CByte(i(2)))
        End If
        If My.Settings.Color_Background = "0" Then
            Color_Custom.BackColor = SystemColors.Window
            Color_Default_Op.Checked = True
        Else
            Color_Custom_Op.Checked = True
            Dim j() As String = My.Settings.Color_Background.Split(";"c)
            Color_Custom.BackColor = Color.FromArgb(CByte(j(0)), CByte(j(1)), CByte(j(2)))
        End If
        ' A non-English setting holds a translation file path, so captions are translated before
        ' the file's entry is shown in the combo.
        If My.Settings.Language <> "en" Then
            lang_xml()
        End If

        If My.Settings.Language = "en" Then
            lang_combo.SelectedIndex = 0
        Else
            ' soft 0 makes a bad or unreadable file quietly select English instead of showing an
            ' error.
            load_language(My.Settings.Language, 0)
        End If
    End Sub

    ''' <summary>
    ''' Clicking either the button or the colour swatch opens the picker, starting from the current
    ''' swatch colour; Cancel keeps it.
    ''' </summary>
    Private Sub Color_Custom_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Color_Custom_Button.Click, Color_Custom.Click
        Dim s As New ColorDialog

        s.Color = Color_Custom.BackColor

        If s.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Color_Custom.BackColor = s.Color

        End If

    End Sub

    Private Sub Color_Default_Op_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Color_Default_Op.CheckedChanged
        If Color_Default_Op.Checked = True Then
            ' The button is off while the default colour is chosen, so its state follows the radio
            ' button.
            Color_Custom_Button.Enabled = False
        Else
            Color_Custom_Button.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the background picker, for the font colour swatch.
    ''' </summary>
    Private Sub fColor_Custom_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fColor_Custom_Button.Click, FColor_Custom.Click
        Dim s As New ColorDialog

        s.Color = FColor_Custom.BackColor

        If s.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            FColor_Custom.BackColor = s.Color

        End If

    End Sub

    Private Sub fcolor_default_op_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fcolor_default_op.CheckedChanged
        If fcolor_default_op.Checked = True Then
            fColor_Custom_Button.Enabled = False
        Else
            fColor_Custom_Button.Enabled = True
        End If
    End Sub

    Private Sub _preview_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _preview.Enter

    End Sub

    Private Sub font_find_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles font_find.Click
        Dim f As New FontDialog

        ' The dialog opens on the preview's font; save() later reads the font only from
        ' font_preview.
        f.Font = font_preview.Font


        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            font_preview.Font = f.Font
        End If

    End Sub
    Public Sub READ_lang()

    End Sub

    Private Sub Group_color_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Group_color.Enter

    End Sub
    ''' <summary>
    ''' file is a path and soft picks the error behaviour: 1 shows a message box, any other value
    ''' falls back to combo entry 0. A missing file returns with nothing changed.
    ''' </summary>
    Private Sub load_language(ByVal file, ByVal soft)
        Dim streadr As System.IO.StreamReader = Nothing
        Try

            If My.Computer.FileSystem.FileExists(file.ToString) Then
            Else
                Exit Sub
            End If

            streadr = New System.IO.StreamReader(file.ToString, System.Text.Encoding.UTF8)
            Dim xmltextr As New Xml.XmlTextReader(streadr)
            ' Setting both resolvers to Nothing stops external DTDs and entities from being
            ' fetched while the file loads.
            xmltextr.XmlResolver = Nothing

            Dim xmldoc As New Xml.XmlDocument
            xmldoc.XmlResolver = Nothing
            xmldoc.Load(xmltextr)
            Dim nodes As Xml.XmlNodeList

            nodes = xmldoc.SelectNodes("Lanquage/General")
            ' Reads the LanguageName text under the first Lanquage/General node; if none exists,
            ' Item(0) is Nothing and the Catch handles it.
            newlang = nodes.Item(0).SelectSingleNode("LanguageName").InnerText + " (From file)"

            streadr.Close()
            ' The path is kept only after the name has been read, so a file that fails to parse
            ' does not replace the stored path.
            tmpnewlang = file.ToString

            ' The combo holds at most two entries: a second file overwrites entry 1 instead of
            ' adding a third.
            If lang_combo.Items.Count = 2 Then
                lang_combo.Items.Item(1) = newlang
                lang_combo.SelectedIndex = 1
            Else
                lang_combo.Items.Add(newlang)
                lang_combo.SelectedIndex = 1
            End If
        Catch ex As Exception
            If soft = 1 Then
                MsgBox("Wrong xml language file! " & ex.ToString, MsgBoxStyle.Critical, "Error")
            Else
                lang_combo.SelectedIndex = 0
            End If
        Finally
            ' Closes the reader on every path, including after an exception; it may already be
            ' closed at this point.
            If streadr IsNot Nothing Then streadr.Close()
        End Try
    End Sub

    Private Sub _br_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _br.Click
        Dim open As New OpenFileDialog

        open.Filter = "Notepad X Translations (.xml ,.nxt)|*.xml;*.nxt"
        open.Title = "Open a translation xml file"
        open.InitialDirectory = My.Application.Info.DirectoryPath

        If open.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Passes soft 1, because a file the user picked should report parse errors.
            load_language(open.FileName, 1)
        End If

    End Sub

    Private Sub lang_group_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lang_group.Enter

    End Sub
    Sub make_reg()
        ' The command is the executable path and %1, each wrapped in main.quote_char.Text. It uses
        ' the folder that holds the program, whatever the working directory is.
        Dim s As String = main.quote_char.Text & My.Application.Info.DirectoryPath & "\Notepad X.exe" & main.quote_char.Text & main.quote_char.Text & "%1" & main.quote_char.Text
        ' Creates the ProgID's shell\open\command key, so extensions pointed at the ProgID open
        ' with this executable.
        My.Computer.Registry.ClassesRoot.CreateSubKey("NotepadX.exe").CreateSubKey("shell").CreateSubKey("open").CreateSubKey("command").SetValue("", s)
        s = My.Application.Info.DirectoryPath & "\NotepadX.exe"
        My.Computer.Registry.ClassesRoot.CreateSubKey("NotepadX.exe").CreateSubKey("DefaultIcon").SetValue("", My.Application.Info.DirectoryPath & "\Notepad X.exe")
    End Sub
    Sub reg_write(ByVal ext)
        ' Points the extension key's default value at the ProgID that make_reg creates.
        My.Computer.Registry.ClassesRoot.CreateSubKey(ext.ToString).SetValue("", "NotepadX.exe")
    End Sub
    Private Sub ext_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ext_add.Click
        ' Rejects entries shorter than two characters, for example a lone ".", but keeps ".md".
        If newExt.Text.Length >= 2 Then
            extList.Items.Add(newExt.Text)
            newExt.Text = ""
        End If
    End Sub

    Private Sub ext_remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ext_remove.Click
        If extList.SelectedItems.Count > 0 Then
            ' Removes from the last selected item down, because each removal shifts the positions
            ' left in SelectedItems.
            For lookup As Integer = extList.SelectedItems.Count To 1 Step -1

                extList.Items.Remove(extList.SelectedItems.Item(lookup - 1))
            Next
        End If
    End Sub

    Private Sub _as_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _as.Click

    End Sub

    Private Sub ext_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ext_save.Click
        ' Writes the ProgID before any extension refers to it, then registers every listed
        ' extension, selected or not.
        make_reg()
        For lp As Integer = extList.Items.Count To 1 Step -1
            reg_write(extList.Items.Item(lp - 1).Text)
        Next
    End Sub

    Private Sub make_trans_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles make_trans.LinkClicked
        Try
            ' Opens the translation help page in the default browser; if the process cannot start,
            ' the error is ignored.
            System.Diagnostics.Process.Start("http://project-site.example/?q=node/27")
        Catch ex As Exception

        End Try
    End Sub

End Class
