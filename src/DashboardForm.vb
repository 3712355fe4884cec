Imports MyGANTT.NORREMEX.clsCLASSES
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Text

''' <summary>
''' This dashboard recalculates counts, dates and costs from the current project each time it
''' changes.
''' </summary>
Friend Class DashboardForm


#Region "PROPERTIES"

    'RISORSE ASSEGNATE
    Private _res As List(Of clsResource)

    'COSTO TOTALE PROGETTO
    Private _total_costs As Double = 0
    'COSTO MEDIO PER GIORNO PROGETTO
    Private _daily_costs As Double = 0
    'GIORNI DURATA PROGETTO
    Private _days As Integer = 0


    Private _counter_register As Integer = 0
    'PROGETTI IN CORSO
    Private _counter_process As Integer = 0
    'PROGETTI CHIUSI
    Private _counter_closed As Integer = 0

    Private Const sFORMAT_VALUTE_GRID As String = "N2"
    Private Const sFORM_TITLE_STATISTICS As String = "STATISTICS"

#End Region


#Region "SET"
    'IMPOSTA I VALORI
    Private Sub setValues()
        Me.StartDateLabel.Text = CStr(AppHelpers.GetProjectStart(AppState.Project.Tasks))
        Me.EndDateLabel.Text = CStr(AppHelpers.GetProjectEnd(AppState.Project.Tasks))
        Me.DaysLabel.Text = _days.ToString
        Me.TotalCostsLabel.Text = _total_costs.ToString(sFORMAT_VALUTE_GRID)
        Me.DailyCostLabel.Text = _daily_costs.ToString(sFORMAT_VALUTE_GRID)
    End Sub
    'PREPARA I VALORI DEL DASHBOARD
    Private Sub setDashboardValues()
        Me.chDASHBOARD.Series(0).Points.Clear()
        ' The colors below are set by index, so this order of points must match them.
        Me.chDASHBOARD.Series(0).Points.AddXY(AppState.sTXT_INTERNATIONAL_TASK_STATUS_REGISTER, _counter_register)
        Me.chDASHBOARD.Series(0).Points.AddXY(AppState.sTXT_INTERNATIONAL_TASK_STATUS_PROCESS, _counter_process)
        Me.chDASHBOARD.Series(0).Points.AddXY(AppState.sTXT_INTERNATIONAL_TASK_STATUS_CLOSE, _counter_closed)
        'AGGIUNGI COLORI
        Me.chDASHBOARD.Series(0).Points.Item(0).Color = Color.OrangeRed
        Me.chDASHBOARD.Series(0).Points.Item(1).Color = Color.Gold
        Me.chDASHBOARD.Series(0).Points.Item(2).Color = Color.LightGreen

    End Sub
    'PREPARA I VALORI STATO DEL PROGETTO
    Private Sub setProjectStatusValues()
        'GRAFICO AVANZAMENTO
        Me.chPROJECT_STATUS.Series(0).Points.Clear()
        Me.chPROJECT_STATUS.Series(0).Points.AddXY(AppState.sTXT_INTERNATIONAL_TASK_STATUS_REGISTER, 35)
        Me.chPROJECT_STATUS.Series(0).Points.AddXY(AppState.sTXT_INTERNATIONAL_TASK_STATUS_PROCESS, 65)
        'AGGIUNGI COLORI
        Me.chPROJECT_STATUS.Series(0).Points.Item(0).Color = Color.Green
        Me.chPROJECT_STATUS.Series(0).Points.Item(1).Color = Color.LightGreen


    End Sub

#End Region


#Region "EVENTS"

    'CARICAMENTO DEL FORM
    Private Sub frmPROJECT_STATISTICS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AppIcons.fGET_IMAGE_MAIN_ICON()
        Me.Text = AppHelpers.BuildLabel() & sFORM_TITLE_STATISTICS
        Me.BackColor = AppState.GridBackColor
        'RENDERE VISIBILI I CAMBIAMENTI GRAFICI
        Application.DoEvents()
        'AGGIUNGE EVENTO NOTIFY PROPERTY CHANGED
        AddHandler AppState.Project.PropertyChanged, AddressOf aNP_OBJECT_PROPERTY_CHANGED
        'CONFIGURA IL CHART
        Call AppHelpers.EnableDoubleBuffering(Me.chDASHBOARD)
        Call AppHelpers.EnableDoubleBuffering(Me.chPROJECT_STATUS)
        Call aNP_REFRESH_GRAPH()
    End Sub


    'ALLA CHIUSURA DEL FORM
    Private Sub frmPROJECT_STATISTICS_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Without this the project keeps calling back into the disposed form on every property
        ' change.
        RemoveHandler AppState.Project.PropertyChanged, AddressOf aNP_OBJECT_PROPERTY_CHANGED
        Me.Dispose(True)
    End Sub
    'CLOSE FORM
    Private Sub btCLOSE_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub


#End Region


#Region "PRIVATE FUNCTIONS"


    ''' <summary>
    ''' This must run before setValues and setDashboardValues, because they only read the counters
    ''' and costs set here.
    ''' </summary>
    Private Sub aNP_REFRESH_TASKS_STATUS()
        _counter_register = 0
        _counter_process = 0
        _counter_closed = 0
        ' The total is added up in the loop below, so it must be zeroed here or every refresh
        ' would add to the previous result.
        _total_costs = 0

        For Each ofr As clsTask In AppState.Project.Tasks

            ' Only the exact values 0, 25, 50, 75 and 100 are counted. Any other progress falls
            ' outside all three counters.
            If ofr.Progress = 0 Then
                _counter_register = _counter_register + 1
            ElseIf ofr.Progress = 25 Then
                _counter_process = _counter_process + 1
            ElseIf ofr.Progress = 50 Then
                _counter_process = _counter_process + 1
            ElseIf ofr.Progress = 75 Then
                _counter_process = _counter_process + 1
            ElseIf ofr.Progress = 100 Then
                _counter_closed = _counter_closed + 1
            End If
        Next

        ' GIORNI DI DURATA PROGETTO
        _days = AppHelpers.GetProjectDurationDays(AppState.Project.Tasks)

        'CALCOLA COSTO TOTALE PROGETTO E MEDIO PER GIORNO
        For Each ofr As clsResource In _res
            ' _res must already be loaded, which aNP_REFRESH_GRAPH does before calling this
            ' routine.
            _total_costs = _total_costs + ofr.TotalCost
        Next

        ' A zero duration gives a daily cost of 0. For example, 1200 over 8 days gives 150.
        _daily_costs = If(_days = 0, 0, _total_costs / _days)

    End Sub

    'BLOCCO A DASHBOARD
    Private Sub aNP_REFRESH_GRAPH()
        'LETTURA DELLE RISORSE ASSEGNATE AL COMPLETO
        _res = AppHelpers.GetResourcesWithTotals()

        'CALCOLA STATO ATTIVITA E COSTI
        Call aNP_REFRESH_TASKS_STATUS()

        'INSERISCI VALORI
        Call setValues()

        'INSERISCI DATI DASHBOARD
        Call setDashboardValues()

        'AVANZAMENTO  PROGETTO
        Call setProjectStatusValues()


    End Sub

    'EVENTO CAMBIAMENTO PROPRIETà TASK TEMP
    Private Sub aNP_OBJECT_PROPERTY_CHANGED(sender As Object, e As EventArgs)
        Me.aNP_REFRESH_GRAPH()
    End Sub

    'GENERA IL REPORT DI STAMPA
    Private Function aNP_BUILD_REPORT() As String
        Dim chartImage As Image
        Dim logo As Image
        Dim sb As New StringBuilder()
        ReportWriter.AppendText(sb, "")
        logo = AppState.Config.Logo
        ' The chart image goes through the clipboard, which replaces whatever the user had copied.
        AppHelpers.CopyChartToClipboard(Me.chDASHBOARD)
        chartImage = Clipboard.GetImage()
        ReportWriter.AppendImage(sb, chartImage)
        ReportWriter.AppendLabeledImage(sb, AppState.Project.Name, "", logo)
        ReportWriter.AppendFooter(sb)
        Return sb.ToString()
    End Function


#End Region


End Class
