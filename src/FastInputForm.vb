' Turns each non-blank line typed into tbITEMS into a new task appended to AppState.Project.Tasks,
' then refreshes the project once. PROCESS_TASK does the work. It runs from the process button
' just before the form closes, or from the closing handler when text remains and the user answers
' Yes.
Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports MyGANTT.NORREMEX.clsCLASSES

Class FastInputForm

    Public Sub New()

        ' Aggiunta chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub
    Private Sub PROCESS_TASK()
        Dim ACTUALCODE As String = String.Empty
        Dim COUNTER_ADD As Integer
        Dim NEWORDER As Integer
        Dim TASK As clsTask

        COUNTER_ADD = 0
        NEWORDER = 0
        ' Empty text returns before any task is added, so Update is not called.
        If tbITEMS.Text = String.Empty Then Exit Sub
        COUNTER_ADD = 1

        For Each ACTUALCODE In tbITEMS.Lines
            ' One pass halves runs of spaces, e.g. four become two. A line of only spaces or tabs
            ' adds no task.
            ACTUALCODE = Regex.Replace(ACTUALCODE, "  ", " ", RegexOptions.Compiled)


            If ACTUALCODE.Trim = String.Empty Then Continue For

            TASK = New clsTask

            'NEW RANGE
            Try
                ' Order is recomputed after each Add, so lines get consecutive orders; for
                ' existing orders 3 and 5, the next two lines get 6 and 7. If the query throws,
                ' the order falls back to 0.
                NEWORDER = (From A As clsTask In AppState.Project.Tasks
                            Select A.Order).Max

                NEWORDER += 1

            Catch ex As Exception
                NEWORDER = 0
            End Try

            'NEW ITEM:
            TASK.Resource = StringTable.GetString75()
            TASK.Group = StringTable.GetString75()
            TASK.Category = StringTable.GetString75()
            ' The dates are stored as short-date text, with the end date one day after today to
            ' match a DurationDays of 1.
            TASK.StartDate = Date.Now.ToShortDateString
            TASK.DurationDays = 1
            TASK.EndDate = Date.Now.AddDays(TASK.DurationDays).ToShortDateString
            TASK.Progress = 0
            TASK.IsMilestone = False
            TASK.TaskColor = Drawing.Color.DarkGray
            TASK.Note = String.Empty
            TASK.Order = NEWORDER
            TASK.Subject = ACTUALCODE
            AppState.Project.Tasks.Add(TASK)
            COUNTER_ADD += 1
        Next


        ' Clearing here matters because FORM_CLOSING then sees empty text after the process
        ' button, so it neither prompts nor adds the tasks a second time.
        tbITEMS.Clear()

        AppState.Project.Update(StringTable.GetString335())

    End Sub
    Private Sub BTPROCESS_ClICK(sender As Object, e As EventArgs) Handles btPROCESS.Click
        PROCESS_TASK()
        Me.Close()
    End Sub
    Private Sub BTCLOSE_CLICK(sender As Object, e As EventArgs) Handles btCLOSE.Click
        Me.Close()
    End Sub
    Private Sub FORMLOAD(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = AppIcons.MainIcon
        Me.Text = AppHelpers.BuildLabel() & StringTable.GetString336()
        Me.BackColor = AppState.GridBackColor
        Application.DoEvents()
        tbITEMS.Select()
    End Sub
    Private Sub FORM_CLOSED(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose(True)
    End Sub
    Private Sub FORM_CLOSING(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim COUNT As Integer
        COUNT = 0
        If tbITEMS.Text = String.Empty Then
            Exit Sub
        Else
            ' Lines.Length also counts blank lines, which PROCESS_TASK skips, so the number shown
            ' can exceed the tasks added.
            COUNT = tbITEMS.Lines.Length
            If MessageBox.Show(StringTable.GetString337() &
                               COUNT.ToString() &
                               StringTable.GetString338(),
                               StringTable.GetString339(),
                               MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                PROCESS_TASK()
            End If
        End If
    End Sub
End Class
