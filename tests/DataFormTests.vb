''' <summary>Task, resource and fast-input forms, the lists and the board (J17-J23, J28).</summary>
Public Class DataFormTests
    ''' <summary>
    ''' Builds a task with fixed dates, 2024-03-04 to 2024-03-06, and a three-day duration, so each
    ''' test only varies subject, order, progress and resource. The resource defaults to the name
    ''' Team.
    ''' </summary>
    Private Shared Function Task(subject As String, order As Integer, Optional progress As Byte = 0, Optional resource As String = "Team") As clsTask
        Return New clsTask With {.Subject = subject, .Order = order, .Progress = progress, .Resource = resource,
                                 .StartDate = "2024-03-04", .EndDate = "2024-03-06", .DurationDays = 3}
    End Function

    ''' <summary>With tasks added for several pages, OK on the print preview prints the preview's pages again.</summary>
    Private Shared Sub AssertPrintRepeatsPreview(tasks As Integer, document As Printing.PrintDocument, print As Button)
        ' Tasks get orders 101, 102 and so on, above the orders of the calling test's own tasks.
        ' The count must be large enough to spill onto more than one page.
        For i As Integer = 1 To tasks
            AppState.Project.Tasks.Add(Task("T" & i, 100 + i))
        Next
        AppState.Project.Update(App.StringTable.GetString335())
        ' BeginPrint starts a new counter for each print run, and PrintPage bumps the newest one,
        ' so the list ends with one page count per run: the first is the preview's and the last is
        ' the real print's. For example, a three-page preview followed by a three-page print gives
        ' {3, 3}, which passes both checks.
        Dim pages As New List(Of Integer)
        AddHandler document.BeginPrint, Sub() pages.Add(0)
        AddHandler document.PrintPage, Sub() pages(pages.Count - 1) += 1
        TestSupport.AnswerNext(DialogResult.OK)
        print.PerformClick()
        ' More than one page on the first run shows that the output really crossed a page break,
        ' so the equality compares multi-page runs.
        Assert.True(pages.First() > 1)
        Assert.Equal(pages.First(), pages.Last())
    End Sub

    <Fact>
    Public Sub J17_AddTaskAppendsWithTheNextOrder()
        ' The existing task has order 4, so the test expects the first added task to get 5 and the
        ' second 6, each one past the order before it.
        Dim main As MainForm = TestSupport.OpenMainForm()
        AppState.Project.Tasks.Add(Task("First", 4))
        main.tsbADD_TASK.PerformClick()
        Dim edit As TaskEditForm = TestSupport.OpenForm(Of TaskEditForm)()
        ' A new task's editor hides the delete button; J18 checks that it is shown when an
        ' existing task is edited.
        Assert.False(edit.DeleteButton.Visible)
        edit.SubjectTextBox.Text = "Second"
        ' Setting the start and the duration recalculates the end with the start day counted: from
        ' 10 May, three days cover the 10th, 11th and 12th, so the end picker shows the 12th.
        edit.StartDatePicker.Value = New Date(2024, 5, 10)
        edit.DurationBox.Text = "3"
        Assert.Equal(New Date(2024, 5, 12), edit.EndDatePicker.Value.Date)
        ' The progress label at the panel's right edge, as the scaled form shows it, is 100 %.
        TestSupport.Raise(edit.ProgressInput.GetChildAtPoint(New Point(edit.ProgressInput.Width - 2, edit.ProgressInput.Height \ 2)))
        ' OK appends the new task at the end of the project's list, which is why the checks read
        ' Last().
        edit.OkButton.PerformClick()
        Dim added As clsTask = AppState.Project.Tasks.Last()
        Assert.Equal({"Second", "3", "100"}, {added.Subject, added.DurationDays.ToString(), added.Progress.ToString()})
        Assert.Equal(5, added.Order)
        Assert.Equal(New Date(2024, 5, 12), CDate(added.EndDate))

        ' An empty subject gets a generated one; a milestone keeps its fixed duration.
        main.tsbADD_TASK.PerformClick()
        edit = TestSupport.OpenForm(Of TaskEditForm)()
        ' Clicking the toggle's last label sets LeftSelected and disables the duration box.
        TestSupport.Raise(edit.MilestoneToggle.Controls.OfType(Of Label)().Last())
        Assert.True(edit.MilestoneToggle.LeftSelected)
        Assert.False(edit.DurationBox.Enabled)
        edit.OkButton.PerformClick()
        added = AppState.Project.Tasks.Last()
        Assert.True(added.IsMilestone)
        ' Only the generated subject's non-emptiness is checked, not its text.
        Assert.NotEqual(String.Empty, added.Subject)
        Assert.Equal(6, added.Order)

        ' An empty duration counts as one day.
        main.tsbADD_TASK.PerformClick()
        edit = TestSupport.OpenForm(Of TaskEditForm)()
        ' An emptied duration box is stored as one day and is not rejected.
        edit.DurationBox.Text = ""
        edit.OkButton.PerformClick()
        Assert.Equal(1, AppState.Project.Tasks.Last().DurationDays)
        TestSupport.CloseForms()
    End Sub

    <Fact>
    Public Sub J18_J22_ListDoubleClickEditsKeepingOrderAndDeleteRemoves()
        Dim main As MainForm = TestSupport.OpenMainForm()
        AppState.Project.Tasks.Add(Task("Alpha", 0))
        AppState.Project.Tasks.Add(Task("Beta", 7))
        ' Teamwork is added ahead of Team, so a lookup that matched by prefix would land on the
        ' wrong entry; the later check that the edited task still names Team covers this.
        AppState.Project.Resources.AddRange({New clsResource With {.Name = "Teamwork"}, New clsResource With {.Name = "Team"}})
        main.tsbLIST_TASKS.PerformClick()
        Dim list As TaskListForm = TestSupport.OpenForm(Of TaskListForm)()
        Assert.Equal(2, list.ListGrid.Rows.Count)
        ' The double-click on row 1 targets Beta, the second task, because the grid's rows follow
        ' the project's list.
        TestSupport.Raise(list.ListGrid, "OnCellDoubleClick", New DataGridViewCellEventArgs(2, 1))
        Dim edit As TaskEditForm = TestSupport.OpenForm(Of TaskEditForm)()
        Assert.Equal("Beta", edit.SubjectTextBox.Text)
        Assert.True(edit.DeleteButton.Visible)
        edit.SubjectTextBox.Text = "Beta 2"
        edit.OkButton.PerformClick()
        Assert.Equal("Beta 2", AppState.Project.Tasks(1).Subject)
        ' Editing keeps the task's order of 7 and its place in the list; the task is neither
        ' renumbered nor appended again.
        Assert.Equal(7, AppState.Project.Tasks(1).Order)
        Assert.Equal("Team", AppState.Project.Tasks(1).Resource)
        ' The grid row shows the new subject after the edit, read through a column name taken from
        ' the string table.
        Assert.Equal("Beta 2", list.ListGrid.Rows(1).Cells(App.StringTable.GetString297()).Value)

        ' Opening the editor by task ID, here Alpha's, reaches the same form as a double-click in
        ' the list, and the queued Yes goes to the confirmation the delete asks for.
        AppHelpers.OpenOrActivateForm(App.StringTable.GetString62(), True, True, AppState.Project.Tasks(0).ID)
        edit = TestSupport.OpenForm(Of TaskEditForm)()
        TestSupport.AnswerNext(DialogResult.Yes)
        edit.DeleteButton.PerformClick()
        Assert.Equal("Beta 2", AppState.Project.Tasks.Single().Subject)
        TestSupport.CloseForms()
    End Sub

    <Fact>
    Public Sub J22_UpAndDownMoveTheSelectedTaskInTheOrder()
        Dim main As MainForm = TestSupport.OpenMainForm()
        AppState.Project.Tasks.AddRange({Task("A", 0), Task("B", 1), Task("C", 2)})
        main.DataTasksMenu.PerformClick()
        Dim list As TaskListForm = TestSupport.OpenForm(Of TaskListForm)()
        ' The progress column uses the custom progress cell type, not a plain text cell.
        Assert.IsType(Of MyGANTT.nsiDataGridViewProgressCell)(list.ListGrid.Rows(0).Cells(App.StringTable.GetString305()))
        ' Clicking row 2 selects C, the task the Up and Down buttons then move.
        TestSupport.Raise(list.ListGrid, "OnCellClick", New DataGridViewCellEventArgs(2, 2))
        ' Each Up swaps the selected task with the one above it: A, B, C becomes A, C, B and then
        ' C, A, B. The third Up, with C already at the top, leaves the order unchanged.
        list.UpButton.PerformClick()
        Assert.Equal({"A", "C", "B"}, AppState.Project.Tasks.Select(Function(t) t.Subject))
        list.UpButton.PerformClick()
        list.UpButton.PerformClick()
        Assert.Equal({"C", "A", "B"}, AppState.Project.Tasks.Select(Function(t) t.Subject))
        ' Down moves C back below A, and grid row 1 then shows C, so the grid follows the
        ' reordered list.
        list.DownButton.PerformClick()
        Assert.Equal({"A", "C", "B"}, AppState.Project.Tasks.Select(Function(t) t.Subject))
        Assert.Equal("C", list.ListGrid.Rows(1).Cells(App.StringTable.GetString297()).Value)
        ' Print previews the grid's pages; OK on the preview prints the same pages.
        AssertPrintRepeatsPreview(60, list.PrintDocument, list.PrintButton)
        TestSupport.CloseForms()
    End Sub

    <Fact>
    Public Sub J19_FastInputAddsOneTaskPerLine()
        Dim main As MainForm = TestSupport.OpenMainForm()
        main.AddTasksRapidButton.PerformClick()
        Dim fast As FastInputForm = TestSupport.OpenForm(Of FastInputForm)()
        ' The input holds a blank line, a double space and a trailing line break. The blank lines
        ' add nothing and the run of spaces collapses to one, so exactly two tasks result.
        fast.tbITEMS.Text = "one" & vbCrLf & vbCrLf & "two  words" & vbCrLf
        fast.btPROCESS.PerformClick()
        Assert.Equal({"one", "two words"}, AppState.Project.Tasks.Select(Function(t) t.Subject))
        ' In an empty project, orders start at 0 and go up by one per line.
        Assert.Equal({0, 1}, AppState.Project.Tasks.Select(Function(t) t.Order))
        ' Processing the text also closes and disposes the form.
        Assert.True(fast.IsDisposed)

        ' Closing with text asks whether to add it; the close button closes.
        main.AddTasksRapidButton.PerformClick()
        fast = TestSupport.OpenForm(Of FastInputForm)()
        fast.tbITEMS.Text = "three"
        ' Closing with unprocessed text asks first; Yes adds the text as a task, whose order of 2
        ' follows the two earlier tasks.
        TestSupport.AnswerNext(DialogResult.Yes)
        fast.btCLOSE.PerformClick()
        Assert.True(fast.IsDisposed)
        Assert.Equal("three", AppState.Project.Tasks.Last().Subject)
        Assert.Equal(2, AppState.Project.Tasks.Last().Order)
        TestSupport.CloseForms()
    End Sub

    <Fact>
    Public Sub J20_J21_J23_ResourcesAddEditDeleteAndList()
        Dim main As MainForm = TestSupport.OpenMainForm()
        main.tsbADD_RESOURCE.PerformClick()
        Dim edit As ResourceEditForm = TestSupport.OpenForm(Of ResourceEditForm)()
        edit.ResourceNameBox.Text = "Team"
        edit.CostBox.Text = "80"
        ' The cost text 80 is parsed into the decimal 80.
        edit.OkButton.PerformClick()
        Dim res As clsResource = AppState.Project.Resources.Single()
        Assert.Equal(80D, res.UnitCost)
        AppState.Project.Tasks.Add(Task("Build", 0))
        ' Both tasks name Team: Build through the Task helper's default and Ship directly. Ship is
        ' a milestone carrying a duration of 4.
        AppState.Project.Tasks.Add(New clsTask With {.Subject = "Ship", .Resource = "Team", .IsMilestone = True, .DurationDays = 4})

        main.tsbLIST_RESOURCES.PerformClick()
        Dim list As TaskListForm = TestSupport.OpenForm(Of TaskListForm)()
        ' The resource list reuses TaskListForm and shows one row for the single resource.
        Assert.Equal(1, list.ListGrid.Rows.Count)
        Dim row As DataGridViewRow = list.ListGrid.Rows(0)
        ' Cells are read by column names from the string table. The expected 320 is the unit cost
        ' of 80 times the 4 in the first checked cell, formatted with a string-table format, and
        ' the 2 matches the two tasks that name the resource.
        Assert.Equal("4", row.Cells(App.StringTable.GetString364()).Value)
        Assert.Equal("2", row.Cells(App.StringTable.GetString217()).Value)
        Assert.Equal(320D.ToString(App.StringTable.GetString367()), row.Cells(App.StringTable.GetString362()).Value)

        ' Double-clicking row 0 opens the editor for that resource, filled with its current name.
        TestSupport.Raise(list.ListGrid, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, 0))
        edit = TestSupport.OpenForm(Of ResourceEditForm)()
        Assert.Equal("Team", edit.ResourceNameBox.Text)
        edit.ResourceNameBox.Text = "Crew"
        edit.CostBox.Text = "90"
        edit.OkButton.PerformClick()
        ' The new cost of 90 replaces 80 on the same single resource; no second resource is added.
        Assert.Equal(90D, AppState.Project.Resources.Single().UnitCost)
        ' The tasks follow the new name.
        Assert.All(AppState.Project.Tasks, Sub(t) Assert.Equal("Crew", t.Resource))

        ' Deleting through an editor opened by resource ID empties the resource list and sets
        ' every task's resource to one string-table value.
        AppHelpers.OpenOrActivateForm(App.StringTable.GetString60(), True, True, AppState.Project.Resources(0).ID)
        edit = TestSupport.OpenForm(Of ResourceEditForm)()
        TestSupport.AnswerNext(DialogResult.Yes)
        edit.DeleteButton.PerformClick()
        Assert.Empty(AppState.Project.Resources)
        Assert.All(AppState.Project.Tasks, Sub(t) Assert.Equal(App.StringTable.GetString75(), t.Resource))

        ' An empty cost is taken as 0.
        main.tsbADD_RESOURCE.PerformClick()
        edit = TestSupport.OpenForm(Of ResourceEditForm)()
        edit.CostBox.Text = ""
        edit.OkButton.PerformClick()
        Assert.Equal(0D, AppState.Project.Resources.Single().UnitCost)
        TestSupport.CloseForms()
    End Sub

    <Fact>
    Public Sub J28_BoardShowsCardsByProgressInThreeOrFiveColumns()
        Dim main As MainForm = TestSupport.OpenMainForm()
        ' Progress values of 0, 25, 50 and 100 spread the four tasks across the board's columns.
        AppState.Project.Tasks.AddRange({Task("New", 0, 0), Task("Quarter", 1, 25), Task("Half", 2, 50), Task("Done", 3, 100)})
        main.tsbTASKS_BOARD.PerformClick()
        Dim board As BoardForm = TestSupport.OpenForm(Of BoardForm)()
        Dim grid As DataGridView = board.dgvBOARD
        ' In the three-column view, 25 and 50 share the middle column in rows 0 and 1, which is
        ' why there are two rows. The task at 100 sits in the last column, and the card in the
        ' first column carries the resource name.
        Assert.Equal(3, grid.Columns.Count)
        Assert.Equal(2, grid.Rows.Count)
        Assert.StartsWith("Quarter", CStr(grid.Rows(0).Cells(1).Value))
        Assert.StartsWith("Half", CStr(grid.Rows(1).Cells(1).Value))
        Assert.StartsWith("Done", CStr(grid.Rows(0).Cells(2).Value))
        Assert.Contains("Team", CStr(grid.Rows(0).Cells(0).Value))

        ' In the five-column view, the task at 50 moves to column 2 and the task at 100 to column
        ' 4, whose cell Tag holds that task's ID.
        board.btFULL.PerformClick()
        Assert.Equal(5, grid.Columns.Count)
        Assert.StartsWith("Half", CStr(grid.Rows(0).Cells(2).Value))
        Assert.Equal(AppState.Project.Tasks(3).ID, grid.Rows(0).Cells(4).Tag)

        ' The test expects the row height to stop at 80 after fifteen Zoom Out clicks and at 300
        ' after twenty-five Zoom In clicks, so the zoom has a floor and a ceiling.
        For i As Integer = 1 To 15
            board.btZOOM_OUT.PerformClick()
        Next
        Assert.Equal(80, grid.Rows(0).Height)
        For i As Integer = 1 To 25
            board.btZOOM_IN.PerformClick()
        Next
        Assert.Equal(300, grid.Rows(0).Height)
        AssertPrintRepeatsPreview(10, board.PrnDoc, board.btPRINT)

        ' In the five-column view, double-clicking row 0, column 2 opens the editor for Half, the
        ' task shown in that cell.
        TestSupport.Raise(grid, "OnCellDoubleClick", New DataGridViewCellEventArgs(2, 0))
        Assert.Equal("Half", TestSupport.OpenForm(Of TaskEditForm)().SubjectTextBox.Text)
        TestSupport.CloseForms()
    End Sub
End Class
