' Edits one task of AppState.Project, or creates one, in a dialog whose mode comes from the form's
' Tag. initFORM looks for a task whose ID equals the upper-cased Tag and fills the controls
' through initEDIT; otherwise it falls back to the defaults in initNEW. On OK, getNewTASK always
' builds a fresh clsTask from the controls, and btOK_Click either appends it or puts it into the
' found task's slot while keeping that slot's Order. strMODEtooltip carries the mode between these
' steps, and the change handlers keep the end date picker at start plus duration. Every close,
' whether by OK, Delete or the close button, detaches the project listener and calls
' Project.Update.
Imports MyGANTT.NORREMEX.clsCLASSES

Friend Class TaskEditForm
    'INPUTS
    'ID: if EDIT has the ID of the task (if do not find the ID switch to NEW)
    'EXECUTION MODE
    Dim strMODE As String
    'TOOLTIP
    Dim strMODEtooltip As String
    'OBJCT TASK
    Dim objTASK As clsTask = Nothing
    Public Sub New()
        InitializeComponent()
    End Sub
    Private Sub goHome(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Fills the defaults for a new task. The color comes from AppState.HighlightColor, which
    ''' btOK_Click sets from the last non-milestone task saved, so new tasks reuse that color.
    ''' </summary>
    Private Sub initNEW()
        'LOAD RESOURCES IN COMBO
        ResourceComboBox.Items.Clear()
        ResourceComboBox.Items.Add(StringTable.GetString75())
        For Each sR As clsResource In AppState.Project.Resources
            ResourceComboBox.Items.Add(sR.Name)
        Next
        ' Index 0 is the fixed first entry. getNewTASK reads ResourceComboBox.Text, so a new task
        ' keeps that entry's text as its resource unless the user picks another.
        ResourceComboBox.SelectedIndex = 0
        'SHOW PROGRESS
        ProgressInput.SelectedValue = 0
        'SHOW PRIORITY
        PriorityInput.State = 0
        'CLEAR DURATION
        DurationBox.Text = StringTable.GetString458()
        'SHOW DEFAULT COLOR
        ColorPanel.BackColor = AppState.HighlightColor
        'SHOW DEFAULT MALESTONE
        MilestoneToggle.LeftSelected = False
    End Sub
    ''' <summary>
    ''' Always creates a new object rather than changing the edited one. In edit mode, btOK_Click
    ''' puts it in place of the old task and restores the old task's Order.
    ''' </summary>
    Private Sub getNewTASK()
        'NEW TASK
        Dim iMAXID As Integer = 0
        objTASK = New clsTask
        Try
            ' Order is the highest existing Order plus one, so orders 0, 3, 5 give 6. On an empty
            ' task list Max throws, and the Catch gives 0.
            Dim iMAX As Integer = (From n In AppState.Project.Tasks Select n.Order).Max
            iMAXID = iMAX + 1
        Catch ex As Exception
            iMAXID = 0
        End Try
        'SET DEFAULT DATA
        objTASK.Resource = ResourceComboBox.Text
        'ORDER
        objTASK.Order = iMAXID
        'GET SUBJECT
        If SubjectTextBox.Text = String.Empty Then
            ' An empty subject is built from fixed strings, the new order and the ID the new
            ' clsTask already carries.
            objTASK.Subject = StringTable.GetString459() & iMAXID.ToString & StringTable.GetString460() & objTASK.ID
        Else
            objTASK.Subject = SubjectTextBox.Text
        End If
        'START DATE
        objTASK.StartDate = StartDatePicker.Value.ToShortDateString
        'DURATION
        Try
            ' Duration text that CInt cannot convert falls back to 1 day. The end picker is then
            ' recomputed from it, so the saved EndDate is always start plus duration, whatever the
            ' picker showed before.
            objTASK.DurationDays = CInt(DurationBox.Text)
        Catch ex As Exception
            objTASK.DurationDays = 1
        End Try
        ' Dates are saved as short date strings and read back with CDate in initEDIT, so the round
        ' trip follows the current culture's short date format.
        EndDatePicker.Value = AppHelpers.AddDaysSafe(StartDatePicker.Value, objTASK.DurationDays)
        'END DATE
        objTASK.EndDate = EndDatePicker.Value.ToShortDateString
        'GET NEW COLOR
        Try
            objTASK.TaskColor = ColorPanel.BackColor
        Catch ex As Exception
            objTASK.TaskColor = Color.Black
        End Try
        'GET MILESTONE
        If MilestoneToggle.LeftSelected = True Then
            objTASK.IsMilestone = True
        Else
            objTASK.IsMilestone = False
        End If
        'GET PROGRESS
        Try
            ' A value that CByte cannot convert, including one outside 0 to 255, becomes 0.
            objTASK.Progress = CByte(ProgressInput.SelectedValue)
        Catch ex As Exception
            objTASK.Progress = 0
        End Try
        Try
            objTASK.Priority = PriorityInput.State
        Catch ex As Exception
            objTASK.Priority = 0
        End Try
        'GET NOTE
        objTASK.Note = NoteTextBox.Text
    End Sub
    ''' <summary>
    ''' Copies the stored task into the controls. objTASK here is the task that initFORM matched by
    ''' ID.
    ''' </summary>
    Private Sub initEDIT()
        '*****************************
        '*** FROM TASK PROPERTIES
        '*****************************
        'SHOW SUBJECT
        SubjectTextBox.Text = objTASK.Subject
        'SHOW RESOURCE
        ResourceComboBox.Text = objTASK.Resource
        'SHOW START AND END DATE
        StartDatePicker.Value = CDate(objTASK.StartDate)
        ' Setting this text fires tbDURATION_txt, which moves the end picker to start plus
        ' duration. The stored EndDate is assigned on the next lines and is what stays shown.
        DurationBox.Text = CStr(objTASK.DurationDays)
        EndDatePicker.Value = AppHelpers.AddDaysSafe(StartDatePicker.Value, CInt(DurationBox.Text))
        EndDatePicker.Value = CDate(objTASK.EndDate)
        'SHOW PROGRESS
        ProgressInput.SelectedValue = objTASK.Progress
        'SHOW MILESTONE
        MilestoneToggle.LeftSelected = objTASK.IsMilestone
        'SHOW COLOR
        ColorPanel.BackColor = objTASK.TaskColor
        'SHOW PRIORITY
        PriorityInput.State = objTASK.Priority
        'SHOW NOTE
        NoteTextBox.Text = objTASK.Note
        'RESOURSE
        ResourceComboBox.Items.Clear()
        ResourceComboBox.Items.Add(StringTable.GetString75())
        For Each sR As clsResource In AppState.Project.Resources
            ResourceComboBox.Items.Add(sR.Name)
        Next
        ' Items were rebuilt after the Text was set, so the resource is selected again here, by
        ' its whole name. A resource that is no longer listed gives the first entry.
        ResourceComboBox.SelectedIndex = Math.Max(0, ResourceComboBox.FindStringExact(objTASK.Resource))
    End Sub
    ''' <summary>
    ''' Runs on Load. The Tag must be set before the form is shown, because it chooses between edit
    ''' mode and new mode.
    ''' </summary>
    Private Sub initFORM(sender As Object, e As System.EventArgs) Handles Me.Load
        'WINDOW'S ICON
        Me.Icon = AppIcons.GetTaskIcon()
        'WINDOW'S TITLE
        Me.Text = AppHelpers.BuildLabel() & StringTable.GetString461()
        Me.BackColor = AppState.GridBackColor
        'CHANGE RESOURCE
        AddHandler AppState.Project.PropertyChanged, AddressOf objDT_PropertyChanged
        Application.DoEvents()
        'CLEAR VARIABLES
        Dim bFOUND As Boolean = False
        bFOUND = False
        strMODE = Me.Tag.ToString.ToUpper
        If strMODE <> String.Empty Then
            Me.Text = AppHelpers.BuildLabel() & StringTable.GetString462()
            TitleLabel.Text = StringTable.GetString463()
            'SEARCH ID
            For Each objTASK In AppState.Project.Tasks
                ' The loop variable is the objTASK field itself, so on a match it is left on the
                ' found task, which initEDIT then reads. The match needs the ID to equal the
                ' upper-cased Tag exactly.
                If objTASK.ID = strMODE Then
                    bFOUND = True
                    Exit For
                End If
            Next
            If bFOUND = True Then
                DeleteButton.Visible = True
                'EDIT TASK
                strMODEtooltip = StringTable.GetString433()
                initEDIT()
            End If
        End If
        ' Also reached when a Tag was given but no task has that ID, so an unknown ID opens the
        ' form for a new task.
        If strMODE = String.Empty Or bFOUND = False Then
            Me.Text = AppHelpers.BuildLabel() & StringTable.GetString461()
            TitleLabel.Text = StringTable.GetString464()
            'NEW TASK
            DeleteButton.Visible = False
            ' btOK_Click compares strMODEtooltip against these same two strings to tell new from
            ' edit.
            strMODEtooltip = StringTable.GetString432()
            initNEW()
        End If
        Application.DoEvents()
        'SHOW TOOLTIP
        HintToolTip.SetToolTip(DeleteButton, StringTable.GetString465())
    End Sub
    ''' <summary>
    ''' Subscribed in initFORM to the project's PropertyChanged. Any project change rebuilds the
    ''' resource list and selects the first entry, which replaces any resource chosen earlier.
    ''' </summary>
    Private Sub objDT_PropertyChanged(sender As Object, e As System.EventArgs)
        'RESOURSE
        ResourceComboBox.Items.Clear()
        ResourceComboBox.Items.Add(StringTable.GetString75())
        For Each sR As clsResource In AppState.Project.Resources
            ResourceComboBox.Items.Add(sR.Name)
        Next
        ResourceComboBox.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Detaching the handler stops the project from calling into this disposed form.
    ''' </summary>
    Private Sub auxLEFT_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler AppState.Project.PropertyChanged, AddressOf objDT_PropertyChanged
        AppState.Project.Update(StringTable.GetString335())
        Me.Dispose(True)
    End Sub
    Private Sub btOK_Click(sender As Object, e As System.EventArgs) Handles OkButton.Click
        Dim iCOUNTER As Integer = 0
        Dim iORDER As Integer = 0
        'GET DATA
        getNewTASK()
        If strMODEtooltip = StringTable.GetString432() Then
            AppState.Project.Tasks.Add(objTASK)
        ElseIf strMODEtooltip = StringTable.GetString433() Then
            'EDIT TASK 
            iCOUNTER = 0
            ' iCOUNTER counts the tasks before the one whose ID matches strMODE, which gives that
            ' task's index.
            For Each d As clsTask In AppState.Project.Tasks
                If d.ID = strMODE Then
                    Exit For
                End If
                iCOUNTER += 1
            Next
            ' getNewTASK gave the new object the highest Order plus one. The old Order is read
            ' first and written back after the swap, so the edited task keeps its place.
            iORDER = AppState.Project.Tasks.Item(iCOUNTER).Order
            AppState.Project.Tasks.Item(iCOUNTER) = objTASK
            AppState.Project.Tasks.Item(iCOUNTER).Order = iORDER
        End If
        'SAVE LAST COLOR
        If MilestoneToggle.LeftSelected <> True Then
            ' Only non-milestone colors become the default that initNEW offers to the next new
            ' task.
            AppState.HighlightColor = ColorPanel.BackColor
        End If
        Me.Close()
    End Sub
    ''' <summary>
    ''' Keeps the end at start plus duration. Duration text that does not convert counts as 1 day.
    ''' </summary>
    Private Sub ValueChangedSTARTDATE(sender As Object, e As System.EventArgs) Handles StartDatePicker.ValueChanged
        Dim iDUR As Integer = 0
        Try
            iDUR = CInt(DurationBox.Text)
        Catch ex As Exception
            iDUR = 1
        End Try
        EndDatePicker.Value = AppHelpers.AddDaysSafe(StartDatePicker.Value, iDUR)
    End Sub
    Private Sub CheckedChangedMILESTONE(sender As Object, e As System.EventArgs)
        If MilestoneToggle.LeftSelected = True Then
            DurationBox.Text = StringTable.GetString458()
            'GRAY OUT DURATION
            DurationBox.Enabled = False
        Else
            DurationBox.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Fires both on typing and when code sets the text, as in initNEW, initEDIT and the milestone
    ''' toggle, with the same 1-day fallback.
    ''' </summary>
    Private Sub tbDURATION_txt(sender As Object, e As System.EventArgs) Handles DurationBox.TextChanged
        Dim iDUR As Integer = 0
        Try
            iDUR = CInt(DurationBox.Text)
        Catch ex As Exception
            iDUR = 1
        End Try
        EndDatePicker.Value = AppHelpers.AddDaysSafe(StartDatePicker.Value, iDUR)
    End Sub
    Private Sub ColorPickerCOLOR(sender As Object, e As System.EventArgs) Handles ColorPanel.Click
        ColorDialog.Color = ColorPanel.BackColor
        ' The panel color, which getNewTASK reads, changes only when the dialog returns OK.
        If ColorDialog.ShowDialog = DialogResult.OK Then ColorPanel.BackColor = ColorDialog.Color
    End Sub
    Private Sub btDEL_Click(sender As System.Object, e As System.EventArgs) Handles DeleteButton.Click
        'DELETE TASK
        Dim m As clsTask = Nothing
        If MessageBox.Show(StringTable.GetString440(), StringTable.GetString465(), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            For Each m In AppState.Project.Tasks
                If m.ID = strMODE Then
                    ' Leaving the loop right after Remove keeps the enumerator from moving on over
                    ' the changed collection.
                    AppState.Project.Tasks.Remove(m)
                    Exit For
                End If
            Next
            ' The form closes only after Yes, so No leaves it open with the task untouched.
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' A milestone sets the duration to the same text initNEW uses and disables the box. That text
    ''' change fires tbDURATION_txt and updates the end date. Turning the toggle off enables the box
    ''' again but keeps that text.
    ''' </summary>
    Private Sub tbMILESTONE_ValueChanged(sender As Object, e As ToggleButtonPanel.ToggleEventArgs) Handles MilestoneToggle.Toggled
        If MilestoneToggle.LeftSelected = True Then
            DurationBox.Text = StringTable.GetString458()
            'GRAY OUT DURATION
            DurationBox.Enabled = False
        Else
            DurationBox.Enabled = True
        End If
    End Sub
    Private Sub btADD_RESOURCE_Click(sender As System.Object, e As System.EventArgs) Handles AddResourceButton.Click
        'ADDING RESOURCE
        AppHelpers.OpenOrActivateForm(StringTable.GetString60(), True, True, StringTable.GetString81())
    End Sub
End Class
