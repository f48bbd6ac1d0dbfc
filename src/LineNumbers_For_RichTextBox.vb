Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

''' <summary>
''' The ruler beside an editor: paints the number of each visible line of ParentRichTextBox and
''' paints again whenever that box scrolls, changes its text, font or size.
''' </summary>
Public Class LineNumbers_For_RichTextBox
    Inherits Control

    ''' <summary>
    ''' Paints a column of line numbers beside a RichTextBox, one number per line of that box's
    ''' text, each placed at the height where the box shows the line. Setting ParentRichTextBox or
    ''' AutoSizing runs Follow, which also handles the box's scroll, text, resize and font events.
    ''' Follow optionally resizes the ruler and then invalidates it, and OnPaint rebuilds everything
    ''' from the box's current positions. Style properties are read only while painting, so a change
    ''' to one shows at the next repaint.
    ''' </summary>
    Public Enum LineNumberDockSide
        Left
        Right
    End Enum

    ''' <summary>
    ''' WithEvents ties the Handles clause on Follow to whatever box rtb holds, so assigning a new
    ''' box unhooks the old one and hooks the new one.
    ''' </summary>
    Private WithEvents rtb As RichTextBox
    Private see_through As Boolean
    Private auto_sizing As Boolean
    Private dock_side As LineNumberDockSide

    Public Property Show_BackgroundGradient As Boolean
    Public Property BackgroundGradient_AlphaColor As Color
    Public Property BackgroundGradient_BetaColor As Color
    Public Property BackgroundGradient_Direction As LinearGradientMode
    Public Property Show_BorderLines As Boolean
    Public Property BorderLines_Color As Color
    Public Property BorderLines_Style As DashStyle
    Public Property BorderLines_Thickness As Single = 1
    Public Property Show_GridLines As Boolean
    Public Property GridLines_Color As Color
    Public Property GridLines_Style As DashStyle
    Public Property GridLines_Thickness As Single = 1
    Public Property Show_MarginLines As Boolean
    Public Property MarginLines_Color As Color
    Public Property MarginLines_Side As LineNumberDockSide = LineNumberDockSide.Right
    Public Property MarginLines_Style As DashStyle
    Public Property MarginLines_Thickness As Single = 1
    Public Property Show_LineNrs As Boolean = True
    Public Property LineNrs_Alignment As ContentAlignment = ContentAlignment.TopRight
    Public Property LineNrs_Offset As Size
    Public Property LineNrs_AntiAlias As Boolean
    Public Property LineNrs_AsHexadecimal As Boolean
    Public Property LineNrs_LeadingZeroes As Boolean
    Public Property LineNrs_ClippedByItemRectangle As Boolean

    Public Sub New()
        ' SupportsTransparentBackColor must be set before _SeeThroughMode_ assigns
        ' Color.Transparent, which is refused otherwise. The double buffering keeps the frequent
        ' repaints during scrolling from flickering.
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                 ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
    End Sub

    ''' <summary>
    ''' The box whose lines are numbered. Its scrolling, typing and resizing repaint the numbers.
    ''' </summary>
    Public Property ParentRichTextBox As RichTextBox
        Get
            Return rtb
        End Get
        Set(ByVal value As RichTextBox)
            rtb = value
            ' Sizes and repaints the ruler at once instead of waiting for the box's next event;
            ' when value is Nothing, Follow returns without doing anything.
            Follow(Me, EventArgs.Empty)
        End Set
    End Property

    ''' <summary>
    ''' True makes the background transparent, so only the numbers and lines are painted.
    ''' </summary>
    Public Property _SeeThroughMode_ As Boolean
        Get
            Return see_through
        End Get
        Set(ByVal value As Boolean)
            see_through = value
            If value Then
                BackColor = Color.Transparent
            Else
                ResetBackColor()
            End If
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' True keeps the width at that of the widest line number.
    ''' </summary>
    Public Property AutoSizing As Boolean
        Get
            Return auto_sizing
        End Get
        Set(ByVal value As Boolean)
            auto_sizing = value
            Follow(Me, EventArgs.Empty)
        End Set
    End Property

    ''' <summary>
    ''' The side of the box where the ruler docks.
    ''' </summary>
    Public Property DockSide As LineNumberDockSide
        Get
            Return dock_side
        End Get
        Set(ByVal value As LineNumberDockSide)
            dock_side = value
            ' Only the docking edge changes here; MarginLines_Side is separate and does not follow
            ' it.
            Dock = If(value = LineNumberDockSide.Left, DockStyle.Left, DockStyle.Right)
        End Set
    End Property

    Private Function LineCount() As Integer
        ' The line index of the character position just past the end is the last line's zero-based
        ' index. Empty text gives 0 and a count of 1, so an empty box still shows "1".
        Return rtb.GetLineFromCharIndex(rtb.TextLength) + 1
    End Function

    ''' <summary>
    ''' The text shown for line number nr, padded with zeroes to the width of the last number, count,
    ''' when LineNrs_LeadingZeroes is on.
    ''' </summary>
    Private Function LineNr(ByVal nr As Integer, ByVal count As Integer) As String
        Dim format As String = If(LineNrs_AsHexadecimal, "X", "D")
        If LineNrs_LeadingZeroes Then format &= count.ToString(format).Length
        Return nr.ToString(format)
    End Function

    Private Sub Follow(ByVal sender As Object, ByVal e As EventArgs) Handles rtb.VScroll, rtb.TextChanged, rtb.Resize, rtb.FontChanged
        If rtb Is Nothing Then Return
        If auto_sizing Then
            Dim count As Integer = LineCount()
            ' Measures the last line number because it has the most digits, then adds room for
            ' padding, the margin line rounded up to whole pixels, and the horizontal text offset.
            Width = TextRenderer.MeasureText(LineNr(count, count), rtb.Font).Width +
                    Padding.Horizontal + CInt(Math.Ceiling(MarginLines_Thickness)) + LineNrs_Offset.Width
        End If
        Invalidate()
    End Sub

    Private Function NewPen(ByVal c As Color, ByVal style As DashStyle, ByVal thickness As Single) As Pen
        Dim p As New Pen(c, thickness)
        p.DashStyle = style
        Return p
    End Function

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g As Graphics = e.Graphics
        Dim area As Rectangle = ClientRectangle
        ' A LinearGradientBrush cannot be built on an empty rectangle, so nothing is painted while
        ' the control has no area.
        If area.Width <= 0 OrElse area.Height <= 0 Then Return
        If Show_BackgroundGradient AndAlso Not see_through Then
            Using b As New LinearGradientBrush(area, BackgroundGradient_AlphaColor, BackgroundGradient_BetaColor, BackgroundGradient_Direction)
                g.FillRectangle(b, area)
            End Using
        End If

        If rtb IsNot Nothing Then
            g.TextRenderingHint = If(LineNrs_AntiAlias, TextRenderingHint.AntiAlias, TextRenderingHint.SingleBitPerPixelGridFit)
            ' ContentAlignment is a bit per cell: Left 1/16/256, Center 2/32/512, Right 4/64/1024.
            Dim a As Integer = CInt(LineNrs_Alignment)
            Dim format As New StringFormat()
            ' With TopRight (4), neither the left nor the centre mask matches, giving Far, and 4 <
            ' &H10 gives Near. With MiddleCenter (&H20), both tests give Center.
            format.Alignment = If((a And &H111) <> 0, StringAlignment.Near, If((a And &H222) <> 0, StringAlignment.Center, StringAlignment.Far))
            format.LineAlignment = If(a < &H10, StringAlignment.Near, If(a < &H100, StringAlignment.Center, StringAlignment.Far))
            ' Without NoClip, DrawString cuts each number at its item rectangle.
            If Not LineNrs_ClippedByItemRectangle Then format.FormatFlags = StringFormatFlags.NoClip
            ' The box reports positions in its own client coordinates. Adding the difference of
            ' the two Top values maps them into this control when both share a parent.
            Dim shift As Integer = rtb.Top - Me.Top
            Dim count As Integer = LineCount()
            ' The character at the box's top-left corner gives the first line that is visible.
            Dim first As Integer = rtb.GetLineFromCharIndex(rtb.GetCharIndexFromPosition(New Point(0, 0)))
            ' This can be negative when the first visible line is partly scrolled out above the
            ' top.
            Dim top As Integer = rtb.GetPositionFromCharIndex(rtb.GetFirstCharIndexFromLine(first)).Y + shift
            Using brush As New SolidBrush(ForeColor), grid As Pen = NewPen(GridLines_Color, GridLines_Style, GridLines_Thickness)
                For line As Integer = first To count - 1
                    ' Lines below the visible area are not measured or drawn.
                    If top > area.Bottom Then Exit For
                    Dim bottom As Integer = top + rtb.Font.Height
                    ' Each item ends where the next line starts, so its height follows the box's
                    ' own layout. The last line has no next line, so it falls back to the font
                    ' height.
                    If line + 1 < count Then bottom = rtb.GetPositionFromCharIndex(rtb.GetFirstCharIndexFromLine(line + 1)).Y + shift
                    Dim item As New Rectangle(Padding.Left, top, area.Width - Padding.Horizontal, bottom - top)
                    If Show_LineNrs Then
                        Dim place As Rectangle = item
                        place.Offset(LineNrs_Offset.Width, LineNrs_Offset.Height)
                        g.DrawString(LineNr(line + 1, count), rtb.Font, brush, place, format)
                    End If
                    ' Drawn at bottom - 1 so the grid line stays inside this item rather than on
                    ' the next one.
                    If Show_GridLines Then g.DrawLine(grid, area.Left, bottom - 1, area.Right, bottom - 1)
                    top = bottom
                Next
            End Using
            ' format is not in the Using block, so it is released here after the loop.
            format.Dispose()
        End If

        If Show_MarginLines Then
            ' Right is one pixel past the last column, so the right-hand line is drawn at Right -
            ' 1.
            Dim x As Integer = If(MarginLines_Side = LineNumberDockSide.Right, area.Right - 1, area.Left)
            Using p As Pen = NewPen(MarginLines_Color, MarginLines_Style, MarginLines_Thickness)
                g.DrawLine(p, x, area.Top, x, area.Bottom)
            End Using
        End If
        If Show_BorderLines Then
            Using p As Pen = NewPen(BorderLines_Color, BorderLines_Style, BorderLines_Thickness)
                ' DrawRectangle includes both the right and bottom edges, so reducing the size by
                ' 1 keeps the whole border inside the client area.
                g.DrawRectangle(p, 0, 0, area.Width - 1, area.Height - 1)
            End Using
        End If
    End Sub
End Class
