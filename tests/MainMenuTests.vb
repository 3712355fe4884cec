''' <summary>The main window's menus and toolbar (J2, J7, J10-J16, J24, J25, J32-J35, J37-J40).</summary>
Public Class MainMenuTests
    <Fact>
    Public Sub J2_ProjectFileAsArgumentIsLoaded()
        ' The configuration is saved with ShowHome off, and the project path is given as the
        ' command-line argument, before the main form is created. Showing the form then loads the
        ' file.
        TestSupport.Start()
        Dim file As String = TestSupport.SavedProject("FromArgs")
        AppState.Config.ShowHome = False
        AppHelpers.SaveConfig(TestSupport.ConfigFile, AppState.Config)
        TestSupport.SetCommandLine(file)
        AppState.SplashForm = New SplashForm
        AppState.MainForm = New MainForm
        AppState.MainForm.Show()
        ' The test expects the loaded file to appear in four places: the project name, the path
        ' label, the window title and the recent-file queue.
        Assert.Equal("FromArgs", AppState.Project.Name)
        Assert.Equal(file, AppState.MainForm.FilePathLabel.Text)
        Assert.Contains(file, AppState.MainForm.Text)
        Assert.Contains(file, AppState.RecentFileQueue)
        TestSupport.CloseForms()
    End Sub

    <Fact>
    Public Sub J10_FileNewClearsTasksAndOpensProjectInfo()
        Dim main As MainForm = TestSupport.OpenMainForm()
        ' Seeding first gives New some tasks and resources to clear, and the old path gives it a
        ' current file to reset.
        AppHelpers.SeedDefaultData()
        AppState.CurrentFile = "old" & AppInfo.FileExtension
        main.mnuFILE_NEW.PerformClick()
        Assert.Empty(AppState.Project.Tasks)
        Assert.Empty(AppState.Project.Resources)
        Assert.Equal(String.Empty, AppState.CurrentFile)
        Assert.Equal(String.Empty, main.FilePathLabel.Text)
        Assert.NotNull(TestSupport.OpenForm(Of ProjectInfoForm)())
        TestSupport.CloseForms()
    End Sub

    <Fact>
    Public Sub J11_J13_J14_SaveAsOpenAndRecentFile()
        Dim main As MainForm = TestSupport.OpenMainForm()
        AppHelpers.SeedDefaultData()
        AppState.Project.Name = "Saved"
        Dim file As String = TestSupport.TempFile(AppInfo.FileExtension)
        ' The OK answer and the path stand for the save dialog's choice. After saving, that path
        ' becomes the current file and gets an item in the Recent menu.
        TestSupport.AnswerNext(DialogResult.OK, file)
        main.mnuFILE_SAVE_AS.PerformClick()
        Assert.True(IO.File.Exists(file))
        Assert.Equal(file, AppState.CurrentFile)
        Assert.Equal(file, main.FilePathLabel.Text)
        Assert.Contains(main.mnuFILE_RECENTS.DropDownItems.Cast(Of ToolStripItem), Function(i) i.Text = file)

        ' Loading after New brings back the 9 tasks of the seeded data, and clicking the path's
        ' Recent item loads the same file again.
        main.mnuFILE_NEW.PerformClick()
        TestSupport.AnswerNext(DialogResult.OK, file)
        main.mnuFILE_LOAD.PerformClick()
        Assert.Equal("Saved", AppState.Project.Name)
        Assert.Equal(9, AppState.Project.Tasks.Count)

        main.mnuFILE_NEW.PerformClick()
        main.mnuFILE_RECENTS.DropDownItems.Cast(Of ToolStripItem).First(Function(i) i.Text = file).PerformClick()
        Assert.Equal(9, AppState.Project.Tasks.Count)
        Assert.Equal(file, AppState.CurrentFile)
        TestSupport.CloseForms()
    End Sub

    <Fact>
    Public Sub J15_ExitAsksAndNoKeepsTheProgramOpen()
        Dim main As MainForm = TestSupport.OpenMainForm()
        ' No on the exit prompt keeps the main form open and visible. Yes on the toolbar close
        ' disposes or hides it, and the test accepts either.
        TestSupport.AnswerNext(DialogResult.No)
        main.mnuFILE_EXIT.PerformClick()
        Assert.False(main.IsDisposed)
        Assert.True(main.Visible)
        TestSupport.AnswerNext(DialogResult.Yes)
        main.tsbCLOSE.PerformClick()
        Assert.True(main.IsDisposed OrElse Not main.Visible)
        TestSupport.CloseForms()
    End Sub

    <Fact>
    Public Sub J16_ProjectInfoOkStoresAndCloseDrops()
        Dim main As MainForm = TestSupport.OpenMainForm()
        main.tsbPROJECT.PerformClick()
        Dim info As ProjectInfoForm = TestSupport.OpenForm(Of ProjectInfoForm)()
        info.tbNAME.Text = "Renamed"
        info.tbOWNER.Text = "Bob"
        info.DescriptionTextBox.Text = "About it"
        Dim png As String = TestSupport.TempFile(".png")
        ' The 200×400 image is scaled to 75×150 in the logo box, halving both sides so the 1:2
        ' shape is kept.
        Using big As New Bitmap(200, 400)
            big.Save(png, Imaging.ImageFormat.Png)
        End Using
        TestSupport.AnswerNext(DialogResult.OK, png)
        TestSupport.Raise(info.LogoPictureBox)
        Assert.Equal(New Size(75, 150), info.LogoPictureBox.Image.Size)
        ' A file that is not an image shows the error and leaves the box empty.
        Dim notImage As String = TestSupport.TempFile(".png")
        IO.File.WriteAllText(notImage, "text")
        ' The third answer dismisses the error message shown for the file that is not an image.
        TestSupport.AnswerNext(DialogResult.OK, notImage, DialogResult.OK)
        TestSupport.Raise(info.LogoPictureBox)
        Assert.Null(info.LogoPictureBox.Image)
        ' OK copies the name, owner and description into the project; the later Close discards an
        ' edit to the name.
        info.OkButton.PerformClick()
        Assert.Equal({"Renamed", "Bob", "About it"}, {AppState.Project.Name, AppState.Project.Owner, AppState.Project.Description})

        main.DataProjectMenu.PerformClick()
        info = TestSupport.OpenForm(Of ProjectInfoForm)()
        Assert.Equal("Renamed", info.tbNAME.Text)
        info.tbNAME.Text = "Dropped"
        info.CloseButton.PerformClick()
        Assert.Equal("Renamed", AppState.Project.Name)
        TestSupport.CloseForms()
    End Sub

    <Fact>
    Public Sub J24_SearchFiltersTasksBySubjectIgnoringCase()
        Dim main As MainForm = TestSupport.OpenMainForm()
        main.tstbSEARCH.Text = "anything"
        ' With no tasks, a search brings up a message, answered here with OK, and opens no list.
        ' An empty search text opens no list even when tasks exist.
        TestSupport.AnswerNext(DialogResult.OK)
        main.tsbSEARCH.PerformClick()
        Assert.Null(TestSupport.OpenForm(Of TaskListForm)())

        AppState.Project.Tasks.Add(New clsTask With {.Subject = "Write Report"})
        AppState.Project.Tasks.Add(New clsTask With {.Subject = "Review"})
        AppState.Project.Tasks.Add(New clsTask With {.Subject = "Print REPORT"})
        main.tstbSEARCH.Text = ""
        main.tsbSEARCH.PerformClick()
        Assert.Null(TestSupport.OpenForm(Of TaskListForm)())

        ' Matching ignores case, so report finds Write Report and Print REPORT but not Review. The
        ' results keep the project's order, so row 1 is Print REPORT.
        main.tstbSEARCH.Text = "report"
        main.tsbSEARCH.PerformClick()
        Dim list As TaskListForm = TestSupport.OpenForm(Of TaskListForm)()
        Assert.Equal(2, list.ListGrid.Rows.Count)
        ' Clicking a result opens that task.
        TestSupport.Raise(list.ListGrid, "OnCellClick", New DataGridViewCellEventArgs(2, 1))
        Assert.Equal("Print REPORT", TestSupport.OpenForm(Of TaskEditForm)().SubjectTextBox.Text)
        TestSupport.CloseForms()
    End Sub

    <Fact>
    Public Sub J25_J38_J39_OtherWindowsOpen()
        Dim main As MainForm = TestSupport.OpenMainForm()
        ' The test expects the groups menu to open ErrorForm and the export item to open
        ' WideToolForm.
        main.DataGroupsMenu.PerformClick()
        Assert.NotNull(TestSupport.OpenForm(Of ErrorForm)())
        TestSupport.CloseForms()

        main = TestSupport.OpenMainForm()
        main.mnuHELP_EXPORT.PerformClick()
        Assert.NotNull(TestSupport.OpenForm(Of WideToolForm)())
        ' Home opens the startup form as an MDI child of the main form.
        main.HomeMenu.PerformClick()
        Dim home As StartupForm = TestSupport.OpenForm(Of StartupForm)()
        Assert.Same(main, home.MdiParent)
        TestSupport.CloseForms()
    End Sub

    <Fact>
    Public Sub J32_PreferencesStoreTheLogoInTheConfiguration()
        Dim main As MainForm = TestSupport.OpenMainForm()
        Dim png As String = TestSupport.TempFile(".png")
        ' The 300×200 image is scaled to 150×100, keeping the 3:2 shape with the wider side at
        ' 150.
        Using big As New Bitmap(300, 200)
            big.Save(png, Imaging.ImageFormat.Png)
        End Using
        main.mnuTOOLS_CONFIG.PerformClick()
        Dim prefs As LogoForm = TestSupport.OpenForm(Of LogoForm)()
        TestSupport.AnswerNext(DialogResult.OK, png)
        TestSupport.Raise(prefs.pbLOGO)
        Assert.Equal(New Size(150, 100), prefs.pbLOGO.Image.Size)
        prefs.btOK.PerformClick()
        ' Reading the configuration file into a fresh clsConfig confirms that OK both set the logo
        ' in memory and wrote it to disk.
        Dim saved As New clsConfig
        AppHelpers.LoadConfig(TestSupport.ConfigFile, saved)
        Assert.Equal(New Size(150, 100), AppState.Config.Logo.Size)
        Assert.Equal(New Size(150, 100), saved.Logo.Size)

        ' A file that is not an image shows the error and leaves the box empty.
        main.mnuTOOLS_CONFIG.PerformClick()
        prefs = TestSupport.OpenForm(Of LogoForm)()
        Dim notImage As String = TestSupport.TempFile(".png")
        IO.File.WriteAllText(notImage, "text")
        TestSupport.AnswerNext(DialogResult.OK, notImage, DialogResult.OK)
        TestSupport.Raise(prefs.pbLOGO)
        Assert.Null(prefs.pbLOGO.Image)
        TestSupport.CloseForms()
    End Sub

    <Fact>
    Public Sub J33_J34_J35_ToolsAddSampleOrRandomTasksAndReset()
        Dim main As MainForm = TestSupport.OpenMainForm()
        ' Random tasks add 10, and default tasks add 9 more for a total of 19, along with 2
        ' resources. Reset then empties both lists and replaces the changed name.
        main.mnuCREATE_RANDOM_TASKS.PerformClick()
        Assert.Equal(10, AppState.Project.Tasks.Count)
        main.mnuDEFAULT_TASKS.PerformClick()
        Assert.Equal(19, AppState.Project.Tasks.Count)
        Assert.Equal(2, AppState.Project.Resources.Count)
        AppState.Project.Name = "Changed"
        main.ResetProjectMenu.PerformClick()
        Assert.Empty(AppState.Project.Tasks)
        Assert.Empty(AppState.Project.Resources)
        Assert.NotEqual("Changed", AppState.Project.Name)
        TestSupport.CloseForms()
    End Sub

    <Fact>
    Public Sub J7_J37_WebLinksHandTheAddressToTheShell()
        Dim main As MainForm = TestSupport.OpenMainForm()
        ' Mono cannot open a web address here, so each hand-over ends in Process.Start's error.
        For Each item As ToolStripItem In {main.tsmiHELP_WEBSITE, main.mnuWEBSITE, main.RequestMenu, main.BugMenu, main.CheckVersionMenu,
                                           main.HelpContentsMenu, main.NewsletterMenu, main.mnuHELP_FOLLOWTWITTER, main.tsbLOGO}
            ' Each click must throw, and the Process.Start frame in the stack trace shows that the
            ' address reached the shell before the call failed.
            Assert.Contains("Process.Start", Assert.ThrowsAny(Of Exception)(Sub() item.PerformClick()).StackTrace)
        Next
        Dim home As New StartupForm
        home.Show()
        ' The tile's exception arrives wrapped, so the Process.Start frame is looked for in its
        ' inner exception.
        Dim tile As Exception = Assert.ThrowsAny(Of Exception)(Sub() TestSupport.Raise(home.WwwPanel))
        Assert.Contains("Process.Start", tile.InnerException.StackTrace)
        TestSupport.CloseForms()
    End Sub

    <Fact>
    Public Sub J40_LogsToggleEnablesShowLogs()
        Dim main As MainForm = TestSupport.OpenMainForm()
        ' Show Logs starts disabled, and on each click it follows the toggle's checked state.
        Assert.False(main.ShowLogsMenu.Enabled)
        main.LogsToggleMenu.PerformClick()
        Assert.True(main.LogsToggleMenu.Checked)
        Assert.True(main.ShowLogsMenu.Enabled)
        main.LogsToggleMenu.PerformClick()
        Assert.False(main.LogsToggleMenu.Checked)
        Assert.False(main.ShowLogsMenu.Enabled)
        TestSupport.CloseForms()
    End Sub
End Class
