Imports System.Reflection
Imports Xunit

' The tests share AppState, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program's state as Program.Main does, and opens the main window without the start
''' screen, so each test can drive the forms the way the program joins them.
''' </summary>
Friend Module TestSupport
    Private started As Boolean = False

    Friend Sub Start()
        If started Then Return
        started = True
        ' An error in a form's handler fails the test instead of opening Mono's error dialog.
        AddHandler Application.ThreadException, Sub(s, e) Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(e.Exception).Throw()
        GetType(Program).GetMethod("Initialize", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, Nothing)
    End Sub

    Friend ReadOnly Property ConfigFile As String
        Get
            Return AppState.TemplatePath & App.StringTable.GetString521()
        End Get
    End Property

    ''' <summary>The arguments that MainForm's load reads through My.Application (the test host has its own).</summary>
    Friend Sub SetCommandLine(ParamArray args() As String)
        GetType(ApplicationServices.ConsoleApplicationBase).GetProperty("InternalCommandLine", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .SetValue(Global.App.Dialogs.My.MyProject.Application, New ObjectModel.ReadOnlyCollection(Of String)(args))
    End Sub

    ''' <summary>A new main window, loaded with the configuration on disk (start screen off).</summary>
    Friend Function OpenMainForm() As MainForm
        Start()
        CloseForms()
        AppState.Config.ShowHome = False
        AppHelpers.SaveConfig(ConfigFile, AppState.Config)
        AppState.Project.Reset()
        AppState.CurrentFile = String.Empty
        SetCommandLine()
        AppState.SplashForm = New SplashForm
        AppState.MainForm = New MainForm
        AppState.MainForm.Show()
        Application.DoEvents()
        Return AppState.MainForm
    End Function

    ''' <summary>Closes every window without the main window's question.</summary>
    Friend Sub CloseForms()
        AppState.IsClosing = True
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Answers the next modal window: a message box or print preview with the result, a file dialog
    ''' with the file (Cancel without one), and then the window that follows it with thenResult.
    ''' </summary>
    Friend Sub AnswerNext(result As DialogResult, Optional fileName As String = Nothing, Optional thenResult As DialogResult = DialogResult.None)
        Dim t As New Timer With {.Interval = 100}
        Dim inPreview As Boolean = False
        Dim fileTicks As Integer = 0
        AddHandler t.Tick, Sub()
                               Dim preview As Boolean = Application.OpenForms.OfType(Of PrintPreviewDialog).Any()
                               If inPreview AndAlso Not preview Then
                                   t.Stop()
                                   Return
                               End If
                               For Each f As Form In Application.OpenForms.Cast(Of Form).Reverse().ToList()
                                   If f.GetType().Name = "DialogForm" AndAlso f.Visible Then
                                       ' Mono fills the file list after the dialog shows, and an answer before that can hang it.
                                       fileTicks += 1
                                       If fileTicks < 10 Then Return
                                       t.Stop()
                                       If fileName Is Nothing Then
                                           f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Cancel").PerformClick()
                                       Else
                                           f.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                                           f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
                                       End If
                                       If thenResult <> DialogResult.None Then AnswerNext(thenResult)
                                       Return
                                   ElseIf f.Modal AndAlso preview Then
                                       ' A preview is answered until it closes: where no printer is installed, Mono's
                                       ' preview says so in a message box at each repaint.
                                       inPreview = True
                                       f.DialogResult = If(TypeOf f Is PrintPreviewDialog, result, DialogResult.OK)
                                       Return
                                   ElseIf f.Modal Then
                                       t.Stop()
                                       f.DialogResult = result
                                       Return
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Raises a control's Click (or another On... event method) as a person's click does.</summary>
    Friend Sub Raise(target As Object, Optional method As String = "OnClick", Optional args As EventArgs = Nothing)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public).Invoke(target, {If(args, EventArgs.Empty)})
    End Sub

    ''' <summary>A saved project file with one resource and two tasks.</summary>
    Friend Function SavedProject(name As String) As String
        Dim p As New clsProject(name)
        p.Resources.Add(New clsResource With {.Name = "Team"})
        p.Tasks.Add(New clsTask With {.Subject = "Build", .Order = 0, .Resource = "Team"})
        p.Tasks.Add(New clsTask With {.Subject = "Test", .Order = 1, .Resource = "Team"})
        Dim file As String = TempFile(AppInfo.FileExtension)
        AppHelpers.SaveProject(file, p)
        Return file
    End Function

    Friend Function TempFile(ext As String) As String
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ext)
    End Function

    ''' <summary>A form of the given type among the open forms, or Nothing.</summary>
    Friend Function OpenForm(Of T As Form)() As T
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T).FirstOrDefault()
    End Function
End Module
