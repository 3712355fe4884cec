' Stand-in for the framework's chart control (Mono ships only an empty shell of it). This is not
' that library: it is written from what the program's code asks of it. It keeps the chart areas,
' series, titles and annotations, draws Column, RangeBar, Pie and Doughnut series with their
' colours, labels and axis labels in chart areas stacked in the control, tells which data point
' lies under a pixel, raises GetToolTipText and AnnotationPlaced, and saves the drawing as an image.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Collections.ObjectModel
Imports System.IO

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' Render rebuilds the hit shapes and plot rectangles that HitTest reads, and HitTest first
    ''' redraws into an off-screen bitmap when a fingerprint of size, axis limits and point values
    ''' has changed. The mouse handlers add points to a polyline annotation while it is being
    ''' placed, and on every move they ask GetToolTipText for the tooltip.
    ''' </summary>
    Public Class HitTestResult
        Public Property ChartElementType As ChartElementType = ChartElementType.Nothing
        Public Property PointIndex As Integer = -1
        Public Property Series As Series
        Public Property [Object] As Object
    End Class

    Public Class ToolTipEventArgs
        Inherits EventArgs
        Public ReadOnly Property X As Integer
        Public ReadOnly Property Y As Integer
        Public Property Text As String
        Public ReadOnly Property HitTestResult As HitTestResult

        Public Sub New(x As Integer, y As Integer, text As String, result As HitTestResult)
            Me.X = x
            Me.Y = y
            Me.Text = text
            HitTestResult = result
        End Sub
    End Class

    Public Class Chart
        Inherits Control
        Implements Global.System.ComponentModel.ISupportInitialize

        Private Shared ReadOnly Palette As Color() = {Color.SteelBlue, Color.Orange, Color.SeaGreen, Color.IndianRed, Color.MediumPurple, Color.Goldenrod}
        Private ReadOnly hits As New List(Of Tuple(Of GraphicsPath, Series, Integer))
        Private ReadOnly plots As New List(Of Rectangle)
        Private ReadOnly tips As New ToolTip
        Private placing As PolylineAnnotation
        Private dragging As Boolean
        Private laidOut As Double = Double.NaN
        Private shownTip As String = String.Empty

        Public ReadOnly Property ChartAreas As New NamedCollection(Of ChartArea)
        Public ReadOnly Property Series As New NamedCollection(Of Series)
        Public ReadOnly Property Titles As New NamedCollection(Of Title)
        ''' <summary>
        ''' Legends are only kept here and nothing draws them, while the library's chart draws each
        ''' legend.
        ''' </summary>
        Public ReadOnly Property Legends As New NamedCollection(Of Legend)
        Public ReadOnly Property Annotations As AnnotationCollection
        Public Property AntiAliasing As AntiAliasingStyles = AntiAliasingStyles.All
        Public Property TextAntiAliasingQuality As TextAntiAliasingQuality
        Public Property BorderlineColor As Color = Color.Empty
        Public Property BorderlineDashStyle As ChartDashStyle
        Public Property BorderlineWidth As Integer = 1
        ''' <summary>
        ''' BackSecondaryColor is only stored and is never used in drawing, while the library uses
        ''' it for gradient and hatched backgrounds.
        ''' </summary>
        Public Property BackSecondaryColor As Color

        Public Event GetToolTipText As EventHandler(Of ToolTipEventArgs)
        Public Event AnnotationPlaced As EventHandler

        Public Sub New()
            Annotations = New AnnotationCollection(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
            Invalidate()
        End Sub

#Region "Placement and mouse"
        Friend Sub BeginPlacement(annotation As Annotation)
            ' Only a PolylineAnnotation can be placed. For any other annotation, placing becomes
            ' Nothing, so the mouse adds no points and AnnotationPlaced is never raised, unlike
            ' the library, which lets the user place any annotation.
            placing = TryCast(annotation, PolylineAnnotation)
            dragging = False
        End Sub

        Friend Sub EndPlacement(annotation As Annotation)
            If placing Is Nothing OrElse placing IsNot annotation Then Return
            placing = Nothing
            dragging = False
            Invalidate()
            RaiseEvent AnnotationPlaced(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If placing IsNot Nothing Then
                dragging = True
                placing.Path.Add(e.Location)
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            If dragging Then
                placing.Path.Add(e.Location)
                Invalidate()
            End If
            Dim hit As HitTestResult = HitTest(e.X, e.Y)
            Dim point As DataPoint = TryCast(hit.Object, DataPoint)
            Dim args As New ToolTipEventArgs(e.X, e.Y, If(point Is Nothing, String.Empty, point.ToolTip), hit)
            RaiseEvent GetToolTipText(Me, args)
            If args.Text <> shownTip Then
                shownTip = args.Text
                If shownTip = String.Empty Then tips.Hide(Me) Else tips.Show(shownTip, Me, e.X + 12, e.Y + 12)
            End If
            MyBase.OnMouseMove(e)
            Invalidate()
        End Sub

        ' Clicks change how points look (the selection), so the chart is drawn again.
        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            If dragging Then EndPlacement(placing)
            MyBase.OnMouseUp(e)
        End Sub

        ' The tooltip is hidden when the pointer leaves and goes with the chart.
        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            shownTip = String.Empty
            tips.Hide(Me)
            MyBase.OnMouseLeave(e)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then tips.Dispose()
            MyBase.Dispose(disposing)
        End Sub
#End Region

#Region "Hit test and images"
        ''' <summary>The data point drawn last under the pixel, else the plotting area or nothing.</summary>
        Public Function HitTest(x As Integer, y As Integer) As HitTestResult
            ' The drawing is laid out again only when the size or the data changed since.
            Dim layout As Double = Width * 7919.0 + Height
            For Each a As ChartArea In ChartAreas
                layout = layout * 1.000001 + If(Double.IsNaN(a.AxisY.Minimum), 0, a.AxisY.Minimum) + If(Double.IsNaN(a.AxisY.Maximum), 0, a.AxisY.Maximum) + If(a.AxisX.IsReversed, 1, 0)
            Next
            For Each s As Series In Series
                For Each p As DataPoint In s.Points
                    layout = layout * 1.000001 + p.YValues.Sum() + p.MarkerStyle + 1
                Next
            Next
            If layout <> laidOut Then
                Using bmp As New Bitmap(Math.Max(1, Width), Math.Max(1, Height)), g As Graphics = Graphics.FromImage(bmp)
                    Render(g, New Rectangle(0, 0, bmp.Width, bmp.Height))
                End Using
                laidOut = layout
            End If
            Dim result As New HitTestResult
            For i As Integer = hits.Count - 1 To 0 Step -1
                If hits(i).Item1.IsVisible(x, y) Then
                    result.ChartElementType = ChartElementType.DataPoint
                    result.Series = hits(i).Item2
                    result.PointIndex = hits(i).Item3
                    result.Object = hits(i).Item2.Points(hits(i).Item3)
                    Return result
                End If
            Next
            ' Only data points and the plotting area are reported here. The library's HitTest also
            ' reports axes, axis labels, titles, legend items and gridlines.
            If plots.Any(Function(r) r.Contains(x, y)) Then result.ChartElementType = ChartElementType.PlottingArea
            Return result
        End Function

        Public Sub SaveImage(stream As Stream, format As ImageFormat)
            Using bmp As Bitmap = DrawBitmap()
                bmp.Save(stream, format)
            End Using
        End Sub

        ''' <summary>Emf has no encoder here, so it is written as PNG.</summary>
        Public Sub SaveImage(fileName As String, format As ChartImageFormat)
            ' The array is indexed by the enum value, so its order must follow ChartImageFormat
            ' from Jpeg to Emf. The library writes its metafile formats as real metafiles.
            Dim formats As ImageFormat() = {ImageFormat.Jpeg, ImageFormat.Png, ImageFormat.Bmp, ImageFormat.Tiff, ImageFormat.Gif, ImageFormat.Png}
            Using bmp As Bitmap = DrawBitmap()
                bmp.Save(fileName, formats(format))
            End Using
        End Sub

        Private Function DrawBitmap() As Bitmap
            Dim bmp As New Bitmap(Math.Max(1, Width), Math.Max(1, Height))
            Using g As Graphics = Graphics.FromImage(bmp)
                Render(g, New Rectangle(0, 0, bmp.Width, bmp.Height))
            End Using
            Return bmp
        End Function
#End Region

#Region "Drawing"
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Render(e.Graphics, ClientRectangle)
        End Sub

        Private Sub Render(g As Graphics, bounds As Rectangle)
            hits.Clear()
            plots.Clear()
            ' Only shape smoothing follows AntiAliasing. TextAntiAliasingQuality and the text flag
            ' are not applied, while the library uses them to set how text is rendered.
            g.SmoothingMode = If(AntiAliasing = AntiAliasingStyles.None, SmoothingMode.None, SmoothingMode.AntiAlias)
            Using back As New SolidBrush(If(BackColor.A = 0, If(Parent Is Nothing, Color.White, Parent.BackColor), BackColor))
                g.FillRectangle(back, bounds)
            End Using
            Dim rest As Rectangle = bounds
            For Each t As Title In Titles.Where(Function(x) x.DockedToChartArea = String.Empty OrElse Not ChartAreas.Any(Function(a) a.Name = x.DockedToChartArea))
                DrawTitle(g, t, rest)
            Next
            If ChartAreas.Count > 0 Then
                Dim h As Integer = rest.Height \ ChartAreas.Count
                For i As Integer = 0 To ChartAreas.Count - 1
                    DrawArea(g, ChartAreas(i), New Rectangle(rest.X, rest.Y + i * h, rest.Width, h), i = 0)
                Next
            End If
            For Each a As Annotation In Annotations
                a.Draw(g)
            Next
            ' The library draws this border only when BorderlineDashStyle is set to something
            ' other than NotSet. This stub ignores the dash style and draws a solid line whenever
            ' a colour and a width are given.
            If BorderlineWidth > 0 AndAlso Not BorderlineColor.IsEmpty Then
                Using pen As New Pen(BorderlineColor, BorderlineWidth)
                    g.DrawRectangle(pen, bounds.X, bounds.Y, bounds.Width - 1, bounds.Height - 1)
                End Using
            End If
        End Sub

        ''' <summary>Draws a title at the top or bottom of the rectangle and takes its strip away.</summary>
        Private Sub DrawTitle(g As Graphics, t As Title, ByRef rect As Rectangle)
            Dim font As Font = If(t.Font, Me.Font)
            Dim h As Integer = CInt(g.MeasureString("Ag", font).Height) + 4
            Dim strip As Rectangle
            ' Left and Right docking are drawn as Top here, while the library docks such titles at
            ' the sides of the chart.
            If t.Docking = Docking.Bottom Then
                strip = New Rectangle(rect.X, rect.Bottom - h, rect.Width, h)
            Else
                strip = New Rectangle(rect.X, rect.Y, rect.Width, h)
                rect.Y += h
            End If
            rect.Height -= h
            Dim align As String = t.Alignment.ToString()
            Using f As New StringFormat With {.LineAlignment = StringAlignment.Center,
                                              .Alignment = If(align.EndsWith("Left"), StringAlignment.Near, If(align.EndsWith("Right"), StringAlignment.Far, StringAlignment.Center))},
                  brush As New SolidBrush(t.ForeColor)
                g.DrawString(t.Text, font, brush, strip, f)
            End Using
        End Sub

        Private Sub DrawArea(g As Graphics, area As ChartArea, rect As Rectangle, first As Boolean)
            For Each t As Title In Titles.Where(Function(x) x.DockedToChartArea = area.Name)
                DrawTitle(g, t, rect)
            Next
            Dim inArea As List(Of Series) = Series.Where(Function(s) s.ChartArea = area.Name OrElse (first AndAlso Not ChartAreas.Any(Function(a) a.Name = s.ChartArea))).ToList()
            If inArea.Count = 0 Then Return
            ' The first series' type decides how the whole area is drawn, and any type other than
            ' Pie, Doughnut or RangeBar is drawn as columns. The library draws each series by its
            ' own type.
            Dim type As SeriesChartType = inArea(0).ChartType
            Dim plot As Rectangle
            If type = SeriesChartType.Pie OrElse type = SeriesChartType.Doughnut Then
                Dim side As Integer = Math.Max(1, Math.Min(rect.Width, rect.Height) - 40)
                plot = New Rectangle(rect.X + (rect.Width - side) \ 2, rect.Y + (rect.Height - side) \ 2, side, side)
                plots.Add(plot)
                DrawPie(g, area, inArea(0), plot)
                Return
            End If
            Dim left As Integer = If(type = SeriesChartType.RangeBar, 100, 60)
            plot = New Rectangle(rect.X + left, rect.Y + 10, Math.Max(1, rect.Width - left - 20), Math.Max(1, rect.Height - 40))
            plots.Add(plot)
            Using back As New SolidBrush(area.BackColor)
                g.FillRectangle(back, plot)
            End Using
            Dim n As Integer = Math.Max(1, inArea.Max(Function(s) s.Points.Count))
            Dim values As IEnumerable(Of Double) = inArea.SelectMany(Function(s) s.Points).SelectMany(Function(p) p.YValues)
            Dim min As Double = If(Double.IsNaN(area.AxisY.Minimum), If(values.Any(), values.Min(), 0.0), area.AxisY.Minimum)
            Dim max As Double = If(Double.IsNaN(area.AxisY.Maximum), If(values.Any(), values.Max(), 1.0), area.AxisY.Maximum)
            If type = SeriesChartType.Column AndAlso area.AxisY.IsStartedFromZero AndAlso Double.IsNaN(area.AxisY.Minimum) Then min = Math.Min(0.0, min)
            If max <= min Then max = min + 1
            Dim isDate As Boolean = inArea(0).YValueType = ChartValueType.Date
            If type = SeriesChartType.RangeBar Then
                DrawBars(g, area, inArea, plot, n, min, max, isDate)
            Else
                DrawColumns(g, area, inArea, plot, n, min, max)
            End If
            Using pen As New Pen(area.AxisX.LineColor)
                g.DrawRectangle(pen, plot)
            End Using
        End Sub

        Private Function ValueText(area As ChartArea, v As Double, isDate As Boolean) As String
            Dim format As String = area.AxisY.LabelStyle.Format
            Return If(isDate, DateTime.FromOADate(v).ToString(If(format = String.Empty, "d", format)), v.ToString(format))
        End Function

        Private Shared Function PointColor(s As Series, p As DataPoint, index As Integer) As Color
            Return If(Not p.Color.IsEmpty, p.Color, If(Not s.Color.IsEmpty, s.Color, Palette(index Mod Palette.Length)))
        End Function

        ''' <summary>Fills a point's shape, hatched when the code marks it, and records it for HitTest.</summary>
        Private Sub FillPoint(g As Graphics, s As Series, p As DataPoint, index As Integer, path As GraphicsPath)
            Using brush As New SolidBrush(PointColor(s, p, index))
                g.FillPath(brush, path)
            End Using
            ' Only the Percent25 hatch is drawn, and any other hatch style leaves the plain fill,
            ' unlike the library, which draws every ChartHatchStyle.
            If p.BackHatchStyle = ChartHatchStyle.Percent25 Then
                Using hatch As New HatchBrush(HatchStyle.Percent25, If(p.BackSecondaryColor.IsEmpty, Color.White, p.BackSecondaryColor), Color.Transparent)
                    g.FillPath(hatch, path)
                End Using
            End If
            If Not p.BorderColor.IsEmpty AndAlso p.BorderColor.A > 0 AndAlso p.BorderWidth > 0 Then
                Using pen As New Pen(p.BorderColor, p.BorderWidth)
                    g.DrawPath(pen, path)
                End Using
            End If
            hits.Add(Tuple.Create(path, s, index))
        End Sub

        Private Sub DrawText(g As Graphics, text As String, font As Font, rect As RectangleF, Optional color As Color = Nothing)
            If String.IsNullOrEmpty(text) Then Return
            Using f As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center},
                  brush As New SolidBrush(If(color.IsEmpty, Color.Black, color))
                g.DrawString(text, If(font, Me.Font), brush, rect, f)
            End Using
        End Sub

        ''' <summary>Range bars: one row a point (first at the top when X is reversed), Y across.</summary>
        Private Sub DrawBars(g As Graphics, area As ChartArea, inArea As List(Of Series), plot As Rectangle, n As Integer, min As Double, max As Double, isDate As Boolean)
            Dim rowH As Single = CSng(plot.Height / n)
            Dim toX = Function(v As Double) CSng(plot.X + (v - min) / (max - min) * plot.Width)
            Dim rowY = Function(i As Integer) plot.Y + rowH * If(area.AxisX.IsReversed, i, n - 1 - i)
            Dim ticks As Integer = Math.Max(1, plot.Width \ 90)
            If area.AxisY.MinorGrid.Enabled AndAlso isDate AndAlso (max - min) < plot.Width / 4 Then
                Using pen As New Pen(If(area.AxisY.MinorGrid.LineColor.IsEmpty, Color.Gainsboro, area.AxisY.MinorGrid.LineColor))
                    For d As Double = Math.Ceiling(min) To max
                        g.DrawLine(pen, toX(d), plot.Y, toX(d), plot.Bottom)
                    Next
                End Using
            End If
            For Each strip As StripLine In area.AxisY.StripLines
                Using brush As New SolidBrush(strip.BackColor)
                    Dim x0 As Single = Math.Max(plot.X, toX(strip.IntervalOffset)), x1 As Single = Math.Min(plot.Right, toX(strip.IntervalOffset + strip.StripWidth))
                    If x1 > x0 Then g.FillRectangle(brush, x0, plot.Y, x1 - x0, plot.Height)
                End Using
            Next
            For t As Integer = 0 To ticks
                Dim v As Double = min + (max - min) * t / ticks
                DrawText(g, ValueText(area, v, isDate), area.AxisY.LabelStyle.Font, New RectangleF(toX(v) - 45, plot.Bottom + 2, 90, 20))
            Next
            For Each s As Series In inArea
                Dim width As Double = 0.8
                If s("PointWidth") <> String.Empty Then Double.TryParse(s("PointWidth"), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, width)
                For i As Integer = 0 To s.Points.Count - 1
                    Dim p As DataPoint = s.Points(i)
                    Dim y0 As Double = p.YValues(0), y1 As Double = If(p.YValues.Length > 1, p.YValues(1), y0)
                    Dim top As Single = rowY(i) + CSng(rowH * (1 - width) / 2), h As Single = CSng(rowH * width)
                    Dim path As New GraphicsPath
                    If p.MarkerStyle = MarkerStyle.Diamond Then
                        Dim r As Single = Math.Min(p.MarkerSize, rowH) / 2, cx As Single = toX(y0), cy As Single = rowY(i) + rowH / 2
                        path.AddPolygon({New PointF(cx, cy - r), New PointF(cx + r, cy), New PointF(cx, cy + r), New PointF(cx - r, cy)})
                        Using brush As New SolidBrush(If(p.MarkerColor.IsEmpty, Color.Black, p.MarkerColor))
                            g.FillPath(brush, path)
                        End Using
                        hits.Add(Tuple.Create(path, s, i))
                    Else
                        path.AddRectangle(New RectangleF(toX(Math.Min(y0, y1)), top, Math.Max(1, Math.Abs(toX(y1) - toX(y0))), h))
                        FillPoint(g, s, p, i, path)
                        DrawText(g, p.Label, s.Font, path.GetBounds())
                    End If
                    If s Is inArea(0) Then
                        Using f As New StringFormat With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center}
                            g.DrawString(p.AxisLabel, If(area.AxisX.LabelStyle.Font, Font), Brushes.Black, New RectangleF(plot.X - 98, rowY(i), 94, rowH), f)
                        End Using
                    End If
                Next
            Next
        End Sub

        ''' <summary>Columns: one category a point, side by side for several series, Y upwards.</summary>
        Private Sub DrawColumns(g As Graphics, area As ChartArea, inArea As List(Of Series), plot As Rectangle, n As Integer, min As Double, max As Double)
            Dim catW As Single = CSng(plot.Width / n)
            Dim toY = Function(v As Double) CSng(plot.Bottom - (v - min) / (max - min) * plot.Height)
            Using pen As New Pen(If(area.AxisY.MajorGrid.LineColor.IsEmpty, Color.Gainsboro, area.AxisY.MajorGrid.LineColor))
                ' Five evenly spaced gridlines and labels are drawn from min to max, while the
                ' library picks rounded intervals for the axis.
                For t As Integer = 0 To 4
                    Dim v As Double = min + (max - min) * t / 4
                    g.DrawLine(pen, plot.X, toY(v), plot.Right, toY(v))
                    DrawText(g, v.ToString(area.AxisY.LabelStyle.Format), area.AxisY.LabelStyle.Font, New RectangleF(plot.X - 58, toY(v) - 10, 56, 20))
                Next
            End Using
            Dim barW As Single = catW * 0.8F / inArea.Count
            For k As Integer = 0 To inArea.Count - 1
                Dim s As Series = inArea(k)
                For i As Integer = 0 To s.Points.Count - 1
                    Dim p As DataPoint = s.Points(i)
                    Dim slot As Integer = If(area.AxisX.IsReversed, n - 1 - i, i)
                    Dim x As Single = plot.X + catW * slot + catW * 0.1F + barW * k
                    Dim y0 As Single = toY(Math.Max(min, 0.0)), y1 As Single = toY(p.YValues(0))
                    Dim path As New GraphicsPath
                    path.AddRectangle(New RectangleF(x, Math.Min(y0, y1), barW, Math.Max(1, Math.Abs(y0 - y1))))
                    FillPoint(g, s, p, i, path)
                    Dim label As String = If(p.Label <> String.Empty, p.Label, If(s.IsValueShownAsLabel, p.YValues(0).ToString(s.LabelFormat), String.Empty))
                    DrawText(g, label, s.Font, New RectangleF(x - 20, Math.Min(y0, y1) - 18, barW + 40, 16))
                    If k = 0 Then DrawText(g, p.AxisLabel, area.AxisX.LabelStyle.Font, New RectangleF(plot.X + catW * slot, plot.Bottom + 2, catW, 28))
                Next
            Next
        End Sub

        ''' <summary>Pie and doughnut: a slice a point from the top, clockwise.</summary>
        Private Sub DrawPie(g As Graphics, area As ChartArea, s As Series, plot As Rectangle)
            Dim total As Double = s.Points.Sum(Function(p) Math.Abs(p.YValues(0)))
            If total <= 0 Then Return
            Dim angle As Single = -90
            Dim cx As Single = plot.X + plot.Width / 2.0F, cy As Single = plot.Y + plot.Height / 2.0F
            For i As Integer = 0 To s.Points.Count - 1
                Dim p As DataPoint = s.Points(i)
                Dim sweep As Single = CSng(360 * Math.Abs(p.YValues(0)) / total)
                Dim path As New GraphicsPath
                If sweep >= 360 Then path.AddEllipse(plot) Else If sweep > 0 Then path.AddPie(plot, angle, sweep)
                FillPoint(g, s, p, i, path)
                Dim mid As Double = (angle + sweep / 2) * Math.PI / 180, r As Double = plot.Width * 0.38
                Dim label As String = If(p.Label <> String.Empty, p.Label, p.AxisLabel)
                If s.IsValueShownAsLabel Then label &= " " & p.YValues(0).ToString(s.LabelFormat)
                If sweep > 0 Then DrawText(g, label, s.Font, New RectangleF(CSng(cx + r * Math.Cos(mid) - 60), CSng(cy + r * Math.Sin(mid) - 10), 120, 20))
                angle += sweep
            Next
            If s.ChartType = SeriesChartType.Doughnut Then
                Dim pct As Double = 60
                Double.TryParse(s("DoughnutRadius"), pct)
                Dim hole As Single = CSng(plot.Width * (1 - pct / 100) / 2)
                Using brush As New SolidBrush(area.BackColor)
                    g.FillEllipse(brush, cx - hole, cy - hole, hole * 2, hole * 2)
                End Using
            End If
        End Sub
#End Region
    End Class
End Namespace
