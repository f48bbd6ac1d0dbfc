' Manages the form's document tabs. Each tab made by newtab holds a rich text box, a hidden
' LinkLabel with the tab's file path, and a hidden TextBox holding a "0"/"1" modified flag.
' Opening a file, from the dialog or by drag-and-drop, creates a tab, loads the file as rich or
' plain text by its extension, stores the path and resets the flag. An edit sets the flag and adds
' "*" to the tab title, which tabnameclear strips again. The editing commands find their rich text
' box by scanning the selected tab's controls by type, and tabrefresh copies the tab title into
' the window caption.
Partial Public Class main

    Inherits System.Windows.Forms.Form


#Region "Open file"


    Private Sub open()
        ' Filter entries alternate a description and its patterns, separated by "|". The combined
        ' text-document entry comes first, so the dialog opens on it by default.
        OPENFILE.Filter = "All text documents |*.txt;*.xml;*.php;*.rtf;*.ini;*.cfg;*.html;*.htm;*.log;*.con;*.js;*.vbs;*.bat;*.cpp;*.reg;*.as| TXT Files (*.txt)|*.txt|RTF documents (*.rtf)|*.rtf|HTML documents (*.html)|*.htm; *.html; *.xhtml|Xml files (*.xml)|*.xml|All files (*.*)|*.*"

        If OpenFile.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' An upper bound of 0 means exactly one file was picked, and it is loaded right here.
            ' Several picks go one by one through open_direct, which reads the path from the
            ' shared tmp field.
            If OpenFile.FileNames.GetUpperBound(0) = 0 Then
                newtab()
                ' newtab has just selected the tab it built, so SelectedTab is the empty new tab.
                For Each c In Cpanel.SelectedTab.Controls
                    If TypeOf c Is RichTextBoxPrintCtrl Then
                        Try
                            Cpanel.SelectedTab.Text = My.Computer.FileSystem.GetFileInfo(OpenFile.FileName).Name

                            Dim file_ext As String = System.IO.Path.GetExtension(OpenFile.FileName).ToLower

                            ' The extension is lowercased, so ".RTF" also loads as rich text.
                            ' Every other extension, including .html and .xml, loads as plain
                            ' text.
                            If file_ext = ".rtf" Then
                                c.LoadFile(OpenFile.FileName, RichTextBoxStreamType.RichText)
                            Else : c.loadFile(OpenFile.FileName, RichTextBoxStreamType.PlainText)
                            End If
                            ' The hidden LinkLabel keeps the full path of the file this tab came
                            ' from.
                            For Each a In Cpanel.SelectedTab.Controls
                                If TypeOf a Is LinkLabel Then
                                    a.text = OpenFile.FileName
                                End If
                            Next
                            ' Loading raises TextChanged, which sets the flag to 1 and appends
                            ' "*". Resetting the flag here and calling tabnameclear afterwards
                            ' leaves the freshly loaded tab unmarked.
                            For Each e In Cpanel.SelectedTab.Controls
                                If TypeOf e Is TextBox Then
                                    e.text = 0
                                End If
                            Next
                            do_recent()
                            tabnameclear()
                        Catch ex As Exception
                            MsgBox("oh", MsgBoxStyle.Critical)
                        Finally
                        End Try
                    End If
                Next

            Else
                Dim i As Integer
                ' The loop walks from the last index down to 1, so files open in reverse order.
                ' With three files the bound is 2: indices 2 and 1 open in the loop, which exits
                ' with i = 0, so the If below opens index 0.
                For i = OpenFile.FileNames.GetUpperBound(0) To 1 Step -1
                    tmp = OpenFile.FileNames(i)
                    open_direct()
                Next
                If i = 0 Then
                    tmp = OpenFile.FileNames(i)
                    open_direct()

                End If
            End If


        End If
        ' This also runs when the dialog is cancelled, so the caption is simply refreshed from the
        ' current tab.
        tabrefresh()

    End Sub
#End Region
#Region "find text,copy,paste etc"
    ''' <summary>
    ''' The search always starts at the first character and stops at the first box's first match.
    ''' When nothing matches, it leaves the selection and the find-next button as they were.
    ''' </summary>
    Private Sub find()
        For Each c In Cpanel.SelectedTab.Controls
            If TypeOf c Is RichTextBoxPrintCtrl Then

                Dim curr As Integer

                ' InStr is 1-based and returns 0 when there is no match. For "bc" in "abcabc" it
                ' returns 2, so Select starts at 1. CompareMethod.Text makes the match
                ' case-insensitive.
                curr = InStr(1, c.Text, tool_find_text.Text, CompareMethod.Text)
                If curr = 0 Then Exit Sub
                tool_find_next.Enabled = True
                c.Select(curr - 1, tool_find_text.Text.Length)
                c.ScrollToCaret()
            End If
        Next

    End Sub
    Private Sub find_next()
        For Each c In Cpanel.SelectedTab.Controls
            If TypeOf c Is RichTextBoxPrintCtrl Then

                Dim curr As Integer
                ' SelectionStart is 0-based and InStr is 1-based. Adding 1 points at the current
                ' match and adding 1 more starts past it. For "bc" in "abcabc" selected at 1, curr
                ' is 3, InStr finds 5, and Select(4, 2) picks the second match. There is no
                ' wrap-around, so after the last match nothing changes.
                curr = c.SelectionStart + 2

                curr = InStr(curr, c.text, tool_find_text.Text, CompareMethod.Text)
                If curr = 0 Then Exit Sub
                c.Select(curr - 1, tool_find_text.Text.Length)
                c.ScrollToCaret()
            End If
        Next

    End Sub

    ''' <summary>
    ''' Keeps only the text before the first "*", so "notes.txt*" becomes "notes.txt". A title
    ''' without "*" comes back unchanged.
    ''' </summary>
    Private Sub tabnameclear()
        Try
            Dim parts() As String = Split(Cpanel.SelectedTab.Text, "*")
            Cpanel.SelectedTab.Text = parts(0)
        Catch ex As Exception

        Finally
        End Try
    End Sub
    ''' <summary>
    ''' The caption is the selected tab's title plus a fixed suffix. It must be called after any
    ''' title change, or the caption goes stale.
    ''' </summary>
    Private Sub tabrefresh()
        Dim w As String = " - Notepad X 0.8.6"
        Me.Text = Cpanel.SelectedTab.Text & w

    End Sub
    Private Sub Paste()
        For Each c In Cpanel.SelectedTab.Controls
            If TypeOf c Is RichTextBoxPrintCtrl Then
                ' Mono's rich text paste puts the caret one line too far, and throws when that is past
                ' the last line of text, after the text is in and before TextChanged; the caret goes
                ' back to the paste's end and the tab is marked unsaved.
                Try
                    c.paste()
                Catch ex As NullReferenceException
                    c.Select(c.SelectionStart, 0)
                    RTB_TextChanged(c, EventArgs.Empty)
                End Try
            End If
        Next
    End Sub
    ''' <summary>
    ''' These commands act on the rich text box of the selected tab. newtab puts exactly one there.
    ''' </summary>
    Private Sub SelectAll()
        For Each c In Cpanel.SelectedTab.Controls
            If TypeOf c Is RichTextBoxPrintCtrl Then
                c.selectall()
            End If
        Next
    End Sub
    Private Sub Copy()
        For Each c In Cpanel.SelectedTab.Controls
            If TypeOf c Is RichTextBoxPrintCtrl Then
                c.copy()
            End If
        Next
    End Sub
    Private Sub Cut()
        For Each c In Cpanel.SelectedTab.Controls
            If TypeOf c Is RichTextBoxPrintCtrl Then
                c.cut()
            End If
        Next
    End Sub
    Private Sub Undo()
        For Each c In Cpanel.SelectedTab.Controls
            If TypeOf c Is RichTextBoxPrintCtrl Then
                c.Undo()
            End If
        Next
    End Sub
    Private Sub Redo()
        For Each c In Cpanel.SelectedTab.Controls
            If TypeOf c Is RichTextBoxPrintCtrl Then
                c.Redo()
            End If
        Next
    End Sub
#End Region
#Region "new tab"

    ''' <summary>
    ''' N supplies both the default title "Document N" and the control name, and it is incremented
    ''' at the end so the next tab gets a fresh number.
    ''' </summary>
    Private Sub newtab()

        Dim T As New TabPage
        Dim L As New LinkLabel
        Dim H As New TextBox
        T.Text = "Document " & N
        T.Name = "tab" & N
        T.AllowDrop = True
        T.ImageIndex = 0
        Cpanel.Controls.Add(T)
        Dim txtbox As New RichTextBoxPrintCtrl
        txtbox.Location = New Point(0, 0)
        txtbox.Name = "Textbox"


        ' Each tab gets its own Font built from the saved name, size and style.
        Dim textFont As New Font(My.Settings.Font_Name, My.Settings.Font_Size, My.Settings.Font_Style, GraphicsUnit.Point)

        txtbox.Font = textFont


        txtbox.Parent = T
        txtbox.ScrollBars = RichTextBoxScrollBars.Both

        txtbox.AllowDrop = True
        txtbox.Dock = DockStyle.Fill
        ' With HideSelection off, a find highlight stays visible while focus is in the find box.
        txtbox.HideSelection = False
        txtbox.CreateControl()
        txtbox.ContextMenuStrip = text_menu

        txtbox.BackColor = Bcolor
        txtbox.ForeColor = Tcolor


        ' Whether URLs in the text are shown as links follows the saved option.
        If My.Settings.opt_showlinks = True Then
            txtbox.DetectUrls = True

        ElseIf My.Settings.opt_showlinks = False Then
            txtbox.DetectUrls = False

        End If

        ' An empty hidden label marks a tab with no file path yet. Image drops and new blank tabs
        ' keep it empty.
        L.Location = New Point(0, 0)
        L.Text = ""
        L.Visible = False

        L.Parent = T
        L.CreateControl()


        ' The flag starts at "0", unmodified. RTB_TextChanged flips it to "1" on the first edit.
        H.Location = New Point(0, 0)
        H.Text = "0"
        H.Visible = False
        H.Parent = T
        H.CreateControl()
        ' The tab is selected before the method returns, because callers such as open and
        ' files_DragDrop reach it only through SelectedTab.
        Cpanel.SelectTab(T)
        ' The line-number strip is configured in full for every tab but added only when the Ruler
        ' setting is on. It docks left beside the filled text box and is tied to that box through
        ' ParentRichTextBox.
        Dim R As New LineNumbers_For_RichTextBox

        With R
            ._SeeThroughMode_ = False
            .AutoSizing = True
            .BackgroundGradient_AlphaColor = SystemColors.Window
            .BackgroundGradient_BetaColor = SystemColors.Window
            .BackgroundGradient_Direction = Drawing2D.LinearGradientMode.Horizontal
            .BorderLines_Color = System.Drawing.Color.SlateGray
            .BorderLines_Style = Drawing2D.DashStyle.Dot
            .BorderLines_Thickness = 1.0!
            .Dock = DockStyle.Left
            .DockSide = LineNumbers_For_RichTextBox.LineNumberDockSide.Left
            .GridLines_Color = System.Drawing.Color.SlateGray
            .GridLines_Style = Drawing2D.DashStyle.Dot
            .GridLines_Thickness = 1.0!
            .LineNrs_Alignment = ContentAlignment.TopRight
            .LineNrs_AntiAlias = True
            .LineNrs_AsHexadecimal = False
            .LineNrs_ClippedByItemRectangle = True
            .LineNrs_LeadingZeroes = True
            .LineNrs_Offset = New Size(0, 0)
            .Location = New Point(0, 0)
            .Margin = New Padding(0)
            .MarginLines_Color = System.Drawing.Color.SlateGray
            .MarginLines_Side = LineNumbers_For_RichTextBox.LineNumberDockSide.Right
            .MarginLines_Style = Drawing2D.DashStyle.Solid
            .MarginLines_Thickness = 1.0!
            .Name = "LineNumbers_For_RichTextBox1"
            .Padding = New Padding(0, 0, 2, 0)
            .Show_BackgroundGradient = True
            .Show_BorderLines = True
            .Show_GridLines = True
            .Show_LineNrs = True
            .Show_MarginLines = True
            ' The starting width is 18 pixels at the tab's height, and AutoSizing is enabled on
            ' the strip.
            .Size = New Size(18, T.Height)
            .TabIndex = 2
            .GridLines_Style = Drawing2D.DashStyle.Solid
        End With



        If My.Settings.Ruler = True Then
            T.Controls.Add(R)
            R.ParentRichTextBox = txtbox
        End If


        ' Drag handlers let files be dropped straight onto the text. TextChanged drives the
        ' unsaved marker, and SelectionChanged refreshes through RefreshBB.
        AddHandler txtbox.DragEnter, AddressOf Me.files_DragEnter
        AddHandler txtbox.DragDrop, AddressOf Me.files_DragDrop
        AddHandler txtbox.TextChanged, AddressOf RTB_TextChanged
        AddHandler txtbox.SelectionChanged, AddressOf rtb_selchang
        N += 1
        tabrefresh()
    End Sub
#End Region
#Region "selected text change"
    Private Sub rtb_selchang(ByVal sender As Object, ByVal e As EventArgs)

        ' Mono keeps the length of the last Select(start, length) after the caret moves, and its
        ' SelectionFont then fails on an empty line. Setting the length to 0 clears it.
        If sender.SelectionLength = 0 Then sender.SelectionLength = 0
        RefreshBB()

    End Sub
#End Region
#Region "text change"
    ''' <summary>
    ''' The flag and title of the selected tab are updated, not necessarily those of the sender's
    ''' tab. Only the change from "0" to "1" appends "*": "notes.txt" becomes "notes.txt*" on the
    ''' first edit and stays that way on later ones.
    ''' </summary>
    Private Sub RTB_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        For Each c In Cpanel.SelectedTab.Controls
            If TypeOf c Is TextBox Then
                If c.text = 1 Then
                ElseIf c.text = 0 Then
                    c.text = 1
                    Cpanel.SelectedTab.Text = Cpanel.SelectedTab.Text & "*"
                End If

            End If
        Next

        tabrefresh()
    End Sub
#End Region
#Region "open files droppped int"
    Private Sub files_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs)

        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' Allow drop if a file is dragged onto the control
            e.Effect = DragDropEffects.Copy
        Else
            ' Do not allow drop if the dragged object isn't a file
            e.Effect = DragDropEffects.None
        End If

    End Sub
    Private Sub files_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        ' Each dropped file gets a tab of its own: a text or rtf file is loaded into it, and an
        ' image is pasted into it.
        For Each DragFileName As String In e.Data.GetData(DataFormats.FileDrop)
            newtab()
            ' Each file is handled by its own extension, so one drop can mix rich text, images and
            ' plain text, each in a new tab.
            Dim file_ext As String = System.IO.Path.GetExtension(DragFileName).ToLower
            ' Extension checks ignore case: ".RTF" is read as rich text and ".PNG" as an image.
            ' Extensions not listed here fall through to the plain-text branch.
            If file_ext = ".rtf" Then
                Cpanel.SelectedTab.Text = System.IO.Path.GetFileName(DragFileName)
                For Each c In Cpanel.SelectedTab.Controls
                    If TypeOf c Is RichTextBoxPrintCtrl Then
                        c.LoadFile(DragFileName, RichTextBoxStreamType.RichText)
                    End If
                Next
                For Each a In Cpanel.SelectedTab.Controls
                    If TypeOf a Is LinkLabel Then
                        a.text = DragFileName
                    End If
                Next
            ElseIf file_ext = ".jpg" OrElse file_ext = ".jpeg" OrElse file_ext = ".png" OrElse file_ext = ".tiff" OrElse file_ext = ".tga" OrElse file_ext = ".gif" OrElse file_ext = ".jhf" OrElse file_ext = ".bmp" OrElse file_ext = ".tif" Then
                Dim myImage As Image
                ' The image replaces whatever was on the clipboard and is pasted as a bitmap only
                ' if the box accepts that format. The tab keeps its "Document N" title and empty
                ' path.
                myImage = Image.FromFile(DragFileName)
                Clipboard.SetDataObject(myImage)
                Dim format As System.Windows.Forms.DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)
                For Each c In Cpanel.SelectedTab.Controls
                    If TypeOf c Is RichTextBoxPrintCtrl Then
                        If c.CanPaste(format) = True Then
                            c.Paste(format)
                        End If
                    End If
                Next
            Else
                Cpanel.SelectedTab.Text = System.IO.Path.GetFileName(DragFileName)
                For Each c In Cpanel.SelectedTab.Controls
                    If TypeOf c Is RichTextBoxPrintCtrl Then
                        c.LoadFile(DragFileName, RichTextBoxStreamType.PlainText)
                    End If
                Next
                For Each a In Cpanel.SelectedTab.Controls
                    If TypeOf a Is LinkLabel Then
                        a.text = DragFileName
                    End If
                Next

            End If
            ' As in open, the tab is left unmarked after the load, so the next edit adds "*".
            For Each t In Cpanel.SelectedTab.Controls
                If TypeOf t Is TextBox Then
                    t.text = 0
                End If
            Next
            ' The load above added "*" through TextChanged, and this removes it after the flag is
            ' reset.
            tabnameclear()
        Next
    End Sub
#End Region
End Class
