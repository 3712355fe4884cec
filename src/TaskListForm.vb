' Shows one kind of project data in a single grid, chosen by the form's Tag: tasks, resources,
' groups or categories, or, for any other non-empty Tag, only the tasks whose subject contains
' that text. On load the Tag is copied into SHOW_BY, and zmDATAGRID_SHOW_BY styles the grid and
' calls the matching fill method. The same dispatch runs again each time the project raises
' PropertyChanged, so the grid follows edits made elsewhere. The click handlers read the clicked
' row's ID column and either remember it for the current mode or open another form. The Up and
' Down buttons move the remembered task and rebuild the grid. Printing draws the grid page by
' page, and NumberofRowPrinted and FirstPage carry its progress from one PrintPage call to the
' next.
Imports System.Text
Imports MyGANTT.NORREMEX.clsCLASSES

Partial Class TaskListForm

    ''' <summary>
    ''' Upper-cased copy of the form's Tag. Every branch in this class compares it against
    ''' StringTable values to decide what to show, what a click does and what the report heading is.
    ''' An empty value means nothing is loaded and clicks do nothing.
    ''' </summary>
    Private SHOW_BY As String = String.Empty
    ''' <summary>
    ''' Last ID clicked while in the mode whose tag matches GetString343. It stays empty until such
    ''' a click happens, and the Up and Down handlers do nothing while it is empty.
    ''' </summary>
    Private SelectedObjectID_TASK As String = String.Empty
    Private SelectedObjectID_RESOURCE As String = String.Empty
    Private SelectedObjectID_GROUP As String = String.Empty
    Private SelectedObjectID_CATEGORY As String = String.Empty
    ''' <summary>
    ''' Index of the next grid row to print. It persists between PrintPage calls so that a new page
    ''' resumes where the previous one stopped.
    ''' </summary>
    Private NumberofRowPrinted As Integer = 0
    ''' <summary>
    ''' When True, the next PrintPage call draws the column header band first. PrintPage sets it
    ''' again whenever it requests another page, so every page gets headers.
    ''' </summary>
    Private FirstPage As Boolean = True
    ''' <summary>
    ''' Resource list with totals as returned by AppHelpers.GetResourcesWithTotals, kept from the
    ''' last resource-mode refresh.
    ''' </summary>
    Private klResources As List(Of clsResource)

#Region "FORM EVENTS"

    ''' <summary>
    ''' Case-insensitive substring match: both sides are lowercased. For example, a Tag of "design"
    ''' reaches here as "DESIGN" and still matches a subject like "Detailed Design Review". An empty
    ''' SearchText matches every task, because Contains("") is true.
    ''' </summary>
    Public Sub FilterTasksBySubject(ByVal SearchText As String)

        Dim kTASKs As New List(Of clsTask)
        Dim kQuery As IEnumerable(Of clsTask) = From kTASK In AppState.Project.Tasks _
                                                Where kTASK.Subject.ToLower().Contains(SearchText.ToLower()) _
                                                Select kTASK

        ' The LINQ query is deferred, so ToList runs it here and hands the grid a fixed snapshot
        ' of the matching tasks.
        kTASKs = kQuery.ToList()

        Call lmDATAGRID_SHOW_TASK(kTASKs)

        ' Reordering works on the project's full task list, so the move buttons are disabled while
        ' only a filtered subset is shown.
        UpButton.Enabled = False
        DownButton.Enabled = False

    End Sub

    Private Sub lmLOAD(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load

        ' The window caption set here is overwritten by zmDATAGRID_SHOW_BY in the task, resource
        ' and search modes. In the group and category modes it is left as set here.
        Me.Icon = AppIcons.AppIcon
        Me.Text = AppHelpers.BuildLabel() & StringTable.GetString342()
        Me.BackColor = AppState.GridBackColor

        ' Processes pending window messages so the icon, caption and colour can paint before the
        ' grid is built, which may take a while.
        System.Windows.Forms.Application.DoEvents()

        ' After this subscription, any project change re-runs the whole mode dispatch. The handler
        ' is removed in lmFORM_CLOSE so the project no longer calls back into a closed form.
        AddHandler AppState.Project.PropertyChanged, AddressOf myeProjectPropertyChanged

        Call AppHelpers.EnableDoubleBuffering(ListGrid)

        SelectedObjectID_TASK = String.Empty
        SelectedObjectID_RESOURCE = String.Empty

        ' A Tag that is Nothing makes ToString throw. The Catch turns that into an empty SHOW_BY,
        ' so the form opens with an empty grid instead of failing.
        Try
            SHOW_BY = Me.Tag.ToString.ToUpper

        Catch ex As Exception
            SHOW_BY = String.Empty

        End Try

        Call zmDATAGRID_SHOW_BY()

    End Sub

    ''' <summary>
    ''' Central refresh, called on load and on every project change. It re-applies the grid styling
    ''' and then rebuilds columns and rows for the current SHOW_BY. The TitleLabel text set in the
    ''' task and resource branches is only provisional, because those fill methods replace it with a
    ''' row count.
    ''' </summary>
    Private Sub zmDATAGRID_SHOW_BY()

        Call lmINIT(ListGrid)

        If SHOW_BY = StringTable.GetString343() Then
            UpButton.Visible = True
            DownButton.Visible = True
            TitleLabel.Text = StringTable.GetString344()

            Me.Text = AppHelpers.BuildLabel() & StringTable.GetString345()

            Call lmDATAGRID_SHOW_TASK(AppState.Project.Tasks)

        ElseIf SHOW_BY = StringTable.GetString346() Then
            UpButton.Visible = False
            DownButton.Visible = False
            TitleLabel.Text = StringTable.GetString347()

            Me.Text = AppHelpers.BuildLabel() & StringTable.GetString348()

            ' Totals are recomputed on every refresh, so cost, duration and task counts reflect
            ' the latest project state.
            klResources = AppHelpers.GetResourcesWithTotals()
            Call lmDATAGRID_SHOW_RESOURCE(klResources)

        ElseIf SHOW_BY = StringTable.GetString349() Then
            UpButton.Visible = False
            DownButton.Visible = False
            TitleLabel.Text = StringTable.GetString350()

            Call lmDATAGRID_SHOW_GROUP(AppState.Project.Groups)

        ElseIf SHOW_BY = StringTable.GetString351() Then
            UpButton.Visible = False
            DownButton.Visible = False
            TitleLabel.Text = StringTable.GetString352()

            Call lmDATAGRID_SHOW_CATEGORY(AppState.Project.Categories)

        ElseIf SHOW_BY = String.Empty Then

        Else
            Me.Text = AppHelpers.BuildLabel() & StringTable.GetString353()

            Call FilterTasksBySubject(SHOW_BY)

        End If

    End Sub

    Private Sub myeProjectPropertyChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        Call zmDATAGRID_SHOW_BY()

    End Sub

    ''' <summary>
    ''' Styles the grid for read-only browsing with whole-row selection. It does not add columns;
    ''' each fill method clears and recreates those.
    ''' </summary>
    Private Sub lmINIT(ByRef dgv As DataGridView)

        dgv.AllowUserToAddRows = False
        dgv.AllowUserToDeleteRows = False
        dgv.AllowUserToOrderColumns = False
        dgv.AllowUserToResizeColumns = False
        dgv.AllowUserToResizeRows = False
        dgv.AllowDrop = False
        dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        ' Header BackColor and ForeColor only take effect once visual styles are turned off for
        ' headers, which is why this flag is set before the header colours.
        dgv.EnableHeadersVisualStyles = False

        dgv.ColumnHeadersDefaultCellStyle.BackColor = Color.Gainsboro
        dgv.ColumnHeadersDefaultCellStyle.ForeColor = Color.Black
        dgv.ColumnHeadersDefaultCellStyle.Font = New Font(StringTable.GetString152(), 13, FontStyle.Bold)
        dgv.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.True
        dgv.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgv.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
        dgv.ColumnHeadersHeight = 50
        dgv.ColumnHeadersVisible = True

        dgv.RowHeadersDefaultCellStyle.BackColor = Color.Gainsboro
        dgv.RowHeadersDefaultCellStyle.ForeColor = Color.Black
        dgv.RowHeadersDefaultCellStyle.Font = New Font(StringTable.GetString152(), 13, FontStyle.Regular)
        dgv.RowHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
        dgv.RowHeadersWidth = 25
        dgv.RowHeadersVisible = True

        dgv.RowsDefaultCellStyle.ForeColor = Color.Black
        dgv.RowsDefaultCellStyle.Font = New Font(StringTable.GetString152(), 13, FontStyle.Regular)
        dgv.RowsDefaultCellStyle.BackColor = Color.White
        dgv.RowsDefaultCellStyle.SelectionBackColor = Color.DodgerBlue
        dgv.RowsDefaultCellStyle.SelectionForeColor = Color.White

    End Sub


    ''' <summary>
    ''' Rebuilds the grid with one row per category. Cells are looked up by the first string passed
    ''' to AddAutoFillColumn, so that string acts as the column key. The third column is created but
    ''' not filled by this loop.
    ''' </summary>
    Private Sub lmDATAGRID_SHOW_CATEGORY(ByVal CATEGORIES As List(Of clsCategory))

        Dim NewRowIDX As Integer = 0
        Dim kCATEGORY As clsCategory = Nothing

        Call ListGrid.SuspendLayout()

        ListGrid.Rows.Clear()
        ListGrid.Columns.Clear()

        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString295(), StringTable.GetString295(), 100, False, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString354(), StringTable.GetString354(), 200, True, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString355(), StringTable.GetString356(), 100, False, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString314(), StringTable.GetString314(), 100, True, True)

        NewRowIDX = 0

        For Each kCATEGORY In CATEGORIES

            ' Rows.Add returns the new row's index, so NewRowIDX is reassigned at the top of every
            ' pass. The increment at the end of the loop has no effect on the next row.
            NewRowIDX = ListGrid.Rows.Add()

            ListGrid.Rows(NewRowIDX).Cells(StringTable.GetString295()).Value = kCATEGORY.ID
            ListGrid.Rows(NewRowIDX).Cells(StringTable.GetString354()).Value = kCATEGORY.Name
            ListGrid.Rows(NewRowIDX).Cells(StringTable.GetString314()).Value = kCATEGORY.Note

            ListGrid.Rows(NewRowIDX).Height = 50

            NewRowIDX = NewRowIDX + 1

        Next

        Call ListGrid.ResumeLayout()

    End Sub

    ''' <summary>
    ''' Same layout and filling as the category list, using the project's groups. The ID, name and
    ''' note go into the columns keyed by GetString295, GetString354 and GetString314.
    ''' </summary>
    Private Sub lmDATAGRID_SHOW_GROUP(ByVal GROUPS As List(Of clsGroup))

        Dim NewRowIDX As Integer = 0
        Dim kGROUP As clsGroup = Nothing

        Call ListGrid.SuspendLayout()

        ListGrid.Rows.Clear()
        ListGrid.Columns.Clear()

        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString295(), StringTable.GetString295(), 100, False, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString354(), StringTable.GetString354(), 200, True, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString355(), StringTable.GetString356(), 100, False, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString314(), StringTable.GetString314(), 100, True, True)

        NewRowIDX = 0

        For Each kGROUP In GROUPS

            NewRowIDX = ListGrid.Rows.Add()

            ListGrid.Rows(NewRowIDX).Cells(StringTable.GetString295()).Value = kGROUP.ID
            ListGrid.Rows(NewRowIDX).Cells(StringTable.GetString354()).Value = kGROUP.Name
            ListGrid.Rows(NewRowIDX).Cells(StringTable.GetString314()).Value = kGROUP.Note

            ListGrid.Rows(NewRowIDX).Height = 50

            NewRowIDX = NewRowIDX + 1

        Next

        Call ListGrid.ResumeLayout()

    End Sub

    ''' <summary>
    ''' Rebuilds the grid with one row per resource, showing unit cost, total cost, total duration
    ''' and task count. Money values are formatted with the pattern from GetString367. Afterwards
    ''' the title shows how many rows were added.
    ''' </summary>
    Private Sub lmDATAGRID_SHOW_RESOURCE(ByVal RESOURCE As List(Of clsResource))

        Dim NewRowIDX As Integer = 0

        Call ListGrid.SuspendLayout()

        ListGrid.Rows.Clear()
        ListGrid.Columns.Clear()

        Dim kRESOURCE As clsResource

        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString295(), StringTable.GetString295(), 100, False, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString354(), StringTable.GetString306(), 300, True, True)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString357(), StringTable.GetString265(), 140, True, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString308(), StringTable.GetString308(), 50, False, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString358(), StringTable.GetString359(), 50, False, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString313(), StringTable.GetString313(), 50, False, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString360(), StringTable.GetString360(), 100, False, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString361(), StringTable.GetString356(), 50, False, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString362(), StringTable.GetString363(), 140, True, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString364(), StringTable.GetString365(), 140, True, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString366(), StringTable.GetString366(), 50, False, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString217(), StringTable.GetString217(), 100, True, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString314(), StringTable.GetString314(), 200, True, False)

        ListGrid.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        ListGrid.Columns(StringTable.GetString314()).DefaultCellStyle.WrapMode = DataGridViewTriState.True

        ' With AllCells auto-sizing, rows grow to fit the wrapped note text.
        ListGrid.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells

        NewRowIDX = 0

        For Each kRESOURCE In RESOURCE

            ' Resources whose Name equals GetString75 are left out of the grid and out of the
            ' count shown in the title.
            If kRESOURCE.Name <> StringTable.GetString75() Then

                NewRowIDX = ListGrid.Rows.Add()

                ListGrid.Rows(NewRowIDX).Cells(StringTable.GetString295()).Value = kRESOURCE.ID
                ListGrid.Rows(NewRowIDX).Cells(StringTable.GetString354()).Value = kRESOURCE.Name
                ListGrid.Rows(NewRowIDX).Cells(StringTable.GetString357()).Value = kRESOURCE.UnitCost.ToString(StringTable.GetString367())
                ListGrid.Rows(NewRowIDX).Cells(StringTable.GetString314()).Value = kRESOURCE.Note
                ListGrid.Rows(NewRowIDX).Cells(StringTable.GetString362()).Value = kRESOURCE.TotalCost.ToString(StringTable.GetString367())
                ListGrid.Rows(NewRowIDX).Cells(StringTable.GetString364()).Value = kRESOURCE.TotalDurationDays.ToString()
                ListGrid.Rows(NewRowIDX).Cells(StringTable.GetString217()).Value = kRESOURCE.TotalTasks.ToString()
                ListGrid.Rows(NewRowIDX).Height = 50

                ' After the last added row, NewRowIDX equals that row's index plus one, which is
                ' the number of rows shown. For example, with 5 resources of which one is skipped,
                ' the last added index is 3, so the title reports 4. A skipped final resource does
                ' not change the value, and with no rows added it stays 0.
                NewRowIDX = NewRowIDX + 1

            End If

        Next

        TitleLabel.Text = StringTable.GetString368() & NewRowIDX.ToString & StringTable.GetString369()

        Call ListGrid.ResumeLayout()

    End Sub

    ''' <summary>
    ''' Rebuilds the full task grid. The fixed columns hold the task data. The many narrow columns
    ''' keyed GetString307 to GetString324 all share the header GetString81 and are not filled here.
    ''' The title then reports the number of tasks listed.
    ''' </summary>
    Private Sub lmDATAGRID_SHOW_TASK(ByVal TASKs As List(Of clsTask))

        Dim NewRowIDX As Integer = 0

        Call ListGrid.SuspendLayout()

        ListGrid.Rows.Clear()
        ListGrid.Columns.Clear()

        Dim kTASK As clsTask

        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString295(), StringTable.GetString295(), 100, False, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString296(), StringTable.GetString296(), 100, False, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString297(), StringTable.GetString297(), 400, True, True)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString298(), StringTable.GetString299(), 110, True, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString301(), StringTable.GetString302(), 110, True, False)

        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString370(), StringTable.GetString215(), 50, True, False)
        ' The image, priority and progress columns come from dedicated helpers, and the PrintPage
        ' handler treats some cell types differently when drawing.
        Call AppHelpers.AddImageColumn(ListGrid, StringTable.GetString303(), StringTable.GetString304(), 100, True)
        Call AppHelpers.AddPriorityColumn(ListGrid, StringTable.GetString318(), StringTable.GetString318(), 80, True)
        Call AppHelpers.AddProgressColumn(ListGrid, StringTable.GetString305(), StringTable.GetString305(), 150, True)

        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString306(), StringTable.GetString306(), 150, True, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString311(), StringTable.GetString311(), 200, False, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString371(), StringTable.GetString371(), 200, False, False)

        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString307(), StringTable.GetString81(), 50, False, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString308(), StringTable.GetString81(), 50, False, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString309(), StringTable.GetString81(), 50, False, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString310(), StringTable.GetString81(), 50, False, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString312(), StringTable.GetString81(), 50, False, False)

        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString313(), StringTable.GetString81(), 50, False, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString314(), StringTable.GetString81(), 50, False, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString315(), StringTable.GetString81(), 50, False, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString316(), StringTable.GetString81(), 50, False, False)

        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString317(), StringTable.GetString81(), 50, False, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString319(), StringTable.GetString81(), 50, False, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString320(), StringTable.GetString81(), 50, False, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString321(), StringTable.GetString81(), 50, False, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString322(), StringTable.GetString81(), 50, False, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString323(), StringTable.GetString81(), 50, False, False)
        Call AppHelpers.AddAutoFillColumn(ListGrid, StringTable.GetString324(), StringTable.GetString81(), 50, False, False)

        ' NOT SORTABLE

        Dim kCol As DataGridViewColumn

        ' Sorting is switched off so the displayed order always matches the list order. The Up and
        ' Down handlers depend on that order when they move a task and rebuild the grid.
        For Each kCol In ListGrid.Columns
            kCol.SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        ' ROWs Content
        NewRowIDX = 0

        For Each kTASK In TASKs

            NewRowIDX = ListGrid.Rows.Add()

            ListGrid.Rows(NewRowIDX).Cells(StringTable.GetString295()).Value = kTASK.ID
            ListGrid.Rows(NewRowIDX).Cells(StringTable.GetString296()).Value = kTASK.IDP
            ListGrid.Rows(NewRowIDX).Cells(StringTable.GetString297()).Value = kTASK.Subject

            ' StartDate and EndDate are strings parsed with the current culture. A value that
            ' cannot be parsed throws and aborts the whole refresh, leaving a partly filled grid.
            ' Each date is then shown with the pattern from GetString105.
            Dim DateVal As Date = Date.Parse(kTASK.StartDate)
            ListGrid.Rows(NewRowIDX).Cells(StringTable.GetString298()).Value = DateVal.ToString(StringTable.GetString105())
            ListGrid.Rows(NewRowIDX).Cells(StringTable.GetString298()).Style.Alignment = DataGridViewContentAlignment.MiddleCenter

            ListGrid.Rows(NewRowIDX).Cells(StringTable.GetString370()).Value = kTASK.DurationDays.ToString
            ListGrid.Rows(NewRowIDX).Cells(StringTable.GetString370()).Style.Alignment = DataGridViewContentAlignment.MiddleCenter

            DateVal = Date.Parse(kTASK.EndDate)
            ListGrid.Rows(NewRowIDX).Cells(StringTable.GetString301()).Value = DateVal.ToString(StringTable.GetString105())
            ListGrid.Rows(NewRowIDX).Cells(StringTable.GetString301()).Style.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' Non-milestones get a blank image rather than no value, so every cell in this column
            ' holds an image.
            If kTASK.IsMilestone = True Then
                ListGrid.Rows(NewRowIDX).Cells(StringTable.GetString303()).Value = AppIcons.TickOK
            Else
                ListGrid.Rows(NewRowIDX).Cells(StringTable.GetString303()).Value = AppIcons.Blank
            End If

            ListGrid.Rows(NewRowIDX).Cells(StringTable.GetString318()).Value = kTASK.Priority.ToString()
            ListGrid.Rows(NewRowIDX).Cells(StringTable.GetString305()).Value = kTASK.Progress

            ListGrid.Rows(NewRowIDX).Cells(StringTable.GetString306()).Value = kTASK.Resource
            ListGrid.Rows(NewRowIDX).Cells(StringTable.GetString311()).Value = kTASK.Group
            ListGrid.Rows(NewRowIDX).Cells(StringTable.GetString371()).Value = kTASK.Category

            ListGrid.Rows(NewRowIDX).Height = 50

            NewRowIDX = NewRowIDX + 1

        Next

        ' NewRowIDX is the last index plus one here, so the title shows the task count. For
        ' example, 12 tasks give a last index of 11 and a title count of 12. An empty list leaves
        ' it at 0.
        TitleLabel.Text = StringTable.GetString372() & NewRowIDX.ToString & StringTable.GetString369()

        Call ListGrid.ResumeLayout()

    End Sub


    Private Sub lmFORM_CLOSE(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) _
                        Handles Me.FormClosed

        ' Unsubscribing before disposal keeps later project changes from calling
        ' zmDATAGRID_SHOW_BY on a disposed grid.
        RemoveHandler AppState.Project.PropertyChanged, AddressOf myeProjectPropertyChanged
        Call Me.Dispose(True)

    End Sub

#End Region

#Region "DATA GRID EVENTS"

    ''' <summary>
    ''' Builds a report string through ReportWriter. The output is opening text, then, for two
    ''' specific SHOW_BY values, a heading with the project name and the configured logo, then the
    ''' grid contents and a footer. For other modes the heading is omitted.
    ''' </summary>
    Private Function lmHTMLOUT() As String

        Dim ImgLogo As Image

        Dim sb As New System.Text.StringBuilder

        Call ReportWriter.AppendText(sb, StringTable.GetString201())

        ImgLogo = AppState.Config.Logo

        If SHOW_BY = StringTable.GetString373() Then

            Call ReportWriter.AppendLabeledImage(sb, AppState.Project.Name, StringTable.GetString374(), ImgLogo)

        ElseIf SHOW_BY = StringTable.GetString106() Then

            Call ReportWriter.AppendLabeledImage(sb, AppState.Project.Name, StringTable.GetString375(), ImgLogo)

        End If

        Call ReportWriter.AppendGrid(sb, ListGrid)

        Call ReportWriter.AppendFooter(sb)

        Return sb.ToString

    End Function

    ''' <summary>
    ''' A single click on a data row records that row's ID in the field for the current mode. Header
    ''' clicks, where RowIndex is -1, are ignored.
    ''' </summary>
    Private Sub lmDATAGRID_CELL_CLICK(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
                Handles ListGrid.CellClick

        Dim tmpINT As Integer = 0
        Dim SelectedObjectID As String = String.Empty


        If e.RowIndex = -1 Then Exit Sub

        tmpINT = e.RowIndex

        ' The ID is read from the column keyed GetString295, which every fill method creates
        ' first, so the lookup works in every mode.
        SelectedObjectID = ListGrid.Item(StringTable.GetString295(), tmpINT).Value.ToString()

        If SHOW_BY = StringTable.GetString343() Then

            SelectedObjectID_TASK = SelectedObjectID

        ElseIf SHOW_BY = StringTable.GetString346() Then
            SelectedObjectID_RESOURCE = SelectedObjectID

        ElseIf SHOW_BY = StringTable.GetString351() Then
            SelectedObjectID_CATEGORY = SelectedObjectID

        ElseIf SHOW_BY = StringTable.GetString349() Then
            SelectedObjectID_GROUP = SelectedObjectID

        ElseIf SHOW_BY = String.Empty Then

        Else
            ' In subject-search mode there is nothing to remember, so a single click goes straight
            ' to the GetString62 form for the clicked ID.
            Call AppHelpers.OpenOrActivateForm(StringTable.GetString62(), True, True, SelectedObjectID)
        End If

    End Sub

    ''' <summary>
    ''' A double-click opens a detail form for the clicked row. The GetString62 form is used in the
    ''' GetString343 mode and the GetString60 form in the GetString346 mode. Group and category rows
    ''' do nothing.
    ''' </summary>
    Private Sub lmDATAGRID_CELL_DCLICK(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
                Handles ListGrid.CellDoubleClick

        Dim tmpINT As Integer = 0
        Dim SelectedObjectID As String = String.Empty


        If e.RowIndex = -1 Then Exit Sub

        tmpINT = e.RowIndex

        SelectedObjectID = ListGrid.Item(StringTable.GetString295(), tmpINT).Value.ToString()

        If SHOW_BY = StringTable.GetString343() Then
            Call AppHelpers.OpenOrActivateForm(StringTable.GetString62(), True, True, SelectedObjectID)
        ElseIf SHOW_BY = StringTable.GetString346() Then
            Call AppHelpers.OpenOrActivateForm(StringTable.GetString60(), True, True, SelectedObjectID)

        ElseIf SHOW_BY = StringTable.GetString351() Then

        ElseIf SHOW_BY = StringTable.GetString349() Then

        ElseIf SHOW_BY = String.Empty Then

        End If

    End Sub

    ''' <summary>
    ''' Prepares landscape, colour, 30-unit margins and the document name, then shows the preview.
    ''' The printer only runs if the preview dialog returns OK.
    ''' </summary>
    Private Sub lmDGR_PRINT_CLICK(ByVal sender As Object, ByVal e As System.EventArgs) _
                                        Handles PrintButton.Click

        ' The PrintPage header code reads the row at NumberofRowPrinted to size its cells, so an
        ' empty grid must never reach printing.
        If ListGrid.RowCount = 0 Then Exit Sub

        Dim margin As New System.Drawing.Printing.Margins(30, 30, 30, 30)

        PrintPreview.Document = PrintDocument
        PrintDocument.OriginAtMargins = False

        ' Margins cannot be negative.
        ' Margins must set LANDSCAPE Before ***
        PrintDocument.PrinterSettings.DefaultPageSettings.Margins = margin
        PrintDocument.PrinterSettings.DefaultPageSettings.Landscape = True
        PrintDocument.PrinterSettings.DefaultPageSettings.Color = True

        PrintDocument.DefaultPageSettings.Landscape = True
        PrintDocument.DefaultPageSettings.Margins = margin
        PrintDocument.DefaultPageSettings.Color = True
        PrintDocument.DocumentName = StringTable.GetString82()

        ' Resetting here as well as in BeginPrint means a preview always starts from the first row
        ' with headers.
        NumberofRowPrinted = 0
        FirstPage = True

        If PrintPreview.ShowDialog = DialogResult.OK Then
            PrintDocument.Print()
        End If

    End Sub

    ''' <summary>
    ''' Moves the remembered task using the direction value GetString107, re-sorts the task list and
    ''' redraws the grid. It then reselects the moved task by matching its ID, so repeated clicks
    ''' keep acting on the same task. The project update is issued only after the grid is rebuilt.
    ''' </summary>
    Private Sub BT_UP_CLICK(ByVal sender As Object, ByVal e As System.EventArgs) _
                                        Handles UpButton.Click

        If Not SelectedObjectID_TASK = String.Empty Then

            Call AppHelpers.MoveTask(AppState.Project.Tasks, SelectedObjectID_TASK, StringTable.GetString107())

            AppState.Project.Tasks.Sort()
            Call lmDATAGRID_SHOW_TASK(AppState.Project.Tasks)

            For Each kDataGridRow As DataGridViewRow In ListGrid.Rows
                ' Cell values are compared as strings with CStr. The first row whose ID matches is
                ' selected, and the search stops there.
                If CStr(kDataGridRow.Cells(StringTable.GetString295()).Value) = SelectedObjectID_TASK Then
                    kDataGridRow.Selected = True
                    Exit For
                End If
            Next

            Call AppState.Project.Update(StringTable.GetString208())

        End If

    End Sub

    ''' <summary>
    ''' Mirror of the Up handler, using the direction value GetString108 for MoveTask, then the same
    ''' sort, rebuild, reselect and project update steps.
    ''' </summary>
    Private Sub bt_DOWN_CLICK(ByVal sender As Object, ByVal e As System.EventArgs) _
                                        Handles DownButton.Click

        If Not SelectedObjectID_TASK = String.Empty Then

            Call AppHelpers.MoveTask(AppState.Project.Tasks, SelectedObjectID_TASK, StringTable.GetString108())

            AppState.Project.Tasks.Sort()
            Call lmDATAGRID_SHOW_TASK(AppState.Project.Tasks)

            For Each kDataGridRow As DataGridViewRow In ListGrid.Rows
                If CStr(kDataGridRow.Cells(StringTable.GetString295()).Value) = SelectedObjectID_TASK Then
                    kDataGridRow.Selected = True
                    Exit For
                End If
            Next

            Call AppState.Project.Update(StringTable.GetString208())

        End If

    End Sub

    Private Sub lmOBJECT_CLOSE(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                        Handles CloseButton.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Same dispatch as the double-click handler for the task and resource modes. In subject-search
    ''' mode it also opens the GetString62 form for the clicked ID.
    ''' </summary>
    Private Sub lmDATAGRID_CELL_RCLICK(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

        Dim tmpINT As Integer = 0
        Dim SelectedObjectID As String = String.Empty


        If e.RowIndex = -1 Then Exit Sub

        tmpINT = e.RowIndex

        SelectedObjectID = ListGrid.Item(StringTable.GetString295(), tmpINT).Value.ToString()

        If SHOW_BY = StringTable.GetString343() Then
            Call AppHelpers.OpenOrActivateForm(StringTable.GetString62(), True, True, SelectedObjectID)
        ElseIf SHOW_BY = StringTable.GetString346() Then
            Call AppHelpers.OpenOrActivateForm(StringTable.GetString60(), True, True, SelectedObjectID)

        ElseIf SHOW_BY = StringTable.GetString351() Then

        ElseIf SHOW_BY = StringTable.GetString349() Then

        ElseIf SHOW_BY = String.Empty Then

        Else
            Call AppHelpers.OpenOrActivateForm(StringTable.GetString62(), True, True, SelectedObjectID)
        End If

    End Sub


    Private Sub lmPRINT_BEGINPRINT(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) _
                        Handles PrintDocument.BeginPrint

        ' Every run, the preview's and then the printer's, starts again at row 0 with headers.
        NumberofRowPrinted = 0
        FirstPage = True

    End Sub

    ''' <summary>
    ''' Draws one page. If FirstPage is set, it draws a grey header band first. It then draws rows
    ''' starting at NumberofRowPrinted until the next row would overflow the bottom margin. Column
    ''' widths are scaled from the on-screen grid to the page. The footer and frame are drawn only
    ''' once the last row has been printed.
    ''' </summary>
    Private Sub lmPRINT_PRINTPAGE(ByVal sender As Object, ByVal e As _
                         System.Drawing.Printing.PrintPageEventArgs) _
                        Handles PrintDocument.PrintPage

        ' LineLimit shows only whole lines inside each cell rectangle, and EllipsisCharacter marks
        ' text that was cut off.
        Dim myStringFormat As New StringFormat(StringFormatFlags.LineLimit)
        myStringFormat.LineAlignment = StringAlignment.Center
        myStringFormat.Trimming = StringTrimming.EllipsisCharacter


        Dim topMargin As Integer = e.MarginBounds.Top
        Dim yPos As Integer = 0
        Dim tmpRow As DataGridViewRow = Nothing
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim cw As Integer = 0


        ' Total With Datagrid
        Dim Total_Col_Width As Integer = ListGrid.Width
        ' Each cell width is scaled by page width over grid width, and the result is assigned to
        ' an Integer. For example, a 100-pixel column on a 1000-pixel grid with a 1040-unit
        ' printable width gives 100 * 1040 / 1000 = 104.
        Dim New_Col_Width As Integer = e.MarginBounds.Width

        Dim leftMargin As Integer

        'Print Header
        If FirstPage = True Then

            'Header
            tmpRow = ListGrid.Rows(NumberofRowPrinted)

            leftMargin = e.MarginBounds.Left

            ' Header widths and heights come from the cells of the first row to be printed on this
            ' page. Only the header text comes from the column, so the header matches the data
            ' column widths.
            For Each headerCell As DataGridViewCell In tmpRow.Cells
                If headerCell.Visible Then

                    ' based on page width
                    cw = headerCell.Size.Width * New_Col_Width / Total_Col_Width

                    ' Draw Header
                    Dim HeaderCellRect As New Rectangle(leftMargin, topMargin, cw, headerCell.Size.Height)
                    e.Graphics.FillRectangle(Brushes.LightGray, HeaderCellRect)
                    e.Graphics.DrawRectangle(Pens.Black, HeaderCellRect)

                    Select Case ListGrid.Columns(headerCell.ColumnIndex).DefaultCellStyle.Alignment
                        Case DataGridViewContentAlignment.BottomRight, DataGridViewContentAlignment.MiddleRight
                            ' Right-aligned columns get their text shifted 1 unit left, and
                            ' left-aligned ones 2 units right, so the text does not touch the cell
                            ' border.
                            myStringFormat.Alignment = StringAlignment.Far
                            HeaderCellRect.Offset(-1, 0)

                        Case DataGridViewContentAlignment.BottomCenter, DataGridViewContentAlignment.MiddleCenter
                            myStringFormat.Alignment = StringAlignment.Center

                        Case Else
                            myStringFormat.Alignment = StringAlignment.Near
                            HeaderCellRect.Offset(2, 0)

                    End Select

                    e.Graphics.DrawString(ListGrid.Columns(headerCell.ColumnIndex).HeaderText, _
                                                              ListGrid.Font, Brushes.Black, _
                                                              HeaderCellRect, _
                                                              myStringFormat)

                    leftMargin += HeaderCellRect.Width
                    ' yPos ends up as the tallest header cell. Adding it to topMargin pushes the
                    ' first data row below the header band.
                    yPos = Math.Max(yPos, HeaderCellRect.Height)
                End If
            Next

            ' Check Header is Large
            topMargin += yPos
        End If

        ' Cleared here so that a page continuing the same run skips the header unless the overflow
        ' check sets it again.
        FirstPage = False

        For rowIDX As Integer = NumberofRowPrinted To ListGrid.RowCount - 1

            If ListGrid.Rows(rowIDX).IsNewRow Then Exit For

            tmpRow = ListGrid.Rows(rowIDX)

            leftMargin = e.MarginBounds.Left
            ' Important Continue Round Data
            yPos = 0

            leftMargin = e.MarginBounds.Left

            For Each nextSell As DataGridViewCell In tmpRow.Cells

                If nextSell.Visible Then

                    cw = nextSell.Size.Width * New_Col_Width / Total_Col_Width


                    Dim cellRec As New Rectangle(leftMargin, topMargin, cw, nextSell.Size.Height)

                    e.Graphics.DrawRectangle(Pens.Black, cellRec)

                    ' Cells are drawn by type name. Image cells have their image stretched to the
                    ' cell rectangle. The GetString327 type prints its value followed by
                    ' GetString103. The GetString328 type prints its formatted text, aligned like
                    ' the column. Cells of any other type get only a border.
                    If nextSell.GetType.Name = StringTable.GetString326() Then

                        Dim tmpRec As New Rectangle(nextSell.ContentBounds.X, nextSell.ContentBounds.Y, nextSell.ContentBounds.Width, nextSell.ContentBounds.Height)
                        Dim DestSize As Size = DirectCast(nextSell.FormattedValue, System.Drawing.Image).Size

                        e.Graphics.DrawImage(DirectCast(nextSell.FormattedValue, System.Drawing.Image), cellRec)

                    ElseIf nextSell.GetType.Name = StringTable.GetString327() Then

                        e.Graphics.DrawString(nextSell.Value.ToString() & StringTable.GetString103(), _
                                             ListGrid.Font, Brushes.Black, cellRec, myStringFormat)

                    ElseIf nextSell.GetType.Name = StringTable.GetString328() Then

                        Select Case ListGrid.Columns(nextSell.ColumnIndex).DefaultCellStyle.Alignment
                            Case DataGridViewContentAlignment.BottomRight, DataGridViewContentAlignment.MiddleRight
                                myStringFormat.Alignment = StringAlignment.Far
                                cellRec.Offset(-1, 0)

                            Case DataGridViewContentAlignment.BottomCenter, DataGridViewContentAlignment.MiddleCenter
                                myStringFormat.Alignment = StringAlignment.Center

                            Case Else
                                myStringFormat.Alignment = StringAlignment.Near
                                cellRec.Offset(2, 0)

                        End Select

                        e.Graphics.DrawString(nextSell.FormattedValue.ToString(), _
                                                       ListGrid.Font, Brushes.Black, cellRec, myStringFormat)


                    End If

                    leftMargin += cellRec.Width
                    yPos = Math.Max(yPos, cellRec.Height)

                End If

            Next

            topMargin += yPos

            ' NumberofRowPrinted is updated before the overflow check, so a new page starts with
            ' the next unprinted row.
            NumberofRowPrinted = rowIDX + 1

            ' topMargin already includes this row, so adding yPos again reserves room for one more
            ' row of the same height. For example, with the bottom at 800, a row ending at 760 and
            ' a height of 50, the sum 810 exceeds 800 and a new page is requested. No page is
            ' requested after the final row.
            If topMargin + yPos > e.MarginBounds.Bottom AndAlso NumberofRowPrinted < ListGrid.RowCount Then

                e.HasMorePages = True
                ' Setting FirstPage here makes the next page repeat the column headers.
                FirstPage = True

                Exit Sub

            End If


        Next

        ' Reached only when no more pages are needed, so the light frame and the footer text from
        ' GetString211 appear on the last page alone.
        e.Graphics.DrawRectangle(Pens.LightGray, e.MarginBounds)

        Dim footerFont As New Font(StringTable.GetString152(), 10, FontStyle.Regular)
        ' The footer's text height is measured so its baseline sits just inside the bottom margin.
        Dim TextSize As SizeF = e.Graphics.MeasureString(StringTable.GetString211(), footerFont)

        e.Graphics.DrawString(StringTable.GetString211(), _
                                     footerFont, Brushes.Black, _
                                     e.MarginBounds.X, _
                                     e.MarginBounds.Bottom - TextSize.Height)
        footerFont.Dispose()


    End Sub

#End Region

End Class
