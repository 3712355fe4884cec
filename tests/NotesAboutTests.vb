''' <summary>The notes editor and the About window (J31, J36), both built on PrintableRichTextBox.</summary>
Public Class NotesAboutTests
    <Fact>
    Public Sub J31_NotesAreKeptInTheProjectAndPrintPreviewEnds()
        Dim main As MainForm = TestSupport.OpenMainForm()
        main.tsbNOTES.PerformClick()
        Dim notes As NotesForm = TestSupport.OpenForm(Of NotesForm)()
        notes.NotesEditor.Text = "first line" & vbLf & "second line"
        notes.NotesEditor.SelectAll()
        notes.AlignCenterButton.PerformClick()
        Assert.Equal(HorizontalAlignment.Center, notes.NotesEditor.SelectionAlignment)

        ' The preview lays the pages out through the stand-in's EM_FORMATRANGE and ends.
        TestSupport.AnswerNext(DialogResult.Cancel)
        notes.PrintButton.PerformClick()

        notes.CloseButton.PerformClick()
        Assert.Contains("second line", AppState.Project.Note)
        Assert.StartsWith("{\rtf", AppState.Project.Note)

        ' Saved and loaded with the project, and shown again when the window opens.
        Dim file As String = TestSupport.TempFile(AppInfo.FileExtension)
        AppHelpers.SaveProject(file, AppState.Project)
        AppState.Project.Reset()
        AppHelpers.LoadProject(file, AppState.Project)
        main.tsbNOTES.PerformClick()
        Assert.StartsWith("first line" & vbLf & "second line", TestSupport.OpenForm(Of NotesForm)().NotesEditor.Text)
        TestSupport.CloseForms()
    End Sub

    <Fact>
    Public Sub J36_AboutShowsVersionAndLicence()
        Dim main As MainForm = TestSupport.OpenMainForm()
        main.tsmiHELP_ABOUT.PerformClick()
        Dim about As AboutForm = TestSupport.OpenForm(Of AboutForm)()
        Assert.Equal(App.StringTable.GetString478(), about.VersionLabel.Text)
        Assert.True(about.LicenseTextBox.IsHandleCreated)
        Assert.Equal(0.75F, about.LicenseTextBox.ZoomFactor)
        TestSupport.CloseForms()
    End Sub
End Class
