Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>The chart windows (J6, J26, J27, J29) and the rules they rest on.</summary>
Public Class ChartTests
    ''' <summary>
    ''' Builds a task for resource "Team" whose end is days − 1 after its start, so both end days
    ''' count: a start on day 0 with days = 3 ends on day 2. Dates are kept as short-date text in
    ''' the current culture, and the tests read them back with CDate.
    ''' </summary>
    Private Shared Function Task(subject As String, order As Integer, start As Date, days As Integer, Optional progress As Byte = 0, Optional milestone As Boolean = False) As clsTask
        Return New clsTask With {.Subject = subject, .Order = order, .Progress = progress, .IsMilestone = milestone, .Resource = "Team", .DurationDays = days,
                                 .StartDate = start.ToShortDateString(), .EndDate = start.AddDays(days - 1).ToShortDateString()}
    End Function

    ''' <summary>
    ''' Searches depth first. It returns the control itself if it is a Chart, otherwise the first
    ''' chart found under its child controls in their order, or Nothing when there is none.
    ''' </summary>
    Private Shared Function ChartOf(c As Control) As Chart
        Return If(TryCast(c, Chart), c.Controls.Cast(Of Control)().Select(Function(k) ChartOf(k)).FirstOrDefault(Function(k) k IsNot Nothing))
    End Function

    ''' <summary>A pixel where the chart's HitTest finds the point, as a person would aim at it.</summary>
    Private Shared Function PixelOf(chart As Chart, index As Integer) As Point
        ' Scans row by row from the top left in steps of 8 pixels across and 4 down, and returns
        ' the first pixel that hits the point. A point drawn narrower or shorter than these steps
        ' can be missed and raise the error below.
        For y As Integer = 0 To chart.Height Step 4
            For x As Integer = 0 To chart.Width Step 8
                Dim hit As HitTestResult = chart.HitTest(x, y)
                If hit.ChartElementType = ChartElementType.DataPoint AndAlso hit.PointIndex = index Then Return New Point(x, y)
            Next
        Next
        Throw New InvalidOperationException("point not drawn")
    End Function

    Private Shared Function Mouse(p As Point, Optional clicks As Integer = 1) As MouseEventArgs
        ' A left-button event with no wheel movement; clicks is 2 only for the double-click check.
        Return New MouseEventArgs(MouseButtons.Left, clicks, p.X, p.Y, 0)
    End Function

    <Fact>
    Public Sub J26_GanttBarsSelectMoveResizeAndOpenTasks()
        Dim main As MainForm = TestSupport.OpenMainForm()
        Dim start As Date = Date.Today
        ' The orders 0, 1 and 2 fix the point indexes. Plan spans days 0 to 2 at half progress,
        ' Gate is a one-day milestone on day 4, and Build spans days 1 to 2.
        AppState.Project.Tasks.AddRange({Task("Plan", 0, start, 3, 50), Task("Gate", 1, start.AddDays(4), 1, milestone:=True), Task("Build", 2, start.AddDays(1), 2)})
        main.tsbGANTT.PerformClick()
        Dim gantt As GanttChartForm = TestSupport.OpenForm(Of GanttChartForm)()
        Dim chart As Chart = ChartOf(gantt)
        Dim bars As Series = chart.Series(0)
        Assert.Equal(3, bars.Points.Count)
        ' Plan's bar runs from the start of day 0 to the end of day 2, both given as OLE
        ' Automation dates.
        Assert.Equal({AppHelpers.GetDayStart(start).ToOADate(), AppHelpers.GetDayEnd(start.AddDays(2)).ToOADate()}, bars.Points(0).YValues)
        Assert.Equal(MarkerStyle.Diamond, bars.Points(1).MarkerStyle)
        Dim overlay As DataPoint = chart.Series(1).Points(0)
        ' The second series draws progress: at 50 percent its end lies at the bar's midpoint,
        ' compared to six decimals.
        Assert.Equal(bars.Points(0).YValues(0) + (bars.Points(0).YValues(1) - bars.Points(0).YValues(0)) / 2, overlay.YValues(1), 6)
        ' The first strip line on the Y axis is placed at today.
        Assert.Equal(Date.Today.ToOADate(), chart.ChartAreas(0).AxisY.StripLines(0).IntervalOffset)

        ' Click selects Build; Right moves both dates, + the end, Up the order.
        TestSupport.Raise(chart, "OnMouseClick", Mouse(PixelOf(chart, 2)))
        ' Clicking selects Build, shown by the hatch on point 2.
        Assert.Equal(ChartHatchStyle.Percent25, chart.Series(0).Points(2).BackHatchStyle)
        ' Right moves Build from days 1–2 to days 2–3. The size button then moves only the end, to
        ' day 4, and Up lowers its order from 2 to 1.
        gantt.btRIGHT.PerformClick()
        Dim build As clsTask = AppState.Project.Tasks.Single(Function(t) t.Subject = "Build")
        Assert.Equal({start.AddDays(2), start.AddDays(3)}, {CDate(build.StartDate), CDate(build.EndDate)})
        gantt.btSIZE_INC.PerformClick()
        Assert.Equal(start.AddDays(4), CDate(build.EndDate))
        gantt.btUP.PerformClick()
        Assert.Equal(1, build.Order)

        ' The milestone keeps its end date.
        TestSupport.Raise(chart, "OnMouseClick", Mouse(PixelOf(chart, 2)))
        Dim gate As clsTask = AppState.Project.Tasks.Single(Function(t) t.Subject = "Gate")
        gantt.btSIZE_INC.PerformClick()
        Assert.Equal(start.AddDays(4), CDate(gate.EndDate))

        ' A double click on Plan's bar opens its edit form. CloseForms then shuts the windows so
        ' the next test starts fresh.
        TestSupport.Raise(chart, "OnMouseDoubleClick", Mouse(PixelOf(chart, 0), 2))
        Assert.Equal("Plan", TestSupport.OpenForm(Of TaskEditForm)().SubjectTextBox.Text)
        TestSupport.CloseForms()
    End Sub

    <Fact>
    Public Sub J26_J27_DrawEraseAndSaveImage()
        Dim main As MainForm = TestSupport.OpenMainForm()
        AppHelpers.SeedDefaultData()
        main.tsbCHART_RESOURCES.PerformClick()
        Dim form As ResourceChartForm = TestSupport.OpenForm(Of ResourceChartForm)()
        Dim chart As Chart = ChartOf(form)
        ' Drawing is switched on, and one drag from (10,10) to (50,40) ends the placement. After
        ' it the chart holds two annotations and Erase is enabled.
        form.DrawButton.PerformClick()
        TestSupport.Raise(chart, "OnMouseDown", Mouse(New Point(10, 10)))
        TestSupport.Raise(chart, "OnMouseMove", Mouse(New Point(50, 40)))
        TestSupport.Raise(chart, "OnMouseUp", Mouse(New Point(50, 40)))
        Assert.Equal(2, chart.Annotations.Count)
        Assert.True(form.EraseButton.Enabled)
        ' Drawing is switched off again before erasing. Erasing empties the annotations and
        ' disables Erase once more.
        form.DrawButton.PerformClick()
        form.EraseButton.PerformClick()
        Assert.Empty(chart.Annotations)
        Assert.False(form.EraseButton.Enabled)

        form.CopyButton.PerformClick()
        Dim file As String = TestSupport.TempFile(".png")
        ' AnswerNext queues the reply for the next file dialog, so the save goes to the temp file
        ' without a prompt. The saved file must be PNG, matching its extension, and exactly the
        ' chart's size.
        TestSupport.AnswerNext(DialogResult.OK, file)
        form.SaveImageButton.PerformClick()
        Using img As Image = Image.FromFile(file)
            Assert.Equal(Imaging.ImageFormat.Png.Guid, img.RawFormat.Guid)
            Assert.Equal(chart.Size, img.Size)
        End Using
        TestSupport.CloseForms()
    End Sub

    <Fact>
    Public Sub J27_ResourceChartShowsDaysCostsAndCountsPerResource()
        Dim main As MainForm = TestSupport.OpenMainForm()
        ' Only A and B belong to Team, at a unit cost of 10. C has no resource and no dates.
        AppState.Project.Resources.Add(New clsResource With {.Name = "Team", .UnitCost = 10D, .ResourceColor = Color.Blue})
        AppState.Project.Tasks.AddRange({Task("A", 0, Date.Today, 3), Task("B", 1, Date.Today, 2)})
        AppState.Project.Tasks.Add(New clsTask With {.Subject = "C"})
        main.tsbCHART_RESOURCES.PerformClick()
        Dim chart As Chart = ChartOf(TestSupport.OpenForm(Of ResourceChartForm)())
        Assert.Equal(3, chart.Series.Count)
        Dim days As Series = chart.Series(App.StringTable.GetString215()), costs As Series = chart.Series(App.StringTable.GetString216()), count As Series = chart.Series(App.StringTable.GetString217())
        ' Team comes first and the placeholder label second. Team's 5 days are A's 3 plus B's 2,
        ' and C counts as one day. That gives Team a cost of 5 × 10 = 50 and task counts of 2 and
        ' 1.
        Assert.Equal({"Team", App.StringTable.GetString75()}, days.Points.Select(Function(p) p.AxisLabel))
        Assert.Equal({5.0, 1.0}, days.Points.Select(Function(p) p.YValues(0)))
        Assert.Equal(50.0, costs.Points(0).YValues(0))
        Assert.Equal({2.0, 1.0}, count.Points.Select(Function(p) p.YValues(0)))
        ' Colours are compared by ARGB because Color equality also checks whether a colour is
        ' named. A resource's colour is used for its points, and the placeholder's points are
        ' black.
        Assert.Equal(Color.Blue.ToArgb(), days.Points(0).Color.ToArgb())
        Assert.Equal(Color.Black.ToArgb(), days.Points(1).Color.ToArgb())
        TestSupport.CloseForms()
    End Sub

    <Fact>
    Public Sub J29_DashboardShowsDatesCostsAndStatusCounts()
        Dim main As MainForm = TestSupport.OpenMainForm()
        Dim start As New Date(2024, 3, 4)
        AppState.Project.Resources.Add(New clsResource With {.Name = "Team", .UnitCost = 100D})
        AppState.Project.Tasks.AddRange({Task("A", 0, start, 2, 0), Task("B", 1, start.AddDays(2), 2, 50), Task("C", 2, start, 1, 75), Task("D", 3, start, 1, 100), Task("E", 4, start, 1, 60)})
        main.tsbDASHBOARD.PerformClick()
        Dim dash As DashboardForm = TestSupport.OpenForm(Of DashboardForm)()
        Dim status As Series = ChartOf(dash).Series(0)
        Assert.Equal({1.0, 2.0, 1.0}, status.Points.Select(Function(p) p.YValues(0)))
        Assert.Equal(CStr(AppHelpers.GetProjectStart(AppState.Project.Tasks)), dash.StartDateLabel.Text)
        Assert.Equal("3", dash.DaysLabel.Text)
        ' The task days add up to 2 + 2 + 1 + 1 + 1 = 7, so the total cost is 7 × 100 = 700. The
        ' daily cost is that total divided by the 3 days shown, and both use N2 in the current
        ' culture.
        Assert.Equal(700.0.ToString("N2"), dash.TotalCostsLabel.Text)
        Assert.Equal((700.0 / 3).ToString("N2"), dash.DailyCostLabel.Text)
        TestSupport.CloseForms()
    End Sub

    <Fact>
    Public Sub J30_ReportViewerSavesTheHtmlOnlyToAChosenFile()
        TestSupport.OpenMainForm()
        ' OpenOrActivateForm opens the report viewer, which the test then picks up among the open
        ' forms.
        AppHelpers.OpenOrActivateForm(App.StringTable.GetString66(), True, True, App.StringTable.GetString81())
        Dim viewer As ReportViewerForm = TestSupport.OpenForm(Of ReportViewerForm)()
        Dim file As String = TestSupport.TempFile(".html")
        TestSupport.AnswerNext(DialogResult.OK, file)
        viewer.HtmlButton.PerformClick()
        Assert.True(IO.File.Exists(file))
        ' A cancelled dialog writes nothing, not even to the file chosen before.
        IO.File.Delete(file)
        ' The file was deleted first, so its absence after a cancelled save shows that nothing was
        ' written.
        TestSupport.AnswerNext(DialogResult.Cancel)
        viewer.HtmlButton.PerformClick()
        Assert.False(IO.File.Exists(file))
        TestSupport.CloseForms()
    End Sub

    <Fact>
    Public Sub J6_SampleTileAddsSampleDataAndOpensTheViews()
        TestSupport.OpenMainForm()
        Dim home As New StartupForm
        home.Show()
        ' Raise with no event arguments clicks the sample tile. The tile seeds 2 resources and 9
        ' tasks and opens the five views checked below.
        TestSupport.Raise(home.SamplePanel)
        Assert.Equal(2, AppState.Project.Resources.Count)
        Assert.Equal(9, AppState.Project.Tasks.Count)
        ' Tasks without a resource fall under the placeholder resource, listed last.
        Assert.Equal({4, 2, 3}, AppHelpers.GetResourcesWithTotals().Select(Function(r) r.TotalTasks))
        Assert.NotNull(TestSupport.OpenForm(Of ResourceChartForm)())
        Assert.NotNull(TestSupport.OpenForm(Of BoardForm)())
        Assert.NotNull(TestSupport.OpenForm(Of DashboardForm)())
        Assert.NotNull(TestSupport.OpenForm(Of GanttChartForm)())
        Assert.NotNull(TestSupport.OpenForm(Of TaskListForm)())
        TestSupport.CloseForms()
    End Sub

    <Fact>
    Public Sub ChartDatesSpanWholeDaysAndProgressMapsToQuarters()
        ' Start resets the shared state. The tasks are cleared both before and after because
        ' AppState is shared between tests.
        TestSupport.Start()
        AppState.Project.Tasks.Clear()
        ' A covers days 5–6, B days 1–2 and C days 3–9 of one month. So the earliest start is B's
        ' midnight and the latest end is the last second of C's day 9.
        AppState.Project.Tasks.AddRange({Task("A", 0, New Date(2024, 3, 5), 2), Task("B", 1, New Date(2024, 3, 1), 2), Task("C", 2, New Date(2024, 3, 3), 7)})
        Assert.Equal(New Date(2024, 3, 1).ToOADate(), AppHelpers.GetEarliestStartDate())
        Assert.Equal(New Date(2024, 3, 9, 23, 59, 59).ToOADate(), AppHelpers.GetLatestEndDate(), 6)
        ' GetDayStart moves any time of day to one second past that day's midnight.
        Assert.Equal(New Date(2024, 3, 1, 0, 0, 1), AppHelpers.GetDayStart(New Date(2024, 3, 1, 15, 0, 0)))
        ' Progress maps to a level only at multiples of 25: 0, 25, 50, 75 and 100 give 0 to 4,
        ' while 60 falls back to 0.
        Assert.Equal({0.0, 1.0, 2.0, 3.0, 4.0, 0.0}, New Byte() {0, 25, 50, 75, 100, 60}.Select(Function(p) AppHelpers.GetProgressLevel(New clsTask With {.Progress = p})))
        AppState.Project.Tasks.Clear()
    End Sub

    <Fact>
    Public Sub ShiftTaskDateNeverCrossesTheOtherDate()
        ' A milestone starts and ends on one day, so any shift that would carry one date past the
        ' other leaves that date as it was.
        Dim t As New clsTask With {.StartDate = "2024-03-04", .EndDate = "2024-03-04", .IsMilestone = True}
        Dim tasks As New List(Of clsTask) From {t}
        ' With the key from GetString106, a shift of −1 leaves the end unchanged; a later shift of
        ' +2 moves it two days on. With the key from GetString104, a shift of +1 leaves the start
        ' unchanged.
        AppHelpers.ShiftTaskDateById(tasks, t.ID, App.StringTable.GetString106(), -1)
        Assert.Equal(New Date(2024, 3, 4), CDate(t.EndDate))
        AppHelpers.ShiftTaskDateById(tasks, t.ID, App.StringTable.GetString104(), 1)
        Assert.Equal(New Date(2024, 3, 4), CDate(t.StartDate))
        AppHelpers.ShiftTaskDateById(tasks, t.ID, App.StringTable.GetString106(), 2)
        Assert.Equal(New Date(2024, 3, 6), CDate(t.EndDate))
        ' The task is found by its ID, and an ID not in the list gives False.
        Assert.True(AppHelpers.IsMilestoneTask(tasks, t.ID))
        Assert.False(AppHelpers.IsMilestoneTask(tasks, "none"))
    End Sub

    <Fact>
    Public Sub ReportGridTakesColumnWidthsAsPercentAndEmbedsImages()
        TestSupport.Start()
        ' The visible widths 100 and 300 total 400, so the columns come out as 25% and 75%. The
        ' body cells carry the same percentages, and the hidden column appears nowhere in the
        ' page.
        Using grid As New DataGridView With {.Width = 400}
            grid.Columns.Add("a", "Name")
            grid.Columns(0).Width = 100
            grid.Columns.Add("hidden", "Hidden")
            grid.Columns(1).Visible = False
            grid.Columns.Add(New DataGridViewImageColumn With {.Name = "img", .HeaderText = "Pic", .Width = 300})
            grid.Rows.Add("Row one", "x", New Bitmap(3, 2))
            Dim html As New Text.StringBuilder
            ReportWriter.AppendGrid(html, grid)
            Dim page As String = html.ToString()
            Assert.Contains("width=""25%"">Name", page)
            Assert.Contains("width=""75%"">Pic", page)
            Assert.DoesNotContain("Hidden", page)
            Assert.Contains("width=""25%"">Row one", page)
            ' The image cell is embedded as a base64 PNG data URI that carries the bitmap's own
            ' size, 3 by 2 pixels.
            Assert.Contains("data:image/png;base64,", page)
            Assert.Contains("width=""3"" height=""2""", page)
        End Using
    End Sub
End Class
