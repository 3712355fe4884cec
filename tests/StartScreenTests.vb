''' <summary>The start screen's tiles (J3-J5, J8, J9), opened as MainForm's load opens it.</summary>
Public Class StartScreenTests
    ''' <summary>
    ''' OpenMainForm turns ShowHome off, so the start screen is opened here directly, over a loaded
    ''' main window.
    ''' </summary>
    Private Shared Function OpenStartScreen() As StartupForm
        TestSupport.OpenMainForm()
        Dim home As New StartupForm
        home.Show()
        Return home
    End Function

    <Fact>
    Public Sub J3_NewTileClearsTheProjectAndOpensProjectInfo()
        Dim home As StartupForm = OpenStartScreen()
        AppHelpers.SeedDefaultData()
        ' A non-empty CurrentFile lets the test see the New tile clear it.
        AppState.CurrentFile = "old" & AppInfo.FileExtension
        TestSupport.Raise(home.NewPanel)
        Assert.Empty(AppState.Project.Tasks)
        Assert.Empty(AppState.Project.Resources)
        Assert.Equal(String.Empty, AppState.CurrentFile)
        Assert.NotNull(TestSupport.OpenForm(Of ProjectInfoForm)())
        TestSupport.CloseForms()
    End Sub

    <Fact>
    Public Sub J4_OpenTileLoadsTheChosenFile()
        Dim home As StartupForm = OpenStartScreen()
        Dim file As String = TestSupport.SavedProject("Opened")
        ' The timer answers the file dialog that the Load tile's click opens next.
        TestSupport.AnswerNext(DialogResult.OK, file)
        TestSupport.Raise(home.LoadPanel)
        Assert.Equal("Opened", AppState.Project.Name)
        Assert.Equal(file, AppState.CurrentFile)
        Assert.Equal(file, AppState.MainForm.FilePathLabel.Text)
        Assert.Contains(file, AppState.MainForm.Text)
        ' A loaded file should be queued as recent and also shown in the recent menu.
        Assert.Contains(file, AppState.RecentFileQueue)
        Assert.Contains(AppState.MainForm.mnuFILE_RECENTS.DropDownItems.Cast(Of ToolStripItem), Function(i) i.Text = file)
        TestSupport.CloseForms()
    End Sub

    <Fact>
    Public Sub J5_LastTileLoadsTheNewestRecentFileAndIsOffWithoutOne()
        TestSupport.Start()
        ' Without the recent-files file there is no newest file, and the Last tile starts
        ' disabled.
        File.Delete(AppState.TemplatePath & App.StringTable.GetString90())
        Dim home As StartupForm = OpenStartScreen()
        Assert.False(home.LastPanel.Enabled)
        TestSupport.CloseForms()

        Dim older As String = TestSupport.SavedProject("Older")
        Dim newest As String = TestSupport.SavedProject("Newest")
        ' The files are queued oldest first, so the Last tile must load the one queued last.
        AppHelpers.EnqueueAndSave(older)
        AppHelpers.EnqueueAndSave(newest)
        home = OpenStartScreen()
        Assert.True(home.LastPanel.Enabled)
        TestSupport.Raise(home.LastPanel)
        Assert.Equal("Newest", AppState.Project.Name)
        Assert.Equal(newest, AppState.CurrentFile)
        TestSupport.CloseForms()
    End Sub

    <Fact>
    Public Sub J8_ExitTileEndsWithoutAsking()
        Dim home As StartupForm = OpenStartScreen()
        TestSupport.Raise(home.ExitPanel)
        ' The exit runs through the message loop, so pending events are pumped before checking.
        Application.DoEvents()
        Assert.True(AppState.IsClosing)
        ' Either outcome counts, because the main window may be disposed or only hidden by then.
        Assert.True(AppState.MainForm.IsDisposed OrElse Not AppState.MainForm.Visible)
        TestSupport.CloseForms()
    End Sub

    <Fact>
    Public Sub J9_ShowAtStartToggleSavesTheConfiguration()
        Dim home As StartupForm = OpenStartScreen()
        ' Each label click flips the choice. After each one, the in-memory setting must match the
        ' left selection and the file reread from disk.
        AppState.Config.ShowHome = True
        Dim labels = home.Showcase.Controls.OfType(Of Label)().ToList()
        For Each l As Label In labels
            TestSupport.Raise(l)
            Dim saved As New clsConfig
            AppHelpers.LoadConfig(TestSupport.ConfigFile, saved)
            Assert.Equal(home.Showcase.LeftSelected, AppState.Config.ShowHome)
            Assert.Equal(AppState.Config.ShowHome, saved.ShowHome)
        Next
        ' This confirms the loop above actually checked at least one label.
        Assert.NotEqual(labels.Count, 0)
        TestSupport.CloseForms()
    End Sub
End Class
