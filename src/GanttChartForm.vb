Imports System.Text
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization.Charting
Imports MyGANTT.NORREMEX.clsCLASSES
''' <summary>
''' This is the Gant Chart handling/displaying form.
''' </summary>
''' <remarks></remarks>
Partial Friend Class GanttChartForm

    Private miXTEMP As Integer = 0
    ''' <summary>
    ''' The ID of the selected task; empty when none is selected.
    ''' </summary>
    Dim msKEY As String = String.Empty
    ''' <summary>
    ''' True while freehand drawing mode is on.
    ''' </summary>
    Private mbDRAW As Boolean = False
    Private moVS_DP As DataVisualization.Charting.DataPoint

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' On load we set the form up, hook onto the project changes
    ''' and then draw the chart.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GanttChartForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = AppIcons.GanttChartIcon()
        Me.Text = AppHelpers.BuildLabel() & StringTable.GetString200()
        Me.BackColor = AppState.GridBackColor
        ' Pending window messages are handled here, before the chart is built.
        Application.DoEvents()
        ' The handler is added here and removed in FormClosed. The two must stay paired, or
        ' project changes would keep rebuilding the chart of a closed form.
        AddHandler AppState.Project.PropertyChanged, AddressOf OnProjectChanged
        AppHelpers.EnableDoubleBuffering(Me.chGANTT)
        RefreshChart()
    End Sub


    Private Sub OnProjectChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RefreshChart()
    End Sub
#Region "Public Functions - Subroutines"

    ''' <summary>
    ''' This creates the HTML for the various mail functions.
    ''' </summary>
    ''' <returns>The HTML as a string.</returns>
    ''' <remarks></remarks>
    Private Function BuildMailHtml() As String
        Dim loBUILDER As New StringBuilder
        Dim loEMAIL_IMAGE As Image
        Dim loLOGO_IMAGE As Image

        ReportWriter.AppendText(loBUILDER, StringTable.GetString201())
        loLOGO_IMAGE = AppState.Config.Logo

        ReportWriter.AppendLabeledImage(loBUILDER, AppState.Project.Name, StringTable.GetString202(), loLOGO_IMAGE)

        ' The mail image is also taken through the clipboard, replacing its contents. GetImage
        ' gives Nothing if no image is there.
        AppHelpers.CopyChartToClipboard(Me.chGANTT)
        loEMAIL_IMAGE = Clipboard.GetImage

        ReportWriter.AppendImage(loBUILDER, loEMAIL_IMAGE)
        ReportWriter.AppendFooter(loBUILDER)

        Return loBUILDER.ToString

    End Function

#End Region


#Region "Chart Tasks"

    ''' <summary>
    ''' This sets up the chart on this form.
    ''' See the plot area properties sheet in VB. Click on the blue bit in the chart.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetupChart()

        Dim loSERIES_TEMP As Series

        Me.chGANTT.AntiAliasing = AntiAliasingStyles.All
        Me.chGANTT.TextAntiAliasingQuality = TextAntiAliasingQuality.High
        Me.chGANTT.BorderlineColor = Color.Black
        Me.chGANTT.BorderlineDashStyle = ChartDashStyle.Solid
        Me.chGANTT.BorderlineWidth = 0
        ' Both series are emptied first so a refresh does not add a second set of bars.
        Me.chGANTT.Series(StringTable.GetString169()).Points.Clear()
        Me.chGANTT.Series(StringTable.GetString170()).Points.Clear()

        loSERIES_TEMP = Me.chGANTT.Series(StringTable.GetString169())
        loSERIES_TEMP.ChartType = SeriesChartType.RangeBar
        loSERIES_TEMP.Color = Color.FromArgb(0, 128, 255)
        loSERIES_TEMP.ChartArea = StringTable.GetString166()
        loSERIES_TEMP.XValueType = ChartValueType.String
        loSERIES_TEMP.YValuesPerPoint = 2
        ' Y values are OADate doubles; the Date type makes the axis show them as dates.
        loSERIES_TEMP.YValueType = ChartValueType.Date

        loSERIES_TEMP = Me.chGANTT.Series(StringTable.GetString170())
        loSERIES_TEMP.ChartType = SeriesChartType.RangeBar
        ' An alpha of 128 keeps the overlay semi-transparent over the task bars.
        loSERIES_TEMP.Color = Color.FromArgb(128, 80, 80, 80)
        loSERIES_TEMP.ChartArea = StringTable.GetString166()
        loSERIES_TEMP.XValueType = ChartValueType.String
        loSERIES_TEMP.YValuesPerPoint = 2
        loSERIES_TEMP.YValueType = ChartValueType.Date

        Me.chGANTT.ChartAreas(StringTable.GetString166()).AxisY.LabelStyle.Format = StringTable.GetString203()
        Me.chGANTT.ChartAreas(StringTable.GetString166()).AxisX.IsMarginVisible = True
        Me.chGANTT.ChartAreas(StringTable.GetString166()).AxisY.IsMarginVisible = False
        Me.chGANTT.Series(StringTable.GetString169()).Item(StringTable.GetString204()) = StringTable.GetString205()
        Me.chGANTT.Series(StringTable.GetString170()).Item(StringTable.GetString204()) = StringTable.GetString205()

        Me.chGANTT.ChartAreas(StringTable.GetString166()).AxisX.Interval = 1.0
        ' This flips the task axis, so the order in which tasks are added decides their vertical
        ' placement.
        Me.chGANTT.ChartAreas(StringTable.GetString166()).AxisX.IsReversed = True
        Me.chGANTT.ChartAreas(StringTable.GetString166()).AxisY.IntervalType = DateTimeIntervalType.Days
        Me.chGANTT.ChartAreas(StringTable.GetString166()).AxisY.MajorGrid.LineColor = Color.Gray
        Me.chGANTT.ChartAreas(StringTable.GetString166()).AxisY.MinorGrid.Interval = 1.0
        Me.chGANTT.ChartAreas(StringTable.GetString166()).AxisY.MinorGrid.IntervalType = DateTimeIntervalType.Days
        Me.chGANTT.ChartAreas(StringTable.GetString166()).AxisY.MinorGrid.LineColor = Color.Gainsboro
        Me.chGANTT.ChartAreas(StringTable.GetString166()).AxisY.MinorGrid.Enabled = True
        Me.chGANTT.ChartAreas(StringTable.GetString166()).AxisX.MajorGrid.LineColor = Color.Gray
        Me.chGANTT.BorderlineColor = Color.Black
        Me.chGANTT.BorderlineDashStyle = ChartDashStyle.Solid
        Me.chGANTT.BorderlineWidth = 0

    End Sub

    ''' <summary>
    ''' So this actually does the tasks.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PlotTasks()

        Dim loTASK_COLOUR As Color
        Dim liORDER As Integer = 0
        Dim ldSTART_VALUE As Double = 0.0
        Dim ldEND_VALUE As Double = 0.0
        Dim ldNO_OF_DAYS As Double = 0.0
        Dim loDP As DataVisualization.Charting.DataPoint
        Dim loDP2 As DataVisualization.Charting.DataPoint

        If AppState.Project.Tasks.Count > 0 Then
            For Each loTASK As clsTask In AppState.Project.Tasks
                loDP = New DataVisualization.Charting.DataPoint
                loDP2 = New DataVisualization.Charting.DataPoint
                liORDER = loTASK.Order
                ' Dates are stored as strings; DateTime.Parse throws if one cannot be read. OADate
                ' values count days, so 1.0 on the Y axis is one day.
                ldSTART_VALUE = AppHelpers.GetDayStart(DateTime.Parse(loTASK.StartDate)).ToOADate
                If loTASK.IsMilestone Then
                    ' A milestone has zero length, so its bar is invisible and the diamond marker
                    ' shows instead.
                    ldEND_VALUE = ldSTART_VALUE
                    loTASK_COLOUR = Color.Transparent
                    ldNO_OF_DAYS = 0.0
                    loDP.Label = String.Empty
                    loDP.MarkerStyle = MarkerStyle.Diamond
                    loDP.MarkerSize = 50
                    loDP.MarkerColor = Color.Black
                Else
                    ldEND_VALUE = AppHelpers.GetDayEnd(DateTime.Parse(loTASK.EndDate)).ToOADate
                    loTASK_COLOUR = loTASK.TaskColor
                    ldNO_OF_DAYS = AppHelpers.GetProgressLevel(loTASK)
                    loDP.Label = loTASK.Progress.ToString & StringTable.GetString206()
                End If
                loDP.SetValueXY(liORDER, ldSTART_VALUE, ldEND_VALUE)
                ' The grey overlay runs from the start across a quarter of the bar per progress
                ' level, so a level of 4 covers the whole bar. For example, start 100.0, end 108.0
                ' and level 2 give an overlay ending at 100 + 8 / 4 * 2 = 104.0. Milestones use
                ' level 0, so their overlay has no length.
                loDP2.SetValueXY(liORDER, ldSTART_VALUE, ldSTART_VALUE + (ldEND_VALUE - ldSTART_VALUE) / 4.0 * ldNO_OF_DAYS)
                loDP.Color = loTASK_COLOUR
                loDP.BorderColor = loTASK_COLOUR
                loDP2.Color = Color.FromArgb(128, Color.DarkGray)
                loDP2.BorderColor = Color.FromArgb(90, Color.DarkGray)
                ' Subjects longer than 10 characters are cut to their first 10, with a suffix
                ' added, to keep the task axis narrow.
                If loTASK.Subject.Length > 10 Then
                    loDP.AxisLabel = loTASK.Subject.Substring(0, 10) & StringTable.GetString207()
                Else
                    loDP.AxisLabel = loTASK.Subject
                End If
                ' Both points carry the task ID. The mouse handlers read it back into msKEY, and
                ' the tooltip handler uses it to look up the task text.
                loDP.Tag = loTASK.ID
                loDP2.Tag = loTASK.ID
                loDP.ToolTip = loTASK.ToString
                loDP2.ToolTip = loTASK.ToString
                Me.chGANTT.Series(StringTable.GetString169()).Points.Add(loDP)
                Me.chGANTT.Series(StringTable.GetString170()).Points.Add(loDP2)
            Next
            ' The strip line marks today; a StripWidth of 1.0 makes it one day wide. This replaces
            ' the offset set in the designer.
            Me.chGANTT.ChartAreas(StringTable.GetString166()).AxisY.StripLines(0).IntervalOffset = Date.Today.ToOADate
            Me.chGANTT.ChartAreas(StringTable.GetString166()).AxisY.StripLines(0).BackColor = Color.FromArgb(128, Color.DodgerBlue)
            Me.chGANTT.ChartAreas(StringTable.GetString166()).AxisY.StripLines(0).StripWidth = 1.0
            ' The axis limits and today marker are set only when there are tasks. With none, the
            ' axis keeps its previous limits.
            Me.chGANTT.ChartAreas(StringTable.GetString166()).AxisY.Minimum = AppHelpers.GetEarliestStartDate()
            Me.chGANTT.ChartAreas(StringTable.GetString166()).AxisY.Maximum = AppHelpers.GetLatestEndDate()
        End If

        Me.chGANTT.Update()
        Me.chGANTT.Invalidate(True)

    End Sub

    ''' <summary>
    ''' Sets the chart up again, redraws the tasks and resets the drawing state.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RefreshChart()
        SetupChart()
        PlotTasks()
        ' Erase is reset and then recomputed from the annotations. Refreshing does not clear
        ' drawings, so erase stays enabled while any remain.
        Me.btERASE.Enabled = False
        ' Any refresh, including one from a project change, turns drawing mode off.
        Me.mbDRAW = False
        UpdateEraseButton()
    End Sub

#End Region

#Region "Event Handlers"

    ''' <summary>
    ''' This handles the MouseClick Event on the chart and selects the task under the mouse.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chGANTT_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chGANTT.MouseClick
        Dim loHTR As DataVisualization.Charting.HitTestResult
        Dim loDP As DataVisualization.Charting.DataPoint
        ' Every point is reset first so only the clicked task stays highlighted.
        For Each loDP In Me.chGANTT.Series(0).Points
            loDP.BackSecondaryColor = Color.Black
            loDP.BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.None
            loDP.BorderWidth = 1
        Next
        loHTR = Me.chGANTT.HitTest(e.X, e.Y)
        If loHTR.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint Then
            Me.Cursor = Cursors.Hand
            ' Both series get exactly one point per task, in the same order. A PointIndex from a
            ' hit on either bar therefore names the same task in Series(0).
            loDP = Me.chGANTT.Series(0).Points.Item(loHTR.PointIndex)
            loDP.BackSecondaryColor = Color.White
            loDP.BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.Percent25
            loDP.BorderWidth = 2
            ' msKEY is the selection used by the move and size buttons. Empty means nothing is
            ' selected, and those buttons then do nothing.
            msKEY = loDP.Tag.ToString
        Else
            Me.Cursor = Cursors.Default
            msKEY = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' This handles the MouseDoubleClick Event on the chart.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chGANTT_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chGANTT.MouseDoubleClick
        Dim loHTR As DataVisualization.Charting.HitTestResult
        Dim loDP As DataVisualization.Charting.DataPoint
        loHTR = Me.chGANTT.HitTest(e.X, e.Y)
        For Each loDP In Me.chGANTT.Series(0).Points
            loDP.BackSecondaryColor = Color.Black
            loDP.BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.None
            loDP.BorderWidth = 1
        Next
        If (loHTR.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint Or loHTR.ChartElementType = DataVisualization.Charting.ChartElementType.LegendItem) AndAlso loHTR.PointIndex >= 0 Then
            Me.Cursor = Cursors.Hand
            loDP = Me.chGANTT.Series(0).Points.Item(loHTR.PointIndex)
            loDP.BackSecondaryColor = Color.White
            loDP.BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.Percent25
            loDP.BorderWidth = 2
            msKEY = loDP.Tag.ToString
            AppHelpers.OpenOrActivateForm(StringTable.GetString62(), True, True, loDP.Tag.ToString)
        Else
            Me.Cursor = Cursors.Default
            msKEY = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' This handles the MouseMove event on the chart
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chGANTT_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chGANTT.MouseMove
        Dim loHTR As DataVisualization.Charting.HitTestResult
        Dim loDP As DataVisualization.Charting.DataPoint
        loHTR = Me.chGANTT.HitTest(e.X, e.Y)
        For Each loDP In Me.chGANTT.Series(0).Points
            loDP.BackSecondaryColor = Color.Black
            loDP.BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.None
            loDP.BorderWidth = 1
            ' Each move resets the hover border on all points, so only the point under the mouse
            ' keeps a red border.
            loDP.BorderColor = Color.Transparent
        Next
        If (loHTR.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint Or loHTR.ChartElementType = DataVisualization.Charting.ChartElementType.LegendItem) AndAlso loHTR.PointIndex >= 0 Then
            Me.Cursor = Cursors.Hand
            loDP = Me.chGANTT.Series(0).Points.Item(loHTR.PointIndex)
            loDP.BackSecondaryColor = Color.White
            loDP.BackHatchStyle = DataVisualization.Charting.ChartHatchStyle.Percent25
            loDP.BorderWidth = 1
            loDP.BorderColor = Color.Red
        Else
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' This handles the GetTooltipText event.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chGANTT_GetToolTipText(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ToolTipEventArgs) Handles chGANTT.GetToolTipText

        Dim loHTR As DataVisualization.Charting.HitTestResult = Nothing
        Dim loDP As DataVisualization.Charting.DataPoint

        Select Case e.HitTestResult.ChartElementType

            Case DataVisualization.Charting.ChartElementType.StripLines

            Case DataVisualization.Charting.ChartElementType.PlottingArea

            Case DataVisualization.Charting.ChartElementType.DataPoint

                ' PointIndex is negative when the element is not tied to a point, so the lookup is
                ' skipped.
                If e.HitTestResult.PointIndex >= 0 Then
                    loHTR = Me.chGANTT.HitTest(e.X, e.Y)
                    loDP = Me.chGANTT.Series(0).Points.Item(loHTR.PointIndex)
                    e.Text = AppHelpers.GetTaskDetailText(loDP.Tag.ToString)

                End If

        End Select

    End Sub

    ''' <summary>
    ''' Closes the form.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btCLOSE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCLOSE.Click
        Close()
    End Sub

    ''' <summary>
    ''' Moves the selected task down.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btDOWN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDOWN.Click
        If msKEY <> String.Empty Then
            AppHelpers.MoveTask(AppState.Project.Tasks, msKEY, StringTable.GetString108())
            ' The tasks are re-sorted before RefreshChart so the points are added in the new
            ' order. The move buttons rely on this so that point indexes keep matching the task
            ' order.
            AppState.Project.Tasks.Sort()
            RefreshChart()
            AppState.Project.Update(StringTable.GetString208())
        End If
    End Sub

    ''' <summary>
    ''' Moves the selected task up.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btUP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btUP.Click
        If msKEY <> String.Empty Then
            AppHelpers.MoveTask(AppState.Project.Tasks, msKEY, StringTable.GetString107())
            AppState.Project.Tasks.Sort()
            RefreshChart()
            AppState.Project.Update(StringTable.GetString208())
        End If
    End Sub

    ''' <summary>
    ''' Removes all the drawings from the chart.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btERASE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btERASE.Click
        Me.mbDRAW = False
        Me.chGANTT.Annotations.Clear()
        UpdateEraseButton()
    End Sub

    ''' <summary>
    ''' Switches the free drawing on or off.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btDRAW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDRAW.Click
        If Me.mbDRAW Then
            Me.mbDRAW = False
            ' While mbDRAW is True, StartFreeDraw has always added an annotation, so the last one
            ' is the stroke in progress. The flag is cleared first so that if ending placement
            ' raises AnnotationPlaced, no new stroke is started.
            Me.chGANTT.Annotations(Me.chGANTT.Annotations.Count - 1).EndPlacement()
        Else
            Me.mbDRAW = True
            StartFreeDraw()
        End If
    End Sub

    ''' <summary>
    ''' This sets the form up to print the Gantt chart showing the chart area as an image.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btPRINT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPRINT.Click

        Dim loMARGINS As New Drawing.Printing.Margins(30, 30, 30, 30)

        Me.PrnPrevDiag.Document = Me.PrnDoc
        ' Drawing uses e.MarginBounds explicitly, so the page origin stays at the paper corner.
        Me.PrnDoc.OriginAtMargins = False
        ' PrintPage reads its MarginBounds from the document's own DefaultPageSettings. So the
        ' margins and landscape setting are set there as well as on the printer settings.
        Me.PrnDoc.PrinterSettings.DefaultPageSettings.Margins = loMARGINS
        Me.PrnDoc.PrinterSettings.DefaultPageSettings.Landscape = True
        Me.PrnDoc.PrinterSettings.DefaultPageSettings.Color = True
        Me.PrnDoc.DefaultPageSettings.Landscape = True
        Me.PrnDoc.DefaultPageSettings.Margins = loMARGINS
        Me.PrnDoc.DefaultPageSettings.Color = True
        Me.PrnDoc.DocumentName = StringTable.GetString82()
        If Me.PrnPrevDiag.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.PrnDoc.Print()
        End If
    End Sub

    ''' <summary>
    ''' Handles the closing of the form and removes the handler to free up memory. 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GanttChartForm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The handler is removed before disposal so later project changes no longer reach this
        ' form.
        RemoveHandler AppState.Project.PropertyChanged, AddressOf OnProjectChanged
        Me.Dispose(True)
    End Sub

#Region "The Plot Functions"

    ''' <summary>
    ''' Creates a polyline object for free hand drawing on the chart.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub StartFreeDraw()
        Dim loPLGIN_ANNO As New DataVisualization.Charting.PolylineAnnotation
        loPLGIN_ANNO.LineColor = Color.Red
        loPLGIN_ANNO.LineWidth = 2
        loPLGIN_ANNO.ShadowOffset = 2
        loPLGIN_ANNO.AllowPathEditing = True
        loPLGIN_ANNO.AllowSelecting = True
        loPLGIN_ANNO.AllowMoving = True
        loPLGIN_ANNO.IsFreeDrawPlacement = True
        Me.chGANTT.Annotations.Add(loPLGIN_ANNO)
        loPLGIN_ANNO.BeginPlacement()
    End Sub

    ''' <summary>
    ''' Counts the number of polyline objects on the chart,
    ''' if there are some then the erase can use them if not then
    ''' the eraser can't.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdateEraseButton()
        ' Only polylines from StartFreeDraw are added as annotations, so any annotation counts as
        ' a drawing to erase.
        If Me.chGANTT.Annotations.Count > 0 Then
            Me.btERASE.Enabled = True
        Else
            Me.btERASE.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Records the data point under the mouse when a button is pressed on the chart.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chGANTT_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chGANTT.MouseDown
        Dim loHTR As DataVisualization.Charting.HitTestResult
        loHTR = Me.chGANTT.HitTest(e.X, e.Y)
        ' Cleared on every press so a press off the bars does not keep the previous point.
        moVS_DP = Nothing
        'If the click was over a data point then moVS_DP is that point.
        If loHTR.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint Then
            moVS_DP = loHTR.Object
        End If
    End Sub

    ''' <summary>
    ''' Used by the draw function works in conjunction with the StartFreeDraw and UpdateEraseButton functions.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chGANTT_AnnotationPlaced(ByVal sender As Object, ByVal e As System.EventArgs) Handles chGANTT.AnnotationPlaced
        ' While drawing mode is on, each finished stroke starts a new one, so the planner can keep
        ' sketching without pressing the draw button again.
        If Me.mbDRAW Then
            StartFreeDraw()
        End If
        UpdateEraseButton()
    End Sub

#End Region

    ''' <summary>
    ''' Saves the chart as an image.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btSAVE_IMAGE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSAVE_IMAGE.Click
        AppHelpers.ExportChartImage(Me.chGANTT)
    End Sub

    ''' <summary>
    ''' Copies the chart to the clipboard.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btCOPY_TO_CLIPBOARD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCOPY_TO_CLIPBOARD.Click
        AppHelpers.CopyChartToClipboard(Me.chGANTT)
    End Sub

    ''' <summary>
    ''' Moves the selected task to the left.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btLEFT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btLEFT.Click
        If msKEY <> String.Empty Then
            ' Unlike up and down, there is no re-sort here before the chart is rebuilt.
            AppHelpers.MoveTask(AppState.Project.Tasks, msKEY, StringTable.GetString109())
            RefreshChart()
            AppState.Project.Update(StringTable.GetString209())
        End If
    End Sub

    ''' <summary>
    ''' Moves the selected task to the right.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btRIGHT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRIGHT.Click
        If msKEY <> String.Empty Then
            AppHelpers.MoveTask(AppState.Project.Tasks, msKEY, StringTable.GetString110())
            RefreshChart()
            AppState.Project.Update(StringTable.GetString209())
        End If
    End Sub

    ''' <summary>
    ''' Shortens the selected task by a day, milestones excluded.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btSIZE_DEC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSIZE_DEC.Click
        ' Milestones are skipped because their length is fixed at zero on the chart.
        If msKEY <> String.Empty AndAlso Not AppHelpers.IsMilestoneTask(AppState.Project.Tasks, msKEY) Then
            AppHelpers.ShiftTaskDateById(AppState.Project.Tasks, msKEY, StringTable.GetString106(), -1)
            RefreshChart()
            AppState.Project.Update(StringTable.GetString210())
        End If
    End Sub

    ''' <summary>
    ''' Lengthens the selected task by a day, milestones excluded.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btSIZE_INC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSIZE_INC.Click
        If msKEY <> String.Empty AndAlso Not AppHelpers.IsMilestoneTask(AppState.Project.Tasks, msKEY) Then
            AppHelpers.ShiftTaskDateById(AppState.Project.Tasks, msKEY, StringTable.GetString106(), 1)
            RefreshChart()
            AppState.Project.Update(StringTable.GetString210())
        End If
    End Sub

    ''' <summary>
    ''' Prints the chart image scaled into the page margins.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub PrnDoc_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrnDoc.PrintPage
        Dim loIMAGE As Image = Nothing
        ' The chart reaches the page through the clipboard, replacing whatever the planner had
        ' copied. If no image arrives, the page prints blank.
        AppHelpers.CopyChartToClipboard(Me.chGANTT)
        If Clipboard.ContainsImage() Then
            loIMAGE = Clipboard.GetImage()
            e.Graphics.DrawRectangle(Pens.LightGray, e.MarginBounds)
            Dim loTEXT_SIZE As SizeF
            Dim loRECT As Rectangle = e.MarginBounds
            ' The image is fitted inside the margin box, keeping its shape and its top-left
            ' corner. For example, a 1126 x 541 image on a 1040 x 790 box is wider in shape (2.08
            ' against 1.32), so the height becomes 541 / 1126 * 1040, about 500, and the full
            ' width is used.
            If loIMAGE.Width / loIMAGE.Height > loRECT.Width / loRECT.Height Then
                loRECT.Height = CInt(loIMAGE.Height / loIMAGE.Width * loRECT.Width)
            Else
                loRECT.Width = CInt(loIMAGE.Width / loIMAGE.Height * loRECT.Height)
            End If
            e.Graphics.DrawImage(loIMAGE, loRECT)
            loIMAGE.Dispose()
            Dim loFONT As New Font(StringTable.GetString152(), 10.0F, FontStyle.Regular)
            loTEXT_SIZE = e.Graphics.MeasureString(StringTable.GetString211(), loFONT)
            ' The footer text sits at the bottom-left corner of the margin box.
            e.Graphics.DrawString(StringTable.GetString211(), loFONT, Brushes.Black, e.MarginBounds.X, e.MarginBounds.Bottom - loTEXT_SIZE.Height)
            loFONT.Dispose()
            e.HasMorePages = False
        End If
    End Sub

#End Region

End Class
