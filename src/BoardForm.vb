' Shows the project's tasks as a board whose columns group tasks by their Progress value.
' AggiornaDati rebuilds the board from scratch: it styles the grid, creates five columns (progress
' 0, 25, 50, 75, 100) or three (0, the merged 25/50/75, and 100), adds as many empty rows as the
' longest column needs, then calls CaricagriglieTask once per column to fill the cells from the
' top. Each filled cell carries the task ID in its Tag, which a double-click uses to open that
' task. The rebuild runs on load, on project changes, on view toggle, on zoom and on resize.
' Printing is driven by the fields intCURRENTROW and bolMustStartNewPage, which btPRINT_Click and
' BeginPrint reset and Tabella_PrintPage advances page by page.
Imports MyGANTT.NORREMEX.clsCLASSES

Friend Class BoardForm
    ''' <summary>
    ''' Height in pixels given to every filled board row. The zoom buttons move it in steps of 10
    ''' within 80..300, and printing caps it at 100.
    ''' </summary>
    Dim intRowHeight As Integer = 200
    ''' <summary>
    ''' Index of the next grid row to print. It survives between PrintPage calls so that each page
    ''' resumes where the previous one stopped.
    ''' </summary>
    Dim intCURRENTROW As Integer = 0
    ''' <summary>
    ''' True when the next PrintPage call must draw the column header row first. It is set at the
    ''' start of every print run and whenever a page overflows.
    ''' </summary>
    Dim bolMustStartNewPage As Boolean = True
    ''' <summary>
    ''' Selects the layout. True gives five columns, one per progress value 0, 25, 50, 75 and 100.
    ''' False gives three columns, with tasks at 25, 50 and 75 stacked together in the middle one.
    ''' </summary>
    Dim bolFULLVIEW As Boolean = False

    ''' <summary>
    ''' Routine che gestisce la chiusura della maschera
    ''' </summary>
    Private Sub btCLOSE_Click(sender As Object, e As EventArgs) Handles btCLOSE.Click
        Me.Close()
    End Sub

    Private Sub MaterialGrid_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '-------------------------------------------------------------------------
        'settaggio iniziale della maschera
        '-------------------------------------------------------------------------
        Me.Icon = AppIcons.atq
        Me.Text = AppHelpers.BuildLabel() & StringTable.GetString281()
        Me.BackColor = AppState.GridBackColor
        ' Lets pending window messages run, so the icon, title and colour changes are processed
        ' before the grid is built.
        Application.DoEvents()
        '-------------------------------------------------------------------------
        'evento per gestione della interfaccia grafica se cambia il progetto
        '-------------------------------------------------------------------------
        AddHandler AppState.Project.PropertyChanged, AddressOf Progetto_PropertyChanged
        '-------------------------------------------------------------------------
        'preparazione della datagridview come scheda tecnica
        '-------------------------------------------------------------------------
        AppHelpers.EnableDoubleBuffering(dgvBOARD)
        '-------------------------------------------------------------------------
        'caricamento dati nella datagridview
        '-------------------------------------------------------------------------
        Me.DoubleBuffered = True
        ' Builds the board in the current view mode. The project handler, the view toggle, the
        ' zoom buttons and Resize all go through this same call, so every load is a full rebuild.
        AggiornaDati(bolFULLVIEW)
    End Sub
    ''' <summary>
    ''' Evento che si innesca quando si cambia il progetto attivo
    ''' </summary>
    Private Sub Progetto_PropertyChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Any property change on the project rebuilds the whole board, not just the changed task.
        ' The handler is attached in Load and detached in FormClosed.
        AggiornaDati(bolFULLVIEW)
    End Sub
#Region "BOARD GRID"
    ''' <summary>
    ''' aggiorno i dati in griglia
    ''' </summary>
    Private Sub CaricagriglieTask(ByVal intPROGRESS As Integer)
        '-------------------------------------------------------------------------
        'dichiarazione variabili
        '-------------------------------------------------------------------------
        Dim var_intCOLUMN As Integer = 0
        ' Fills one board column from top to bottom with the tasks matching intPROGRESS. Cells are
        ' addressed by row index and no rows are added here, so the rows must already exist.
        ' AggiornaDati adds them beforehand, using the count of the longest column.
        Dim var_intROW As Integer = 0
        ' The loop variable is typed clsTask, so every element of Project.Tasks is read through
        ' the clsTask members Subject, Resource, DurationDays, TaskColor and ID.
        Dim var_objTASK As clsTask = Nothing
        Dim var_strSTRING As New Text.StringBuilder(String.Empty)
        '-------------------------------------------------------------------------
        'controlli
        '-------------------------------------------------------------------------
        If AppState.Project.Tasks.Count = 0 Then Exit Sub
        '-------------------------------------------------------------------------
        'caricamento del materiale in griglia
        '-------------------------------------------------------------------------
        dgvBOARD.SuspendLayout()
        ' In full view intPROGRESS is one of 0, 25, 50, 75 or 100, and each value selects its own
        ' column through the Select Case below.
        If bolFULLVIEW = True Then
            '-------------------------------------------------------------------------
            'get lista completa
            '-------------------------------------------------------------------------
            Dim var_lstTASKS = From var_datTASK In AppState.Project.Tasks Where var_datTASK.Progress = intPROGRESS
            ' The query is deferred: Count enumerates Tasks once, and the For Each enumerates it
            ' again.
            If var_lstTASKS.Count > 0 Then
                var_intROW = 0
                '-------------------------------------------------------------------------
                'selezione della colonna
                '-------------------------------------------------------------------------
                Select Case intPROGRESS
                    Case 0
                        var_intCOLUMN = 0
                    Case 25
                        var_intCOLUMN = 1
                    Case 50
                        var_intCOLUMN = 2
                    Case 75
                        var_intCOLUMN = 3
                    Case 100
                        var_intCOLUMN = 4
                End Select
                '-------------------------------------------------------------------------
                'assegnazione dei dati
                '-------------------------------------------------------------------------
                For Each var_objTASK In var_lstTASKS
                    '-------------------------------------------------------------------------
                    'gestione Tag dei dati
                    '------------------------------------------------------------------------- 
                    dgvBOARD.Rows(var_intROW).Cells(var_intCOLUMN).Tag = var_objTASK.ID
                    '-------------------------------------------------------------------------
                    'assegnazione dati
                    '-------------------------------------------------------------------------
                    var_strSTRING.Clear()
                    ' The cell text has three lines: subject, resource, and duration followed by a
                    ' suffix chosen on DurationDays = 1. For example, 1 day takes GetString282 and
                    ' 3 days takes GetString283.
                    var_strSTRING.AppendLine(var_objTASK.Subject)
                    var_strSTRING.AppendLine(var_objTASK.Resource)
                    If var_objTASK.DurationDays = 1 Then
                        var_strSTRING.AppendLine(var_objTASK.DurationDays.ToString & StringTable.GetString282())
                    Else
                        var_strSTRING.AppendLine(var_objTASK.DurationDays.ToString & StringTable.GetString283())
                    End If
                    dgvBOARD.Rows(var_intROW).Cells(var_intCOLUMN).Value = var_strSTRING.ToString
                    ' The cell background takes the task's own colour. dgvBOARD_CellFormatting
                    ' then copies it into the selection colour for every column except 0.
                    dgvBOARD.Rows(var_intROW).Cells(var_intCOLUMN).Style.BackColor = var_objTASK.TaskColor
                    ' The height is reapplied on every fill, so a zoom change shows once
                    ' AggiornaDati has rebuilt the grid.
                    dgvBOARD.Rows(var_intROW).Height = intRowHeight
                    '-------------------------------------------------------------------------
                    'incremento riga
                    '-------------------------------------------------------------------------
                    var_intROW += 1
                Next
            End If
        Else
            '-------------------------------------------------------------------------
            'get lista completa
            '-------------------------------------------------------------------------
            Dim var_lstTASKS As List(Of clsTask)
            ' In compact view the value 150 stands for the merged middle column. It collects every
            ' task at 25, 50 or 75 in Tasks order, so they stack in one column. For example, tasks
            ' at 25, 75, 50 land in rows 0, 1 and 2 of column 1.
            If intPROGRESS = 150 Then
                var_lstTASKS = (From var_datTASK In AppState.Project.Tasks Where var_datTASK.Progress = 25 Or var_datTASK.Progress = 50 Or var_datTASK.Progress = 75).ToList
            Else
                ' Values 0 and 100 are matched exactly, as in full view. ToList takes one
                ' snapshot, so Count and the loop see the same tasks.
                var_lstTASKS = (From var_datTASK In AppState.Project.Tasks Where var_datTASK.Progress = intPROGRESS).ToList
            End If
            If var_lstTASKS.Count > 0 Then
                var_intROW = 0
                '-------------------------------------------------------------------------
                'selezione della colonna
                '-------------------------------------------------------------------------
                Select Case intPROGRESS
                    ' Maps 0→0, 150→1 and 100→2. Any other value leaves var_intCOLUMN at 0.
                    Case 0
                        var_intCOLUMN = 0
                    Case 150
                        var_intCOLUMN = 1
                    Case 100
                        var_intCOLUMN = 2
                End Select
                '-------------------------------------------------------------------------
                'assegnazione dei dati
                '-------------------------------------------------------------------------
                For Each var_objTASK In var_lstTASKS
                    '-------------------------------------------------------------------------
                    'gestione Tag dei dati
                    '------------------------------------------------------------------------- 
                    dgvBOARD.Rows(var_intROW).Cells(var_intCOLUMN).Tag = var_objTASK.ID
                    '-------------------------------------------------------------------------
                    'assegnazione dati
                    '-------------------------------------------------------------------------
                    var_strSTRING.Clear()
                    ' The text is built the same way as in full view: subject, resource, then
                    ' duration with a singular or plural suffix chosen on DurationDays = 1.
                    var_strSTRING.AppendLine(var_objTASK.Subject)
                    var_strSTRING.AppendLine(var_objTASK.Resource)
                    If var_objTASK.DurationDays = 1 Then
                        var_strSTRING.AppendLine(var_objTASK.DurationDays.ToString & StringTable.GetString282())
                    Else
                        var_strSTRING.AppendLine(var_objTASK.DurationDays.ToString & StringTable.GetString283())
                    End If
                    dgvBOARD.Rows(var_intROW).Cells(var_intCOLUMN).Value = var_strSTRING.ToString
                    ' The task colour fills the cell, and the selection colour is matched to it
                    ' later in CellFormatting.
                    dgvBOARD.Rows(var_intROW).Cells(var_intCOLUMN).Style.BackColor = var_objTASK.TaskColor
                    dgvBOARD.Rows(var_intROW).Height = intRowHeight
                    '-------------------------------------------------------------------------
                    'incremento riga
                    '-------------------------------------------------------------------------
                    var_intROW += 1
                Next
            End If
        End If
        ' Pairs with the SuspendLayout above. The early exit on an empty task list happens before
        ' the suspend, so the two calls stay balanced.
        dgvBOARD.ResumeLayout()
    End Sub
    ''' <summary>
    ''' imposta l'aspetto della griglia
    ''' </summary>
    Private Sub ImpostaGriglia(ByRef dgvTODO As DataGridView)
        '--------------------------------------------------------------------------------------
        'impostazione delle colonne nella tabella delle attività
        '--------------------------------------------------------------------------------------
        With dgvTODO
            ' The user cannot add, delete, reorder or resize anything. Rows and columns are
            ' recreated on every refresh, and each cell's position decides which progress group it
            ' shows.
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToOrderColumns = False
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            .AllowDrop = False
            .SelectionMode = DataGridViewSelectionMode.CellSelect
            ' Header visual styles must be off for the header back colour, fore colour and font
            ' below to be used instead of the system theme.
            .EnableHeadersVisualStyles = False
            .ColumnHeadersDefaultCellStyle.BackColor = Color.Gainsboro
            .ColumnHeadersDefaultCellStyle.ForeColor = Color.Black
            .ColumnHeadersDefaultCellStyle.Font = New Font(StringTable.GetString152(), 16, FontStyle.Bold)
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
            .ColumnHeadersHeight = 50
            .ColumnHeadersVisible = True
            .RowsDefaultCellStyle.ForeColor = Color.Black
            .RowsDefaultCellStyle.Font = New Font(StringTable.GetString152(), 13, FontStyle.Regular)
            .RowsDefaultCellStyle.BackColor = Color.White
            ' The DodgerBlue selection shows only in column 0. CellFormatting replaces it with the
            ' cell's own colours in every other column.
            .RowsDefaultCellStyle.SelectionBackColor = Color.DodgerBlue
            .RowsDefaultCellStyle.SelectionForeColor = Color.White

        End With
    End Sub
    ''' <summary>
    ''' Aggiorna sia l'interfaccia grafica che i dati di riferimento
    ''' </summary>
    Private Sub AggiornaDati(ByVal bolFULL_VIEW As Boolean)
        ' This is a full rebuild in this order: apply the style, drop all rows and columns,
        ' recreate the columns for the mode in bolFULLVIEW, add the empty rows, then fill each
        ' column. Filling needs the rows to exist first.
        ImpostaGriglia(dgvBOARD)
        dgvBOARD.SuspendLayout()
        dgvBOARD.Rows.Clear()
        dgvBOARD.Columns.Clear()
        Dim var_intWIDTH As Integer = 0
        If bolFULLVIEW = True Then
            ' Each column gets an equal share of the client width. For example, a 1000 px wide
            ' grid gives 200 per column in full view, and 1000/3 = 333.33 gives 333 in compact
            ' view after CInt rounds it.
            var_intWIDTH = CInt(dgvBOARD.ClientSize.Width / 5)
            AppHelpers.AddAutoFillColumn(dgvBOARD, StringTable.GetString284(), StringTable.GetString285(), var_intWIDTH, True, False)
            AppHelpers.AddAutoFillColumn(dgvBOARD, StringTable.GetString286(), StringTable.GetString287(), var_intWIDTH, True, False)
            AppHelpers.AddAutoFillColumn(dgvBOARD, StringTable.GetString288(), StringTable.GetString289(), var_intWIDTH, True, False)
            AppHelpers.AddAutoFillColumn(dgvBOARD, StringTable.GetString290(), StringTable.GetString291(), var_intWIDTH, True, False)
            AppHelpers.AddAutoFillColumn(dgvBOARD, StringTable.GetString292(), StringTable.GetString293(), var_intWIDTH, True, False)
            ' Sorting is switched off. A row holds unrelated tasks from different columns, so
            ' reordering rows by one column would shuffle the others.
            dgvBOARD.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            dgvBOARD.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
            dgvBOARD.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
            dgvBOARD.Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
            dgvBOARD.Columns(4).SortMode = DataGridViewColumnSortMode.NotSortable
        Else
            var_intWIDTH = CInt(dgvBOARD.ClientSize.Width / 3)
            ' The compact layout reuses the first and last header texts of full view
            ' (GetString284, GetString292). Only the middle column has its own header,
            ' GetString294.
            AppHelpers.AddAutoFillColumn(dgvBOARD, StringTable.GetString284(), StringTable.GetString267(), var_intWIDTH, True, False)
            AppHelpers.AddAutoFillColumn(dgvBOARD, StringTable.GetString294(), StringTable.GetString268(), var_intWIDTH, True, False)
            AppHelpers.AddAutoFillColumn(dgvBOARD, StringTable.GetString292(), StringTable.GetString269(), var_intWIDTH, True, False)
            dgvBOARD.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            dgvBOARD.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
            dgvBOARD.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
        End If

        ' The row count is the largest single column count, so every column fits. Each deferred
        ' query is re-run by Count on every use.
        Dim var_intMaxROWS As Integer = 0
        Dim var_lstA = From var_datA In AppState.Project.Tasks Where var_datA.Progress = 0
        Dim var_lstB = From var_datB In AppState.Project.Tasks Where var_datB.Progress = 25
        Dim var_lstC = From var_datC In AppState.Project.Tasks Where var_datC.Progress = 50
        Dim var_lstD = From var_datD In AppState.Project.Tasks Where var_datD.Progress = 75
        Dim var_lstE = From var_datE In AppState.Project.Tasks Where var_datE.Progress = 100
        If var_lstA.Count > var_intMaxROWS Then var_intMaxROWS = var_lstA.Count
        If var_lstB.Count > var_intMaxROWS Then var_intMaxROWS = var_lstB.Count
        If var_lstC.Count > var_intMaxROWS Then var_intMaxROWS = var_lstC.Count
        If var_lstD.Count > var_intMaxROWS Then var_intMaxROWS = var_lstD.Count
        If var_lstE.Count > var_intMaxROWS Then var_intMaxROWS = var_lstE.Count
        If bolFULLVIEW = False Then
            ' Compact view stacks 25, 50 and 75 in one column, so their sum can exceed every
            ' single count. For example, counts 2, 3, 4, 1, 5 give 5 rows in full view but 3+4+1 =
            ' 8 in compact view.
            If (var_lstB.Count + var_lstC.Count + var_lstD.Count) > var_intMaxROWS Then var_intMaxROWS = var_lstB.Count + var_lstC.Count + var_lstD.Count
        End If
        ' The empty rows come first because CaricagriglieTask writes into existing rows by index.
        ' With no tasks the maximum is 0, so no rows are added and every fill call exits at once.
        For var_intROW As Integer = 0 To var_intMaxROWS - 1 Step 1
            dgvBOARD.Rows.Add()
        Next
        ' The values passed here must match the Select Case mappings inside CaricagriglieTask, or
        ' tasks would land in column 0.
        If bolFULLVIEW = True Then
            CaricagriglieTask(0)
            CaricagriglieTask(25)
            CaricagriglieTask(50)
            CaricagriglieTask(75)
            CaricagriglieTask(100)
        Else
            CaricagriglieTask(0)
            CaricagriglieTask(150)
            CaricagriglieTask(100)
        End If
        ' Pairs with the SuspendLayout at the start of this rebuild. Layout happens once, after
        ' all columns are filled.
        dgvBOARD.ResumeLayout()
    End Sub
    Private Sub InserisciTesto()
    End Sub
    Private Sub MaterialGrid_Closed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Detaches the handler added in Load, so project changes no longer reach this closed form.
        RemoveHandler AppState.Project.PropertyChanged, AddressOf Progetto_PropertyChanged
        Me.Dispose(True)
    End Sub
    ''' <summary>
    ''' Carica attività nella griglia e ajusta le altezze delle celle
    ''' </summary>
    ''' <param name="byPROGRESS">BYTE - Progresso dei task da esportare</param>
    Private Sub CaricaAttivita(ByRef dgvTODO As DataGridView, ByVal byPROGRESS As Byte)
        '-------------------------------------------------------------------------
        'dichiarazione variabili
        '-------------------------------------------------------------------------
        Dim objTASK As clsTask = Nothing
        ' Rebuilds dgvTODO as a detail table of the tasks whose Progress equals byPROGRESS. Each
        ' row holds the ID, IDP, a three-line summary, the dates, duration, milestone flag,
        ' progress and resource, followed by a run of 50 px columns. When the project has no
        ' tasks, the grid is left untouched with its previous rows and columns.
        Dim intROW As Integer = 0
        Dim strSTRING As String = String.Empty
        '-------------------------------------------------------------------------
        'qeury linq per elenco
        '-------------------------------------------------------------------------
        If AppState.Project.Tasks.Count > 0 Then
            ' This query is deferred too. It is evaluated by the For Each below, after the columns
            ' have been rebuilt.
            Dim var_lstTasks = From var_datTasks In
                      AppState.Project.Tasks Where var_datTasks.Progress = byPROGRESS
            '-------------------------------------------------------------------------
            'impostazione delle colonne nella tabella delle attività
            '-------------------------------------------------------------------------
            dgvTODO.SuspendLayout()
            dgvTODO.Rows.Clear()
            dgvTODO.Columns.Clear()
            Dim var_intWIDTH As Integer = 0
            ' The summary column is sized to the full client width minus one. The other columns
            ' are fixed at 100 or 50 px.
            var_intWIDTH = dgvTODO.ClientSize.Width
            ' The first string passed to AddTextColumn is later used to look the cell up by column
            ' name in the row loop. Both places use the same StringTable calls, so they must stay
            ' in step.
            AppHelpers.AddTextColumn(dgvTODO, StringTable.GetString295(), StringTable.GetString295(), 100, False)
            AppHelpers.AddTextColumn(dgvTODO, StringTable.GetString296(), StringTable.GetString296(), 100, False)
            AppHelpers.AddTextColumn(dgvTODO, StringTable.GetString297(), StringTable.GetString297(), var_intWIDTH - 1, True)
            AppHelpers.AddTextColumn(dgvTODO, StringTable.GetString298(), StringTable.GetString299(), 100, False)
            AppHelpers.AddTextColumn(dgvTODO, StringTable.GetString300(), StringTable.GetString300(), 100, False)
            AppHelpers.AddTextColumn(dgvTODO, StringTable.GetString301(), StringTable.GetString302(), 100, False)
            AppHelpers.AddTextColumn(dgvTODO, StringTable.GetString303(), StringTable.GetString304(), 50, False)
            AppHelpers.AddTextColumn(dgvTODO, StringTable.GetString305(), StringTable.GetString305(), 100, False)
            AppHelpers.AddTextColumn(dgvTODO, StringTable.GetString306(), StringTable.GetString306(), 100, False)
            AppHelpers.AddTextColumn(dgvTODO, StringTable.GetString307(), StringTable.GetString81(), 50, False)
            AppHelpers.AddTextColumn(dgvTODO, StringTable.GetString308(), StringTable.GetString81(), 50, False)
            AppHelpers.AddTextColumn(dgvTODO, StringTable.GetString309(), StringTable.GetString81(), 50, False)
            AppHelpers.AddTextColumn(dgvTODO, StringTable.GetString310(), StringTable.GetString81(), 50, False)
            AppHelpers.AddTextColumn(dgvTODO, StringTable.GetString311(), StringTable.GetString81(), 50, False)
            AppHelpers.AddTextColumn(dgvTODO, StringTable.GetString312(), StringTable.GetString81(), 50, False)
            AppHelpers.AddTextColumn(dgvTODO, StringTable.GetString313(), StringTable.GetString81(), 50, False)
            AppHelpers.AddTextColumn(dgvTODO, StringTable.GetString314(), StringTable.GetString81(), 50, False)
            AppHelpers.AddTextColumn(dgvTODO, StringTable.GetString315(), StringTable.GetString81(), 50, False)
            AppHelpers.AddTextColumn(dgvTODO, StringTable.GetString316(), StringTable.GetString81(), 50, False)
            AppHelpers.AddTextColumn(dgvTODO, StringTable.GetString317(), StringTable.GetString81(), 50, False)
            AppHelpers.AddTextColumn(dgvTODO, StringTable.GetString318(), StringTable.GetString81(), 50, False)
            AppHelpers.AddTextColumn(dgvTODO, StringTable.GetString319(), StringTable.GetString81(), 50, False)
            AppHelpers.AddTextColumn(dgvTODO, StringTable.GetString320(), StringTable.GetString81(), 50, False)
            AppHelpers.AddTextColumn(dgvTODO, StringTable.GetString321(), StringTable.GetString81(), 50, False)
            AppHelpers.AddTextColumn(dgvTODO, StringTable.GetString322(), StringTable.GetString81(), 50, False)
            AppHelpers.AddTextColumn(dgvTODO, StringTable.GetString323(), StringTable.GetString81(), 50, False)
            AppHelpers.AddTextColumn(dgvTODO, StringTable.GetString324(), StringTable.GetString81(), 50, False)
            intROW = 0
            For Each objTASK In var_lstTasks
                ' Rows.Add returns the new row's index, and that index is used for every cell
                ' written in this iteration.
                intROW = dgvTODO.Rows.Add()
                dgvTODO.Rows(intROW).Cells(StringTable.GetString295()).Value = objTASK.ID
                dgvTODO.Rows(intROW).Cells(StringTable.GetString296()).Value = objTASK.IDP
                '
                strSTRING = String.Empty
                ' The summary follows the board cell layout (subject, resource, duration) but uses
                ' Environment.NewLine and its own suffix strings, GetString325 for exactly 1 day
                ' and GetString101 otherwise.
                strSTRING &= objTASK.Subject & System.Environment.NewLine
                strSTRING &= objTASK.Resource & System.Environment.NewLine
                strSTRING &= objTASK.DurationDays.ToString
                If objTASK.DurationDays = 1 Then
                    strSTRING &= StringTable.GetString325()
                Else
                    strSTRING &= StringTable.GetString101()
                End If
                dgvTODO.Rows(intROW).Cells(StringTable.GetString297()).Value = strSTRING
                '
                dgvTODO.Rows(intROW).Cells(StringTable.GetString298()).Value = objTASK.StartDate
                dgvTODO.Rows(intROW).Cells(StringTable.GetString300()).Value = objTASK.DurationDays.ToString
                dgvTODO.Rows(intROW).Cells(StringTable.GetString301()).Value = objTASK.EndDate
                dgvTODO.Rows(intROW).Cells(StringTable.GetString303()).Value = objTASK.IsMilestone.ToString
                ' Progress is shown as its number followed by GetString103. Tabella_PrintPage
                ' appends the same suffix to one of its cell types.
                dgvTODO.Rows(intROW).Cells(StringTable.GetString305()).Value = objTASK.Progress.ToString & StringTable.GetString103()
                dgvTODO.Rows(intROW).Cells(StringTable.GetString306()).Value = objTASK.Resource
                '
                dgvTODO.Rows(intROW).Cells(StringTable.GetString297()).Style.BackColor = objTASK.TaskColor
                intROW += 1
            Next
            dgvTODO.ResumeLayout()
        End If
    End Sub

    ''' <summary>
    ''' Routine che gestisce l'evento di formattazione di una cella della griglia
    ''' </summary>
    Private Sub dgvBOARD_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles dgvBOARD.CellFormatting
        ' Outside column 0, the selection colours are set to the cell's normal colours. A selected
        ' task cell therefore keeps its task colour, while column 0 keeps the DodgerBlue selection
        ' set in ImpostaGriglia.
        If Not e.ColumnIndex = 0 Then
            e.CellStyle.SelectionBackColor = e.CellStyle.BackColor
            e.CellStyle.SelectionForeColor = e.CellStyle.ForeColor
        End If
    End Sub

    ''' <summary>
    ''' Sets PrnDoc to landscape colour pages with 30-unit margins (hundredths of an inch in
    ''' System.Drawing.Printing) and shows it in the preview dialog. It prints to the printer only
    ''' when the dialog returns OK.
    ''' </summary>
    Private Sub btPRINT_Click(sender As Object, e As EventArgs) Handles btPRINT.Click
        '-------------------------------------------------------------------------
        'variabili
        '-------------------------------------------------------------------------
        Dim offsets As New System.Drawing.Printing.Margins(30, 30, 30, 30)
        '-------------------------------------------------------------------------
        'Impostazione della stampante
        '-------------------------------------------------------------------------
        PrnPrevDiag.Document = PrnDoc
        ' With OriginAtMargins False, the Graphics origin stays at the page corner, so PrintPage
        ' places everything from e.MarginBounds.
        PrnDoc.OriginAtMargins = False
        ' Margins, orientation and colour are set both on the printer's default page settings and
        ' on the document's own DefaultPageSettings.
        PrnDoc.PrinterSettings.DefaultPageSettings.Margins = offsets
        PrnDoc.PrinterSettings.DefaultPageSettings.Landscape = True
        PrnDoc.PrinterSettings.DefaultPageSettings.Color = True
        PrnDoc.DefaultPageSettings.Landscape = True
        PrnDoc.DefaultPageSettings.Margins = offsets
        PrnDoc.DefaultPageSettings.Color = True
        PrnDoc.DocumentName = StringTable.GetString82()
        '-------------------------------------------------------------------------
        'Attivazione variabili globali
        '-------------------------------------------------------------------------
        intCURRENTROW = 0
        ' The print position is rewound here as well as in BeginPrint. The preview and the real
        ' print are two separate runs that each render every page.
        bolMustStartNewPage = True
        '-------------------------------------------------------------------------
        'Stampa Griglia
        '-------------------------------------------------------------------------
        If Me.PrnPrevDiag.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Starts a second run after the preview closes with OK. BeginPrint rewinds the
            ' position again, so the printed copy starts at row 0.
            PrnDoc.Print()
        End If
    End Sub
    ''' <summary>
    ''' Raised once per print run, before its first PrintPage call.
    ''' </summary>
    Private Sub PrnDoc_BeginPrint(sender As Object, e As Drawing.Printing.PrintEventArgs) Handles PrnDoc.BeginPrint
        ' Every run, the preview's and then the printer's, starts again at row 0 with a header.
        intCURRENTROW = 0 : bolMustStartNewPage = True
    End Sub
    ''' <summary>
    ''' Appends three ReportWriter parts to one StringBuilder in order: a text block, the project
    ''' name with a label and the configured logo, then a footer. It returns the joined text.
    ''' </summary>
    Private Function GeneraReport() As String
        Dim var_objSTRING As New Text.StringBuilder
        ReportWriter.AppendText(var_objSTRING, StringTable.GetString201())
        ReportWriter.AppendLabeledImage(var_objSTRING, AppState.Project.Name, StringTable.GetString271(), AppState.Config.Logo)
        ReportWriter.AppendFooter(var_objSTRING)
        Return var_objSTRING.ToString
    End Function
    ''' <summary>
    ''' Routine che gestisce lo switch della modalità view bolFULL_VIEW
    ''' </summary>
    ''' <param name="sender">Oggetto che innesca l'evento.</param>
    ''' <param name="e">Argomanti dell'evento.</param>
    Private Sub btFULL_Click(sender As Object, e As EventArgs) Handles btFULL.Click
        ' Flips the layout and rebuilds at once. Columns, rows, tags and colours all come back
        ' through AggiornaDati.
        bolFULLVIEW = Not bolFULLVIEW : AggiornaDati(bolFULLVIEW)
    End Sub
    ''' <summary>
    ''' Routine che gestisce l'evento aumento zoom della griglia
    ''' </summary>
    Private Sub btZOOM_IN_Click(sender As Object, e As EventArgs) Handles btZOOM_IN.Click
        ' Zoom in adds 10 px up to a ceiling of 300. For example, 295 → 305 is clamped to 300. The
        ' rebuild then applies the new height to every filled row.
        intRowHeight += 10
        If intRowHeight > 300 Then intRowHeight = 300
        AggiornaDati(bolFULLVIEW)
    End Sub
    ''' <summary>
    ''' Routine che gestisce l'evento diminuzione zoom della griglia
    ''' </summary>
    Private Sub btZOOM_OUT_Click(sender As Object, e As EventArgs) Handles btZOOM_OUT.Click
        ' Zoom out removes 10 px down to a floor of 80. For example, 85 → 75 is clamped to 80.
        intRowHeight -= 10
        If intRowHeight < 80 Then intRowHeight = 80
        AggiornaDati(bolFULLVIEW)
    End Sub
    ''' <summary>
    ''' Routine che gestisce l'evento di doppio click su una cella della griglia
    ''' </summary>
    ''' <param name="sender">Oggetto che innesca la routine</param>
    ''' <param name="e">Parametri aggiuntivi dell'oggetto che innesca la routine</param>
    Private Sub dgvBOARD_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvBOARD.CellDoubleClick
        '-------------------------------------------------------------------------
        'variabili
        '-------------------------------------------------------------------------
        Dim intROW As Integer = 0
        Dim intCOLUMN As Integer = 0
        Dim strTaskID As String = String.Empty
        '-------------------------------------------------------------------------
        'controlli preliminari
        '-------------------------------------------------------------------------
        If e.RowIndex = -1 Then Exit Sub
        If e.ColumnIndex = -1 Then Exit Sub
        '-------------------------------------------------------------------------
        'analisi
        '-------------------------------------------------------------------------
        intROW = e.RowIndex
        intCOLUMN = e.ColumnIndex
        Try
            ' Only cells filled by CaricagriglieTask carry a Tag. On an empty cell the Tag is
            ' Nothing, ToString throws, and the Catch turns that into an empty ID, so nothing
            ' opens.
            strTaskID = dgvBOARD.Item(intCOLUMN, intROW).Tag.ToString
        Catch ex As Exception
            strTaskID = String.Empty
        End Try
        ' Passes the task ID to AppHelpers.OpenOrActivateForm together with the form key from
        ' GetString62.
        If Not strTaskID = String.Empty Then AppHelpers.OpenOrActivateForm(StringTable.GetString62(), True, True, strTaskID)
    End Sub
    Private Sub Grid_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs)
    End Sub
    ''' <summary>
    ''' Routine che gestisce l'evento di stampa
    ''' https://docs.microsoft.com/it-it/dotnet/visual-basic/developing-apps/programming/computer-resources/how-to-print-data-from-a-datagridview-control
    ''' </summary>
    ''' <param name="sender">Oggetto che innesca la routine</param>
    ''' <param name="e">Parametri aggiuntivi dell'oggetto che innesca la routine</param>
    Private Sub Tabella_PrintPage(ByVal sender As Object, ByVal e As Drawing.Printing.PrintPageEventArgs) Handles PrnDoc.PrintPage
        '-------------------------------------------------------------------------
        'variabili
        '-------------------------------------------------------------------------
        Dim strFormat As New StringFormat(StringFormatFlags.LineLimit)
        Dim rowHeaderHeight As Integer = 0
        Dim xColumnHeaderWidth As Integer = 0
        Dim yColumnHeaderHeight As Integer = 0
        Dim rowHeight As Integer = 0
        Dim Columns As Integer = 0
        Dim intROWIndex As Integer = 0
        Dim TopMargin As Integer = e.MarginBounds.Top
        '-------------------------------------------------------------------------
        'controlli preliminari
        '-------------------------------------------------------------------------
        xColumnHeaderWidth = dgvBOARD.Width
        rowHeaderHeight = e.MarginBounds.Width
        rowHeight = intRowHeight
        ' The printed row height is the zoom height capped at 100. For example, 200 prints as 100
        ' and 90 stays 90.
        If rowHeight > 100 Then rowHeight = 100
        '-------------------------------------------------------------------------
        'DISEGNO INTESTAZIONE
        '-------------------------------------------------------------------------
        strFormat.LineAlignment = StringAlignment.Center
        strFormat.Trimming = StringTrimming.EllipsisCharacter
        ' The header is drawn only at the start of a page and only while rows remain. The current
        ' row's cells are used just for their visible widths, and each box shows the column's
        ' HeaderText on light grey.
        If bolMustStartNewPage = True AndAlso intCURRENTROW < dgvBOARD.RowCount Then
            Dim objROW As DataGridViewRow = dgvBOARD.Rows(intCURRENTROW)
            Dim xColumnHeaders As Integer = e.MarginBounds.Left
            For Each objCELL As DataGridViewCell In objROW.Cells
                If objCELL.Visible Then
                    Dim szCELL As Size = objCELL.Size
                    Columns = CInt((szCELL.Width * rowHeaderHeight) / xColumnHeaderWidth)
                    Dim objRECT As Rectangle = New Rectangle(xColumnHeaders, TopMargin, Columns, rowHeight)
                    e.Graphics.FillRectangle(Brushes.LightGray, objRECT)
                    e.Graphics.DrawRectangle(Pens.Black, objRECT)
                    Select Case dgvBOARD.Columns(objCELL.ColumnIndex).DefaultCellStyle.Alignment
                        Case DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.BottomRight
                            strFormat.Alignment = StringAlignment.Far
                            ' Right-aligned text is nudged 1 unit left and left-aligned text 2
                            ' units right. Centred text stays in place.
                            objRECT.Offset(-1, 0)
                        Case DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.BottomCenter
                            strFormat.Alignment = StringAlignment.Center
                        Case Else
                            strFormat.Alignment = StringAlignment.Near
                            objRECT.Offset(2, 0)
                    End Select
                    e.Graphics.DrawString(dgvBOARD.Columns(objCELL.ColumnIndex).HeaderText, dgvBOARD.Font, Brushes.Black, objRECT, strFormat)
                    xColumnHeaders += objRECT.Width
                    yColumnHeaderHeight = Math.Max(yColumnHeaderHeight, rowHeight)
                End If
            Next
            ' The body starts under the header band.
            TopMargin += yColumnHeaderHeight
        End If
        ' Cleared so that the rows drawn on this page are not preceded by another header.
        bolMustStartNewPage = False
        '-------------------------------------------------------------------------
        'DISEGNO RIGHE DELLA TABELLA
        '-------------------------------------------------------------------------
        For intROWIndex = intCURRENTROW To dgvBOARD.RowCount - 1 Step 1
            If dgvBOARD.Rows(intROWIndex).IsNewRow Then Exit For
            Dim objROW As DataGridViewRow = dgvBOARD.Rows(intROWIndex)
            Dim xColumnHeaders As Integer = e.MarginBounds.Left
            yColumnHeaderHeight = 0
            xColumnHeaders = e.MarginBounds.Left
            For Each objCELL As DataGridViewCell In objROW.Cells
                If objCELL.Visible Then
                    Dim szCELL As Size = objCELL.Size
                    Columns = CInt((szCELL.Width * rowHeaderHeight) / xColumnHeaderWidth)
                    Dim objRECT As Rectangle = New Rectangle(xColumnHeaders, TopMargin, Columns, rowHeight)
                    e.Graphics.DrawRectangle(Pens.Black, objRECT)
                    ' Cells are sorted by their run-time type name, compared with string-table
                    ' entries. One type is drawn as an image stretched into the cell box, one as
                    ' its Value with the GetString103 suffix, and one as FormattedValue using the
                    ' column alignment. Any other type gets only its border.
                    If Not objCELL.GetType().Name = StringTable.GetString326() Then
                        If objCELL.GetType().Name = StringTable.GetString327() Then
                            e.Graphics.DrawString(objCELL.Value.ToString & StringTable.GetString103(), dgvBOARD.Font, Brushes.Black, objRECT, strFormat)
                        ElseIf objCELL.GetType().Name = StringTable.GetString328() Then
                            Select Case dgvBOARD.Columns(objCELL.ColumnIndex).DefaultCellStyle.Alignment
                                Case DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.BottomRight
                                    strFormat.Alignment = StringAlignment.Far
                                    objRECT.Offset(-1, 0)
                                Case DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.BottomCenter
                                    strFormat.Alignment = StringAlignment.Center
                                Case Else
                                    strFormat.Alignment = StringAlignment.Near
                                    objRECT.Offset(2, 0)
                            End Select
                            e.Graphics.DrawString(objCELL.FormattedValue.ToString, dgvBOARD.Font, Brushes.Black, objRECT, strFormat)
                        End If
                    Else
                        Dim var_objRECTANGLE As New Rectangle(objCELL.ContentBounds.X, objCELL.ContentBounds.Y, objCELL.ContentBounds.Width, objCELL.ContentBounds.Height)
                        Dim var_objSIZE As Size = CType(objCELL.FormattedValue, Image).Size
                        ' The image is scaled to fill the printed cell rectangle.
                        e.Graphics.DrawImage(CType(objCELL.FormattedValue, Image), objRECT)
                    End If
                    xColumnHeaders += objRECT.Width
                    yColumnHeaderHeight = Math.Max(yColumnHeaderHeight, rowHeight)
                End If
            Next
            ' The row is drawn before the break test, so each page holds at least one row.
            TopMargin += yColumnHeaderHeight
            intCURRENTROW = intROWIndex + 1
            ' After advancing, if one more row would cross the bottom margin, the page ends with
            ' HasMorePages set and the next call resumes at intCURRENTROW. For example, with a
            ' bottom of 800 and rows of 100, a top of 750 breaks because 750+100 > 800.
            If TopMargin + yColumnHeaderHeight > e.MarginBounds.Bottom Then
                e.HasMorePages = True : bolMustStartNewPage = True
                ' strFormat is disposed on both exit paths: here on a page break, and at the end
                ' after the footer.
                strFormat.Dispose()
                Exit Sub
            End If
        Next
        '-------------------------------------------------------------------------
        'DISEGNO INTESTAZIONE PAGINA
        '-------------------------------------------------------------------------
        e.Graphics.DrawRectangle(Pens.LightGray, e.MarginBounds)
        Dim footerFont As New Font(StringTable.GetString152(), 10, FontStyle.Regular)
        ' The footer is measured so that its bottom edge sits on the bottom margin.
        Dim stringSize As SizeF = e.Graphics.MeasureString(StringTable.GetString329(), footerFont)
        e.Graphics.DrawString(StringTable.GetString329(), footerFont, Brushes.Black, e.MarginBounds.X, e.MarginBounds.Bottom - stringSize.Height)
        footerFont.Dispose()
        strFormat.Dispose()
    End Sub
    Private Sub MaterialGrid_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Every resize rebuilds the whole board, so the equal column widths follow the new client
        ' width. Invalidate(True) repaints the grid's child controls as well.
        AggiornaDati(bolFULLVIEW) : dgvBOARD.Invalidate(True)
    End Sub
    Private Sub MaterialGrid_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
    End Sub
#End Region
End Class
