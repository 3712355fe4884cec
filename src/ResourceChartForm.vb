' Shows per-resource totals as three column series on one chart, lets the user draw red freehand
' lines over it, and exports the chart as a printable HTML report, a clipboard image or an image
' file. On load the form subscribes to the project's PropertyChanged event, and each change
' reloads the resource list and rebuilds all three series. FormClosed removes that handler.
' pDrawMode links the Draw button to the chart's placement events: while it is True, each finished
' stroke immediately starts a new one. The Erase button is enabled only while the chart holds at
' least one annotation.
Imports System.Windows.Forms.DataVisualization.Charting
Imports MyGANTT.NORREMEX.clsCLASSES

Friend Class ResourceChartForm
    ''' <summary>
    ''' True while the user is in freehand drawing mode. The placement handlers read it to decide
    ''' whether to start another polyline, and Erase and Re_DrawChart reset it to False.
    ''' </summary>
    Private pDrawMode As Boolean = False
    ''' <summary>
    ''' Filled by Re_DrawChart on each redraw. All three DrawChart routines walk it in the same
    ''' order, so point i in every series belongs to the same resource.
    ''' </summary>
    Private pMyRESOURCES As List(Of clsResource)

    Private Sub Print(ByVal piSENDER As Object, ByVal piE As System.EventArgs) Handles PrintButton.Click

        ' The report is built before the viewer is shown. BuildHTML also replaces the clipboard
        ' contents with the chart image.
        Dim biDOC As New ReportViewerForm
        biDOC.ReportBrowser.DocumentText = BuildHTML()
        biDOC.Show()

    End Sub

#Region " ROUTINES"

    Private Sub ResourceChartForm_Load(ByVal piSENDER As Object, ByVal piE As System.EventArgs) Handles MyBase.Load

        Me.Icon = AppIcons.atq()
        Me.Text = AppHelpers.BuildLabel() & App.StringTable.GetString235()
        Me.BackColor = AppState.GridBackColor
        Application.DoEvents()

        ' The matching RemoveHandler in FormClosed stops the project from keeping a reference to
        ' this form and calling into it after it closes.
        AddHandler AppState.Project.PropertyChanged, AddressOf Project_PropertyChanged

        AppHelpers.EnableDoubleBuffering(Me.chRESOURCES)

        ' Draws the chart once at load, because later redraws only happen when the project raises
        ' a change.
        Re_DrawChart()

    End Sub

    Private Sub Project_PropertyChanged(ByVal piSENDER As Object, ByVal piE As System.EventArgs)

        Re_DrawChart()

    End Sub

    Private Sub Re_DrawChart()

        ' Fetches fresh totals so the series reflect the current project state.
        pMyRESOURCES = AppHelpers.GetResourcesWithTotals()

        DrawChart_ResName()
        DrawChart_ResCosts()
        DrawChart_ResTaskTime()

        ' Drawing mode is reset on every redraw, but existing annotations are kept.
        ' REF_BUTTON_STATUS therefore re-enables Erase if any annotations survive.
        EraseButton.Enabled = False
        pDrawMode = False

        REF_BUTTON_STATUS()

    End Sub

    Private Function BuildHTML() As String

        Dim vmGR_IMAGE, vmLOGO As Image
        Dim vmStrBuilder As New System.Text.StringBuilder
        ReportWriter.AppendText(vmStrBuilder, App.StringTable.GetString201())
        vmLOGO = AppState.Config.Logo
        ReportWriter.AppendLabeledImage(vmStrBuilder, AppState.Project.Name, App.StringTable.GetString236(), vmLOGO)
        ' The chart image is passed through the clipboard, which overwrites whatever the user had
        ' copied. If the clipboard holds no image, GetImage returns Nothing.
        AppHelpers.CopyChartToClipboard(Me.chRESOURCES)
        vmGR_IMAGE = Clipboard.GetImage()
        ReportWriter.AppendImage(vmStrBuilder, vmGR_IMAGE)
        ReportWriter.AppendFooter(vmStrBuilder)
        Return vmStrBuilder.ToString

    End Function

    Private Sub ResourceChartForm_FormClosed(ByVal piSENDER As Object, ByVal piE As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        RemoveHandler AppState.Project.PropertyChanged, AddressOf Project_PropertyChanged

        ' Disposes the form once it has closed, so it cannot be shown again.
        Me.Dispose(True)

    End Sub

    ''' <summary>
    ''' Plots each resource's TotalDurationDays. The series and its chart area are both looked up by
    ''' the same string-table name.
    ''' </summary>
    Private Sub DrawChart_ResName()

        Dim vmCOUNTER As Integer = 0

        ' The series is cleared first so that repeated redraws replace the points instead of
        ' appending duplicates.
        Me.chRESOURCES.Series(App.StringTable.GetString215()).Points.Clear()

        Me.chRESOURCES.AntiAliasing = AntiAliasingStyles.All
        Me.chRESOURCES.TextAntiAliasingQuality = TextAntiAliasingQuality.High

        Me.chRESOURCES.ChartAreas(App.StringTable.GetString215()).AxisX.IsMarginVisible = True
        Me.chRESOURCES.ChartAreas(App.StringTable.GetString215()).AxisX.TitleFont = New Font(App.StringTable.GetString213(), 12, FontStyle.Regular)
        Me.chRESOURCES.ChartAreas(App.StringTable.GetString215()).AxisX.TitleForeColor = Color.DodgerBlue
        Me.chRESOURCES.ChartAreas(App.StringTable.GetString215()).AxisX.LabelStyle.IsEndLabelVisible = False

        Me.chRESOURCES.ChartAreas(App.StringTable.GetString215()).AxisY.IsMarginVisible = True
        Me.chRESOURCES.ChartAreas(App.StringTable.GetString215()).AxisY.TitleFont = New Font(App.StringTable.GetString213(), 12, FontStyle.Regular)
        Me.chRESOURCES.ChartAreas(App.StringTable.GetString215()).AxisY.TitleForeColor = Color.DodgerBlue
        Me.chRESOURCES.ChartAreas(App.StringTable.GetString215()).AxisY.LabelStyle.IsEndLabelVisible = False

        Me.chRESOURCES.Series(App.StringTable.GetString215()).ChartType = SeriesChartType.Column
        Me.chRESOURCES.Series(App.StringTable.GetString215()).IsValueShownAsLabel = True
        Me.chRESOURCES.Series(App.StringTable.GetString215()).BorderWidth = 0
        Me.chRESOURCES.Series(App.StringTable.GetString215()).Color = Color.LightGreen
        Me.chRESOURCES.Series(App.StringTable.GetString215()).Font = New Font(App.StringTable.GetString213(), 8, FontStyle.Regular)

        ' Because the series was just cleared, vmCOUNTER equals the index of the point AddXY has
        ' just added. For example, the third resource's point is Points(2).
        For Each vmRES As clsResource In pMyRESOURCES

            Me.chRESOURCES.Series(App.StringTable.GetString215()).Points.AddXY(vmRES.Name, vmRES.TotalDurationDays)

            ' A resource whose name matches string 75 is drawn black. Every other resource is
            ' drawn in its own ResourceColor.
            If vmRES.Name = App.StringTable.GetString75() Then
                Me.chRESOURCES.Series(App.StringTable.GetString215()).Points(vmCOUNTER).Color = Color.Black
            Else
                Me.chRESOURCES.Series(App.StringTable.GetString215()).Points(vmCOUNTER).Color = vmRES.ResourceColor
            End If
            ' The resource ID is stored on the point so a column can be traced back to its
            ' resource.
            Me.chRESOURCES.Series(App.StringTable.GetString215()).Points(vmCOUNTER).Tag = vmRES.ID

            vmCOUNTER = vmCOUNTER + 1

        Next

    End Sub

    ''' <summary>
    ''' Uses the same layout and colouring as DrawChart_ResName, but plots TotalCost and adds a
    ''' label format from the string table.
    ''' </summary>
    Private Sub DrawChart_ResCosts()

        Dim vmCOUNTER As Integer = 0

        Me.chRESOURCES.Series(App.StringTable.GetString216()).Points.Clear()

        Me.chRESOURCES.AntiAliasing = AntiAliasingStyles.All
        Me.chRESOURCES.TextAntiAliasingQuality = TextAntiAliasingQuality.High

        Me.chRESOURCES.ChartAreas(App.StringTable.GetString216()).AxisX.IsMarginVisible = True
        Me.chRESOURCES.ChartAreas(App.StringTable.GetString216()).AxisX.TitleFont = New Font(App.StringTable.GetString213(), 12, FontStyle.Regular)
        Me.chRESOURCES.ChartAreas(App.StringTable.GetString216()).AxisX.TitleForeColor = Color.DodgerBlue
        Me.chRESOURCES.ChartAreas(App.StringTable.GetString216()).AxisX.LabelStyle.IsEndLabelVisible = False

        Me.chRESOURCES.ChartAreas(App.StringTable.GetString216()).AxisY.IsMarginVisible = True
        Me.chRESOURCES.ChartAreas(App.StringTable.GetString216()).AxisY.TitleFont = New Font(App.StringTable.GetString213(), 12, FontStyle.Regular)
        Me.chRESOURCES.ChartAreas(App.StringTable.GetString216()).AxisY.TitleForeColor = Color.DodgerBlue
        Me.chRESOURCES.ChartAreas(App.StringTable.GetString216()).AxisY.LabelStyle.IsEndLabelVisible = False

        Me.chRESOURCES.Series(App.StringTable.GetString216()).ChartType = SeriesChartType.Column
        Me.chRESOURCES.Series(App.StringTable.GetString216()).IsValueShownAsLabel = True
        Me.chRESOURCES.Series(App.StringTable.GetString216()).BorderWidth = 0
        Me.chRESOURCES.Series(App.StringTable.GetString216()).Color = Color.LightGreen
        Me.chRESOURCES.Series(App.StringTable.GetString216()).Font = New Font(App.StringTable.GetString213(), 8, FontStyle.Regular)
        ' Sets the number format used for the value labels shown on this series' columns.
        Me.chRESOURCES.Series(App.StringTable.GetString216()).LabelFormat = App.StringTable.GetString234()

        For Each vmRES As clsResource In pMyRESOURCES

            Me.chRESOURCES.Series(App.StringTable.GetString216()).Points.AddXY(vmRES.Name, vmRES.TotalCost)

            If vmRES.Name = App.StringTable.GetString75() Then
                Me.chRESOURCES.Series(App.StringTable.GetString216()).Points(vmCOUNTER).Color = Color.Black
            Else
                Me.chRESOURCES.Series(App.StringTable.GetString216()).Points(vmCOUNTER).Color = vmRES.ResourceColor
            End If
            Me.chRESOURCES.Series(App.StringTable.GetString216()).Points(vmCOUNTER).Tag = vmRES.ID

            vmCOUNTER = vmCOUNTER + 1

        Next

    End Sub

    ''' <summary>
    ''' Uses the same layout and colouring again, this time plotting each resource's TotalTasks.
    ''' </summary>
    Private Sub DrawChart_ResTaskTime()

        Dim vmCOUNTER As Integer = 0

        Me.chRESOURCES.Series(App.StringTable.GetString217()).Points.Clear()

        Me.chRESOURCES.AntiAliasing = AntiAliasingStyles.All
        Me.chRESOURCES.TextAntiAliasingQuality = TextAntiAliasingQuality.High

        Me.chRESOURCES.ChartAreas(App.StringTable.GetString217()).AxisX.IsMarginVisible = True
        Me.chRESOURCES.ChartAreas(App.StringTable.GetString217()).AxisX.TitleFont = New Font(App.StringTable.GetString213(), 12, FontStyle.Regular)
        Me.chRESOURCES.ChartAreas(App.StringTable.GetString217()).AxisX.TitleForeColor = Color.DodgerBlue
        Me.chRESOURCES.ChartAreas(App.StringTable.GetString217()).AxisX.LabelStyle.IsEndLabelVisible = False

        Me.chRESOURCES.ChartAreas(App.StringTable.GetString217()).AxisY.IsMarginVisible = True
        Me.chRESOURCES.ChartAreas(App.StringTable.GetString217()).AxisY.TitleFont = New Font(App.StringTable.GetString213(), 12, FontStyle.Regular)
        Me.chRESOURCES.ChartAreas(App.StringTable.GetString217()).AxisY.TitleForeColor = Color.DodgerBlue
        Me.chRESOURCES.ChartAreas(App.StringTable.GetString217()).AxisY.LabelStyle.IsEndLabelVisible = False

        Me.chRESOURCES.Series(App.StringTable.GetString217()).ChartType = SeriesChartType.Column
        Me.chRESOURCES.Series(App.StringTable.GetString217()).IsValueShownAsLabel = True
        Me.chRESOURCES.Series(App.StringTable.GetString217()).BorderWidth = 0
        Me.chRESOURCES.Series(App.StringTable.GetString217()).Color = Color.LightGreen
        Me.chRESOURCES.Series(App.StringTable.GetString217()).Font = New Font(App.StringTable.GetString213(), 8, FontStyle.Regular)

        For Each vmRES As clsResource In pMyRESOURCES

            Me.chRESOURCES.Series(App.StringTable.GetString217()).Points.AddXY(vmRES.Name, vmRES.TotalTasks)

            If vmRES.Name = App.StringTable.GetString75() Then
                Me.chRESOURCES.Series(App.StringTable.GetString217()).Points(vmCOUNTER).Color = Color.Black
            Else
                Me.chRESOURCES.Series(App.StringTable.GetString217()).Points(vmCOUNTER).Color = vmRES.ResourceColor
            End If
            Me.chRESOURCES.Series(App.StringTable.GetString217()).Points(vmCOUNTER).Tag = vmRES.ID

            vmCOUNTER = vmCOUNTER + 1

        Next

    End Sub

    ''' <summary>
    ''' Removes every annotation, including a polyline that is still being placed, and leaves
    ''' drawing mode so no new stroke is started.
    ''' </summary>
    Private Sub EraseButton_Click(ByVal piSENDER As Object, ByVal piE As System.EventArgs) Handles EraseButton.Click

        pDrawMode = False
        Me.chRESOURCES.Annotations.Clear()
        REF_BUTTON_STATUS()

    End Sub

    ''' <summary>
    ''' Acts as a toggle. The first press enters drawing mode and starts a stroke. The second press
    ''' leaves drawing mode and finishes the stroke in progress.
    ''' </summary>
    Private Sub DrawButton_Click(ByVal piSENDER As Object, ByVal piE As System.EventArgs) Handles DrawButton.Click

        If pDrawMode Then

            pDrawMode = False
            ' While pDrawMode is True, the newest annotation is the polyline DRAW_POLYLINE started
            ' last, so Count - 1 targets the stroke still being placed.
            Me.chRESOURCES.Annotations(Me.chRESOURCES.Annotations.Count - 1).EndPlacement()
        Else
            pDrawMode = True
            DRAW_POLYLINE()
        End If

    End Sub

    ''' <summary>
    ''' Starts another polyline when in drawing mode, then updates the Erase button to match the
    ''' current annotation count.
    ''' </summary>
    Private Sub Annotation_Changed(ByVal piSENDER As Object, ByVal piE As System.EventArgs)

        If pDrawMode Then
            DRAW_POLYLINE()
        End If

        REF_BUTTON_STATUS()

    End Sub

    ''' <summary>
    ''' Creates a red, 2-pixel polyline that the user can select, move and edit, with free-draw
    ''' placement. Adding it to the chart and calling BeginPlacement lets the user's next mouse drag
    ''' on the chart become its path.
    ''' </summary>
    Private Sub DRAW_POLYLINE()

        Dim vmAnnotation As System.Windows.Forms.DataVisualization.Charting.PolylineAnnotation = New System.Windows.Forms.DataVisualization.Charting.PolylineAnnotation
        vmAnnotation.LineColor = Color.Red
        vmAnnotation.LineWidth = 2
        vmAnnotation.AllowPathEditing = True
        vmAnnotation.AllowSelecting = True
        vmAnnotation.AllowMoving = True
        vmAnnotation.IsFreeDrawPlacement = True
        Me.chRESOURCES.Annotations.Add(vmAnnotation)
        ' Called after Add so the polyline already belongs to chRESOURCES when interactive
        ' placement begins. The chart raises AnnotationPlaced once the stroke ends.
        vmAnnotation.BeginPlacement()

    End Sub

    ''' <summary>
    ''' Keeps the rule that Erase is enabled exactly when at least one annotation exists.
    ''' </summary>
    Private Sub REF_BUTTON_STATUS()

        If Me.chRESOURCES.Annotations.Count > 0 Then
            EraseButton.Enabled = True
        Else
            EraseButton.Enabled = False
        End If

    End Sub

    Private Sub CloseButton_Click(ByVal piSENDER As Object, ByVal piE As System.EventArgs) Handles CloseButton.Click

        Me.Close()

    End Sub

    Private Sub CopyButton_Click(ByVal piSENDER As Object, ByVal piE As System.EventArgs) Handles CopyButton.Click

        ' Copies the chart, together with any drawn annotations, to the clipboard.
        AppHelpers.CopyChartToClipboard(Me.chRESOURCES)

    End Sub

    Private Sub SaveImageButton_Click(ByVal piSENDER As Object, ByVal piE As System.EventArgs) Handles SaveImageButton.Click

        ' Image export is handled by AppHelpers. This form only passes it the chart.
        AppHelpers.ExportChartImage(Me.chRESOURCES)

    End Sub

    ''' <summary>
    ''' Chains strokes together. In drawing mode, each completed polyline immediately starts a new
    ''' one, so the user can draw several lines until Draw is pressed again.
    ''' </summary>
    Private Sub chRESOURCES_AnnotationPlaced(ByVal piSENDER As Object, ByVal piE As System.EventArgs) Handles chRESOURCES.AnnotationPlaced

        If pDrawMode Then
            DRAW_POLYLINE()
        End If

        REF_BUTTON_STATUS()

    End Sub

#End Region

End Class
