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
        AppState.SplashForm = New AboutForm2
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

    Friend Function TempFile(ext As String) As String
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ext)
    End Function

    ''' <summary>A form of the given type among the open forms, or Nothing.</summary>
    Friend Function OpenForm(Of T As Form)() As T
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T).FirstOrDefault()
    End Function
End Module
