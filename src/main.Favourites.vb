' Keeps the favourites and recent-file lists in the My.Settings slots Fav_1 to Fav_10 and Rec_1 to
' Rec_5, shows them on the main form, and writes all options to Notepad.xml. Do_favourites and
' Do_recent take paths from the LinkLabels on the selected Cpanel tab, put each into the first
' free slot, and then refresh the visible links through Do_load_fav or Do_load_rec. create_fav_tab
' builds an editing tab whose list box is filled from the same ten slots, and its Save button
' hands off to save_fav. When the form closes, the settings are saved and wXML then writes an XML
' snapshot of them.
Imports System.Text
Imports System.Xml
Imports System.Drawing.Printing


Partial Public Class main
    Inherits System.Windows.Forms.Form

#Region "Favourites, recent files and Notepad.xml"

#Region "Variables"

#End Region

#Region "Favourites"
    ''' <summary>
    ''' Builds the favourites editing tab at run time inside Cpanel, with a list box docked at the
    ''' top and two buttons below it, then selects the tab and fills the list from the settings
    ''' slots.
    ''' </summary>
    Private Sub create_fav_tab()
        fav_tab.Name = "Favourites"
        fav_tab.Text = "Favourites"
        Cpanel.Controls.Add(fav_tab)

        ' read_favorites_list, called at the end of this method, clears the list, so this empty
        ' item does not remain.
        lb.Items.Add("")
        lb.Dock = DockStyle.Top
        lb.Location = New Point(0, 0)
        lb.Parent = fav_tab
        lb.CreateControl()


        Dim rem_b As New Button
        rem_b.Text = "Remove"
        rem_b.Image = My.Resources.delete
        rem_b.Size = New Point(92, 24)
        rem_b.ImageAlign = ContentAlignment.MiddleLeft
        ' The Remove button sits at x 8 and is 92 wide, so it ends at x 100, which is where the
        ' Save button starts at the same height of 130.
        rem_b.Location = New Point(8, 130)
        rem_b.Parent = fav_tab
        rem_b.CreateControl()
        AddHandler rem_b.Click, AddressOf Fav_btn_Rem_Click

        Dim add_b As New Button
        add_b.Text = "Save"
        add_b.Image = My.Resources.disk
        add_b.Size = New Point(92, 24)
        add_b.ImageAlign = ContentAlignment.MiddleLeft
        add_b.Location = New Point(100, 130)
        add_b.Parent = fav_tab
        add_b.CreateControl()
        ' Captions come from langID entries 28, 29 and 30 for any language other than "en". The
        ' English text set above stays in place only for "en".
        If My.Settings.Language <> "en" Then
            fav_tab.Text = langID(28)
            rem_b.Text = langID(29)
            add_b.Text = langID(30)
        End If

        AddHandler add_b.Click, AddressOf Fav_btn_Add_Click
        Cpanel.SelectTab(fav_tab)

        read_favorites_list()

    End Sub
    ''' <summary>
    ''' Writes the list through save_fav and then takes the tab out of Cpanel. fav_tab itself is
    ''' kept, so a later create_fav_tab can add it again.
    ''' </summary>
    Private Sub Fav_btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        save_fav()
        Cpanel.TabPages.Remove(fav_tab)
    End Sub
    ''' <summary>
    ''' Only the list box changes here. The Fav_ settings stay as they are until Save runs save_fav.
    ''' Any exception from the removal is swallowed.
    ''' </summary>
    Private Sub Fav_btn_Rem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            lb.Items.Remove(lb.SelectedItem)
        Catch ex As Exception
        End Try

    End Sub
#End Region

#Region "form closing"
    ''' <summary>
    ''' The order matters: documents are closed first, then the settings are saved, and only then
    ''' does wXML write the XML copy, so the file reflects the final values.
    ''' </summary>
    Private Sub main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        close_all()

        noNEW = True
        settings_savethen()
        wXML()
        ' The icon leaves the notification area with the window; left shown, it keeps the process
        ' alive.
        trayIcon.Visible = False
    End Sub
#End Region

#Region "xml"
    ''' <summary>
    ''' Writes an Options root with three sections, General, Favourites and Recent. Every value is
    ''' read from My.Settings, so the file mirrors the settings as they are at the moment of the
    ''' call.
    ''' </summary>
    Public Sub wXML()
        Try
            ' The file is always overwritten in full at appData + "Notepad.xml" as UTF-8.
            Dim xmlw As New XmlTextWriter(appData + "Notepad.xml", System.Text.Encoding.UTF8)
            xmlw.Formatting = Formatting.Indented

            ' Passing False writes an XML declaration marked standalone="no".
            xmlw.WriteStartDocument(False)
            xmlw.WriteStartElement("Options")

            xmlw.WriteStartElement("General")

            ' CStr turns the non-string settings into text. The element names, including
            ' EnebleTray spelled as it is here, are the names that any reader of this file must
            ' match.
            xmlw.WriteStartElement("Size_H")
            xmlw.WriteString(CStr(My.Settings.Size_H))
            xmlw.WriteEndElement()

            xmlw.WriteStartElement("Size_W")
            xmlw.WriteString(CStr(My.Settings.Size_W))
            xmlw.WriteEndElement()

            xmlw.WriteStartElement("Location_X")
            xmlw.WriteString(CStr(My.Settings.Location_X))
            xmlw.WriteEndElement()

            xmlw.WriteStartElement("Location_Y")
            xmlw.WriteString(CStr(My.Settings.Location_Y))
            xmlw.WriteEndElement()

            xmlw.WriteStartElement("Language")
            xmlw.WriteString(My.Settings.Language)
            xmlw.WriteEndElement()

            xmlw.WriteStartElement("Font_Size")
            xmlw.WriteString(My.Settings.Font_Size)
            xmlw.WriteEndElement()

            xmlw.WriteStartElement("Font_Name")
            xmlw.WriteString(My.Settings.Font_Name)
            xmlw.WriteEndElement()

            xmlw.WriteStartElement("Font_Style")
            xmlw.WriteString(My.Settings.Font_Style)
            xmlw.WriteEndElement()

            xmlw.WriteStartElement("AlwaysRTF")
            xmlw.WriteString(CStr(My.Settings.opt_alwaysRTF))
            xmlw.WriteEndElement()

            xmlw.WriteStartElement("ShowURLs")
            xmlw.WriteString(CStr(My.Settings.opt_showlinks))
            xmlw.WriteEndElement()

            xmlw.WriteStartElement("EnebleTray")
            xmlw.WriteString(CStr(My.Settings.opt_tray))
            xmlw.WriteEndElement()

            xmlw.WriteStartElement("FontColor")
            xmlw.WriteString(My.Settings.Color_Font)
            xmlw.WriteEndElement()

            xmlw.WriteStartElement("BackgroundColor")
            xmlw.WriteString(My.Settings.Color_Background)
            xmlw.WriteEndElement()

            ' Each WriteEndElement closes the most recently opened element. These calls must pair
            ' exactly with the WriteStartElement calls above, or the sections nest wrongly.
            xmlw.WriteEndElement() '<-----------------------------------------------------------------------------------/General

            xmlw.WriteStartElement("Favourites")

            ' Empty slots are still written, as empty elements, so all ten FavN entries are always
            ' present.
            xmlw.WriteStartElement("Fav1")
            xmlw.WriteString(My.Settings.Fav_1)
            xmlw.WriteEndElement()

            xmlw.WriteStartElement("Fav2")
            xmlw.WriteString(My.Settings.Fav_2)
            xmlw.WriteEndElement()

            xmlw.WriteStartElement("Fav3")
            xmlw.WriteString(My.Settings.Fav_3)
            xmlw.WriteEndElement()

            xmlw.WriteStartElement("Fav4")
            xmlw.WriteString(My.Settings.Fav_4)
            xmlw.WriteEndElement()

            xmlw.WriteStartElement("Fav5")
            xmlw.WriteString(My.Settings.Fav_5)
            xmlw.WriteEndElement()

            xmlw.WriteStartElement("Fav6")
            xmlw.WriteString(My.Settings.Fav_6)
            xmlw.WriteEndElement()

            xmlw.WriteStartElement("Fav7")
            xmlw.WriteString(My.Settings.Fav_7)
            xmlw.WriteEndElement()

            xmlw.WriteStartElement("Fav8")
            xmlw.WriteString(My.Settings.Fav_8)
            xmlw.WriteEndElement()

            xmlw.WriteStartElement("Fav9")
            xmlw.WriteString(My.Settings.Fav_9)
            xmlw.WriteEndElement()

            xmlw.WriteStartElement("Fav10")
            xmlw.WriteString(My.Settings.Fav_10)
            xmlw.WriteEndElement()

            xmlw.WriteEndElement() '<-----------------------------------------------------------------------------------/Favourites

            xmlw.WriteStartElement("Recent")

            xmlw.WriteStartElement("Rec1")
            xmlw.WriteString(My.Settings.Rec_1)
            xmlw.WriteEndElement()

            xmlw.WriteStartElement("Rec2")
            xmlw.WriteString(My.Settings.Rec_2)
            xmlw.WriteEndElement()

            xmlw.WriteStartElement("Rec3")
            xmlw.WriteString(My.Settings.Rec_3)
            xmlw.WriteEndElement()

            xmlw.WriteStartElement("Rec4")
            xmlw.WriteString(My.Settings.Rec_4)
            xmlw.WriteEndElement()

            xmlw.WriteStartElement("Rec5")
            xmlw.WriteString(My.Settings.Rec_5)
            xmlw.WriteEndElement()

            xmlw.WriteEndElement()  '<-----------------------------------------------------------------------------------/recent

            xmlw.WriteEndElement()  '<-----------------------------------------------------------------------------------/root


            ' Flush pushes buffered output to the file before Close releases it.
            xmlw.Flush()
            xmlw.Close()
        Catch ex As Exception
            ' On any failure the full exception text is shown, and the Language setting is reset
            ' to "en".
            MsgBox("Error " + ex.ToString)
            My.Settings.Language = "en"

        End Try

    End Sub
#End Region

#Region "Favourites Recent Do=)))"
    ''' <summary>
    ''' Each LinkLabel on the selected tab holds a document path. An empty text means the document
    ''' has no file yet, so nothing is added.
    ''' </summary>
    Private Sub Do_favourites()
        For Each contrlz In Cpanel.SelectedTab.Controls()
            If TypeOf contrlz Is LinkLabel Then
                Dim f As String = contrlz.text
                If f = "" Then
                    MsgBox("You must save this , before you add it to favorites")
                ElseIf f = My.Settings.Fav_1 Or f = My.Settings.Fav_2 Or f = My.Settings.Fav_3 Or f = My.Settings.Fav_4 Or f = My.Settings.Fav_5 Or f = My.Settings.Fav_6 Or f = My.Settings.Fav_7 Or f = My.Settings.Fav_8 Or f = My.Settings.Fav_9 Or f = My.Settings.Fav_10 Then
                    MsgBox("Document are already in your favorites")
                ElseIf My.Settings.Fav_1 = "" Then
                    My.Settings.Fav_1 = f
                ElseIf My.Settings.Fav_2 = "" Then
                    My.Settings.Fav_2 = f
                ElseIf My.Settings.Fav_3 = "" Then
                    My.Settings.Fav_3 = f
                ElseIf My.Settings.Fav_4 = "" Then
                    My.Settings.Fav_4 = f
                ElseIf My.Settings.Fav_5 = "" Then
                    My.Settings.Fav_5 = f
                ElseIf My.Settings.Fav_6 = "" Then
                    My.Settings.Fav_6 = f
                ElseIf My.Settings.Fav_7 = "" Then
                    My.Settings.Fav_7 = f
                ElseIf My.Settings.Fav_8 = "" Then
                    My.Settings.Fav_8 = f
                ElseIf My.Settings.Fav_9 = "" Then
                    My.Settings.Fav_9 = f
                ElseIf My.Settings.Fav_10 = "" Then
                    My.Settings.Fav_10 = f
                Else
                    My.Settings.Fav_10 = f
                End If
            End If
        Next
        ' Refreshes the f1 to f10 links so that the new entry shows at once.
        Do_load_fav()
    End Sub
    ''' <summary>
    ''' Works like Do_favourites with five slots, but it gives no message. Empty texts and paths
    ''' already listed are skipped without a word.
    ''' </summary>
    Private Sub Do_recent()
        For Each contrlz In Cpanel.SelectedTab.Controls()
            If TypeOf contrlz Is LinkLabel Then
                Dim R As String = contrlz.text
                If R = "" Then
                ElseIf R = My.Settings.Rec_1 Or R = My.Settings.Rec_2 Or R = My.Settings.Rec_3 Or R = My.Settings.Rec_4 Or R = My.Settings.Rec_5 Then
                ElseIf My.Settings.Rec_1 = "" Then
                    My.Settings.Rec_1 = R
                ElseIf My.Settings.Rec_2 = "" Then
                    My.Settings.Rec_2 = R
                ElseIf My.Settings.Rec_3 = "" Then
                    My.Settings.Rec_3 = R
                ElseIf My.Settings.Rec_4 = "" Then
                    My.Settings.Rec_4 = R
                ElseIf My.Settings.Rec_5 = "" Then
                    My.Settings.Rec_5 = R
                Else
                    My.Settings.Rec_1 = R
                End If
            End If
        Next
        Do_load_rec()
    End Sub
#End Region

#Region "Favourites Recent List"
    ''' <summary>
    ''' Rebuilds the list in slot order. In VB, comparing a string to Nothing treats Nothing as "",
    ''' so both empty and unset slots are skipped and the list has no gaps. For example, if only
    ''' Fav_2 and Fav_5 are set, the list has two items.
    ''' </summary>
    Private Sub read_favorites_list()

        lb.Items.Clear()
        If My.Settings.Fav_1 <> Nothing Then lb.Items.Add(My.Settings.Fav_1)
        If My.Settings.Fav_2 <> Nothing Then lb.Items.Add(My.Settings.Fav_2)
        If My.Settings.Fav_3 <> Nothing Then lb.Items.Add(My.Settings.Fav_3)
        If My.Settings.Fav_4 <> Nothing Then lb.Items.Add(My.Settings.Fav_4)
        If My.Settings.Fav_5 <> Nothing Then lb.Items.Add(My.Settings.Fav_5)
        If My.Settings.Fav_6 <> Nothing Then lb.Items.Add(My.Settings.Fav_6)
        If My.Settings.Fav_7 <> Nothing Then lb.Items.Add(My.Settings.Fav_7)
        If My.Settings.Fav_8 <> Nothing Then lb.Items.Add(My.Settings.Fav_8)
        If My.Settings.Fav_9 <> Nothing Then lb.Items.Add(My.Settings.Fav_9)
        If My.Settings.Fav_10 <> Nothing Then lb.Items.Add(My.Settings.Fav_10)

    End Sub

    ''' <summary>
    ''' Each slot is handled in the same way. An empty slot hides its link, a slot whose file exists
    ''' shows the path on its link, and a slot whose file is gone is cleared and its link hidden.
    ''' That cleared slot is written out empty by the next wXML and can be reused by Do_favourites.
    ''' </summary>
    Private Sub Do_load_fav()
        If My.Settings.Fav_1 = Nothing Then
            f1.Visible = False
        ElseIf My.Computer.FileSystem.FileExists(My.Settings.Fav_1) Then
            f1.Text = My.Settings.Fav_1
            f1.Visible = True
        ElseIf Not My.Computer.FileSystem.FileExists(My.Settings.Fav_1) Then
            My.Settings.Fav_1 = ""
            f1.Visible = False
        End If

        If My.Settings.Fav_2 = Nothing Then
            f2.Visible = False
        ElseIf My.Computer.FileSystem.FileExists(My.Settings.Fav_2) Then
            f2.Text = My.Settings.Fav_2
            f2.Visible = True
        ElseIf Not My.Computer.FileSystem.FileExists(My.Settings.Fav_2) Then
            My.Settings.Fav_2 = ""
            f2.Visible = False
        End If

        If My.Settings.Fav_3 = Nothing Then
            f3.Visible = False
        ElseIf My.Computer.FileSystem.FileExists(My.Settings.Fav_3) Then
            f3.Text = My.Settings.Fav_3
            f3.Visible = True
        ElseIf Not My.Computer.FileSystem.FileExists(My.Settings.Fav_3) Then
            My.Settings.Fav_3 = ""
            f3.Visible = False
        End If

        If My.Settings.Fav_4 = Nothing Then
            f4.Visible = False
        ElseIf My.Computer.FileSystem.FileExists(My.Settings.Fav_4) Then
            f4.Text = My.Settings.Fav_4
            f4.Visible = True
        ElseIf Not My.Computer.FileSystem.FileExists(My.Settings.Fav_4) Then
            My.Settings.Fav_4 = ""
            f4.Visible = False
        End If

        If My.Settings.Fav_5 = Nothing Then
            f5.Visible = False
        ElseIf My.Computer.FileSystem.FileExists(My.Settings.Fav_5) Then
            f5.Text = My.Settings.Fav_5
            f5.Visible = True
        ElseIf Not My.Computer.FileSystem.FileExists(My.Settings.Fav_5) Then
            My.Settings.Fav_5 = ""
            f5.Visible = False
        End If

        If My.Settings.Fav_6 = Nothing Then
            f6.Visible = False
        ElseIf My.Computer.FileSystem.FileExists(My.Settings.Fav_6) Then
            f6.Text = My.Settings.Fav_6
            f6.Visible = True
        ElseIf Not My.Computer.FileSystem.FileExists(My.Settings.Fav_6) Then
            My.Settings.Fav_6 = ""
            f6.Visible = False
        End If

        If My.Settings.Fav_7 = Nothing Then
            f7.Visible = False
        ElseIf My.Computer.FileSystem.FileExists(My.Settings.Fav_7) Then
            f7.Text = My.Settings.Fav_7
            f7.Visible = True
        ElseIf Not My.Computer.FileSystem.FileExists(My.Settings.Fav_7) Then
            My.Settings.Fav_7 = ""
            f7.Visible = False
        End If

        If My.Settings.Fav_8 = Nothing Then
            f8.Visible = False
        ElseIf My.Computer.FileSystem.FileExists(My.Settings.Fav_8) Then
            f8.Text = My.Settings.Fav_8
            f8.Visible = True
        ElseIf Not My.Computer.FileSystem.FileExists(My.Settings.Fav_8) Then
            My.Settings.Fav_8 = ""
            f8.Visible = False
        End If

        If My.Settings.Fav_9 = Nothing Then
            f9.Visible = False
        ElseIf My.Computer.FileSystem.FileExists(My.Settings.Fav_9) Then
            f9.Text = My.Settings.Fav_9
            f9.Visible = True
        ElseIf Not My.Computer.FileSystem.FileExists(My.Settings.Fav_9) Then
            My.Settings.Fav_9 = ""
            f9.Visible = False
        End If

        If My.Settings.Fav_10 = Nothing Then
            f10.Visible = False
        ElseIf My.Computer.FileSystem.FileExists(My.Settings.Fav_10) Then
            f10.Text = My.Settings.Fav_10
            f10.Visible = True
        ElseIf Not My.Computer.FileSystem.FileExists(My.Settings.Fav_10) Then
            My.Settings.Fav_10 = ""
            f10.Visible = False
        End If

    End Sub
#End Region
#End Region

End Class
