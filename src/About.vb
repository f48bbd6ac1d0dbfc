''' <summary>
''' About dialog that shows localized captions when the language setting is not "en", and animates a
''' gradient "Notepad X" title drawn straight onto the form on each timer tick. The tick handler
''' sweeps the gradient's end point back and forth, using the start colour set on load.
''' </summary>
Public Class About

    Private Sub _close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If My.Settings.Language = "en" Then
        Else
            READ_lang()
            LinkLabel4.Visible = True
            ' Runs after READ_lang, so index 41 replaces the index 5 caption READ_lang gave this
            ' label.
            LinkLabel4.Text = main.langID(41)
            Label2.Visible = True
        End If
        c1 = Color.FromArgb(38, 185, 236)
    End Sub

    Private Sub _close_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _close.Click
        Me.Close()
    End Sub

    Dim currentGradientShift As Integer = 10
    Dim gradiantStep As Integer = 5
    Dim c1 As Color = Nothing

    Private Sub TEXTeffect_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TEXTeffect.Tick
        ' Drawing goes on the form surface outside Paint, so any repaint erases it until the next
        ' tick.
        Dim g As Graphics = Me.CreateGraphics()
        Dim fnt As New Font("Microsoft Sans Serif", 35, FontStyle.Bold, GraphicsUnit.Point)
        Dim s As String = "Notepad X"
        Dim renderSize As New SizeF(g.MeasureString(s, fnt))
        Dim stringLocation As PointF = New PointF(5, 5)
        Dim p1 As PointF = New PointF(0, 0)
        Dim p2 As PointF = New PointF(currentGradientShift, 100)
        Dim b1 As System.Drawing.Drawing2D.LinearGradientBrush
        b1 = New System.Drawing.Drawing2D.LinearGradientBrush(p1, p2, c1, System.Drawing.Color.WhiteSmoke)
        g.DrawString(s, fnt, b1, stringLocation)
        b1.Dispose()
        fnt.Dispose()
        g.Dispose()
        ' The shift starts at 10 and moves by 5, so it lands exactly on 200 after 38 ticks and on
        ' -50 after 50 more; the exact equality tests rely on that.
        currentGradientShift += gradiantStep
        If currentGradientShift = 200 Then
            gradiantStep = -5
        ElseIf currentGradientShift = -50 Then
            gradiantStep = 5

        End If
    End Sub

    Sub READ_lang()
        ' An exception at any index stops the rest, but captions already assigned stay.
        Try
            _donate.Text = main.langID(0)
            _dev.Text = main.langID(1)
            _close.Text = main.langID(3)
            Me.Text = main.langID(4)
            _lie.Text = main.langID(5)
            LinkLabel4.Text = main.langID(5)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub _donate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _donate.Click
        Try
            ' A failure to open the page is silently ignored.
            System.Diagnostics.Process.Start("http://donate.example/index.php?group_id=1")
        Catch ex As Exception
        End Try

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            System.Diagnostics.Process.Start("http://project-site.example/")
        Catch ex As Exception

        End Try

    End Sub


End Class
