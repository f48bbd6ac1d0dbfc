' Opens the file whose path is in the shared field tmp into a new tab, so tmp must be set before
' open_direct runs. The code relies on newtab leaving the new tab selected. It fills that tab's
' rich text control according to the file extension, writes the path and a zero into the tab's
' other controls, then calls Do_recent, tabnameclear and tabrefresh.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.IO
Imports System.Runtime.InteropServices


Partial Public Class main
    Inherits System.Windows.Forms.Form

    Public Shared langID As New ArrayList

    Private Sub open_direct()
        'open file
        newtab()
        ' ctrl is late bound, so LoadFile and Text are resolved at run time, and every matching
        ' control in the tab gets the file.
        For Each ctrl In Cpanel.SelectedTab.Controls
            If TypeOf ctrl Is RichTextBoxPrintCtrl Then
                Try
                    ' The tab title is only the file name, without its folder.
                    Cpanel.SelectedTab.Text = My.Computer.FileSystem.GetFileInfo(tmp).Name

                    Dim check As String = Path.GetExtension(tmp).ToLower
                    ' The extension is compared in lower case, so ".RTF" is read as rich text too.
                    If check = ".rtf" Then
                        ctrl.LoadFile(tmp, RichTextBoxStreamType.RichText)

                    ElseIf check = ".nxt" Then
                        If MessageBox.Show("You have opened an .nxt translation file" & vbCr & " Do you want to load the translation from this file ?", "Translation file", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            ' On Yes the file is handed to load_language and never loaded into the tab,
                            ' so the new tab stays empty.
                            load_language(tmp, 3)
                        Else
                            ctrl.LoadFile(tmp, RichTextBoxStreamType.PlainText)
                        End If

                    Else
                        ctrl.LoadFile(tmp, RichTextBoxStreamType.PlainText)
                    End If


                    For Each ctrl1 In Cpanel.SelectedTab.Controls
                        If TypeOf ctrl1 Is LinkLabel Then
                            ctrl1.text = tmp
                        End If
                    Next
                    For Each ctrl2 In Cpanel.SelectedTab.Controls
                        If TypeOf ctrl2 Is TextBox Then
                            ' The Integer 0 is converted to the string "0".
                            ctrl2.text = 0
                        End If
                    Next
                    Do_recent()
                    tabnameclear()
                Catch ex As Exception

                    ' Failures from reading or loading the file are caught here, so tabrefresh
                    ' still runs afterwards.
                    MsgBox("oh" & ex.ToString, MsgBoxStyle.Critical)

                End Try
            End If
        Next
        tabrefresh()
    End Sub

End Class
