Imports System.Net

''' <summary>
''' Help > Update: asks the update server (My.Settings.Update_URL) for the newest version, offers
''' it when it is newer than this one, downloads it into appData and starts it on Install update.
''' </summary>
Public Class UpdateV
    Dim msg_updated As String = "Your version is updated"
    Dim msg_available As String = "An update is available, do you want to download it?"
    Dim msg_downloading As String = "Downloading update"
    Dim update_file As String

    Private Sub UpdateV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Settings.Language <> "en" Then
            READ_lang()
        End If
    End Sub

    Sub READ_lang()
        Try
            ' langID positions as Read_Language_XML stores them.
            _install.Text = main.langID(33)
            msg_updated = main.langID(35)
            msg_available = main.langID(36)
            msg_downloading = main.langID(37)
            _status.Text = main.langID(38)
            Me.Text = main.langID(39)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The server holds version.txt with the newest version number and update.exe.
    ''' </summary>
    Public Sub Check_V()
        Dim web As New WebClient
        Try
            Dim newest As New Version(web.DownloadString(My.Settings.Update_URL & "version.txt").Trim())
            If newest <= Me.GetType().Assembly.GetName().Version Then
                MsgBox(msg_updated, MsgBoxStyle.Information)
            ElseIf MsgBox(msg_available, MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                _state.Text = msg_downloading
                Me.Show()
                Me.Refresh()
                update_file = main.appData & "update.exe"
                web.DownloadFile(My.Settings.Update_URL & "update.exe", update_file)
                _install.Enabled = True
            End If
        Catch ex As Exception
            MsgBox("The update server could not be reached. " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub _install_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _install.Click
        Try
            System.Diagnostics.Process.Start(update_file)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        Me.Close()
    End Sub
End Class
