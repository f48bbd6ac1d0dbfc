Imports System.Drawing.Printing

''' <summary>
''' The editor of every tab: a RichTextBox that can lay its own text out on printed pages.
''' </summary>
Public Class RichTextBoxPrintCtrl
    Inherits RichTextBox

    ''' <summary>
    ''' Draws the text from charFrom towards charTo into e.MarginBounds, word-wrapped in the box's
    ''' font, as many whole lines as fit on the page. Returns the index of the first character not
    ''' printed, which is charTo once everything fitted, so the caller can ask for another page
    ''' while the result is below charTo. On a printer it measures and draws in points, with the
    ''' margins turned from hundredths of an inch, because libgdiplus draws there 96/72 larger than
    ''' it measures in the default unit. The print preview's pages are 96 dpi images, where the
    ''' default unit is right and libgdiplus would cut text drawn in points.
    ''' </summary>
    Public Function Print(ByVal charFrom As Integer, ByVal charTo As Integer, ByVal e As PrintPageEventArgs) As Integer
        Dim rest As String = Me.Text.Substring(charFrom, charTo - charFrom)
        Dim fitted As Integer
        Dim lines As Integer
        Dim bounds As RectangleF = e.MarginBounds
        If e.Graphics.DpiX <> 96 Then
            e.Graphics.PageUnit = GraphicsUnit.Point
            bounds = New RectangleF(bounds.X * 0.72F, bounds.Y * 0.72F, bounds.Width * 0.72F, bounds.Height * 0.72F)
        End If
        Using format As New StringFormat(StringFormatFlags.LineLimit), brush As New SolidBrush(Me.ForeColor)
            e.Graphics.MeasureString(rest, Me.Font, bounds.Size, format, fitted, lines)
            e.Graphics.DrawString(rest.Substring(0, fitted), Me.Font, brush, bounds, format)
        End Using
        Return charFrom + fitted
    End Function
End Class
