Imports System.Drawing.Drawing2D

''' <summary>
''' ProgressBar that paints its own fill as a vertical gradient from ForeColor at the top to
''' BackColor at the bottom.
''' </summary>
Class GradientProgressBar
    Inherits ProgressBar

    Public Sub New()
        ' Without UserPaint the native control draws itself and the OnPaint override below is
        ' never called.
        SetStyle(ControlStyles.UserPaint, True)
    End Sub

    ''' <summary>
    ''' The fill is inset 2 pixels on every side, hence the 4 taken off width and height. Example:
    ''' Width 200, Value 50, Maximum 100 gives 200 * 0.5 - 4 = 96 pixels.
    ''' </summary>
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        ' Declare a variable to store the ProgressBar value scaled to the 
        ' ProgressBar width.
        Dim ScaleValue As Int32

        ' Declare a variable to store the brush.
        Dim ProgBrush As LinearGradientBrush = Nothing

        ' Declare a variable to store the ProgressBar size and location.
        Dim ClipRect As Rectangle = _
            New Rectangle(0, 0, Me.Width, Me.Height)

        ' Draw the background of the bar where visual styles are supported.
        If ProgressBarRenderer.IsSupported Then ProgressBarRenderer.DrawHorizontalBar(e.Graphics, ClipRect)

        ' Scale the ProgressBar width to percentage.
        ScaleValue = CInt(Math.Truncate(ClipRect.Width * ((Me.Value - Me.Minimum) / _
            (Me.Maximum - Me.Minimum)))) - 4

        ' Set the ProgressDisplay size and location.
        ClipRect.Width = ScaleValue
        ' Small values come out zero or negative (Value 1 of 100 on 200 pixels gives -2), and
        ' LinearGradientBrush rejects an empty rectangle, so the check below must stay before the
        ' brush is built.
        ClipRect.Height = ClipRect.Height - 4

        ' Nothing to draw when the bar has no area.
        If ClipRect.Width > 0 AndAlso ClipRect.Height > 0 Then
            ' Create the brush.
            ProgBrush = New Drawing2D.LinearGradientBrush(ClipRect, _
                Me.ForeColor, Me.BackColor, Drawing2D.LinearGradientMode.Vertical)

            ' Draw over the progress bar section of the background.
            e.Graphics.FillRectangle(ProgBrush, 2, 2, ClipRect.Width, _
                ClipRect.Height)
            ProgBrush.Dispose()
        End If
    End Sub
End Class
