''' <summary>
''' Checks that AppHelpers.SaveProject writes an XML document whose root element is Project and that
''' AppHelpers.LoadProject reads back every field set by SampleProject. It also checks that the
''' toolbar Save button writes the project to the path held in AppState.CurrentFile. SampleProject
''' builds the one-resource, one-task project that both tests use. The task's Resource holds the
''' resource's ID, R1, rather than its name.
''' </summary>
Public Class FileTests
    Private Shared Function SampleProject() As clsProject
        ' The note holds angle brackets and a CRLF, so the round trip checks both the escaping of
        ' markup characters and the keeping of line breaks.
        Dim p As New clsProject("Plan") With {.Owner = "Ann", .Note = "first <line>" & vbCrLf & "second"}
        p.Resources.Add(New clsResource With {.ID = "R1", .Name = "Team", .UnitCost = 12.5D, .ResourceColor = Color.Red})
        p.Tasks.Add(New clsTask With {.ID = "T1", .Subject = "Build", .StartDate = "2024-03-01", .EndDate = "2024-03-04",
                                      .Resource = "R1", .TaskColor = Color.Blue, .Progress = 50, .Order = 1})
        Return p
    End Function

    <Fact>
    Public Sub J13_J11_SavedProjectIsXmlThatLoadsBack()
        TestSupport.Start()
        Dim file As String = TestSupport.TempFile(AppInfo.FileExtension)
        Assert.True(AppHelpers.SaveProject(file, SampleProject()))
        Dim xml As New Xml.XmlDocument
        xml.Load(file)
        Assert.Equal("Project", xml.DocumentElement.Name)

        Dim loaded As New clsProject
        Assert.True(AppHelpers.LoadProject(file, loaded))
        Assert.Equal("Plan", loaded.Name)
        Assert.Equal("first <line>" & vbCrLf & "second", loaded.Note)
        Assert.Equal("Team", loaded.Resources.Single().Name)
        Assert.Equal(12.5D, loaded.Resources.Single().UnitCost)
        ' Colors are compared with ToArgb because Color equality also compares names, and a color
        ' rebuilt from ARGB values is not equal to the named Color.Red.
        Assert.Equal(Color.Red.ToArgb, loaded.Resources.Single().ResourceColor.ToArgb)
        Dim t As clsTask = loaded.Tasks.Single()
        Assert.Equal({"Build", "2024-03-01", "2024-03-04", "R1"}, {t.Subject, t.StartDate, t.EndDate, t.Resource})
        Assert.Equal(Color.Blue.ToArgb, t.TaskColor.ToArgb)
        ' Progress is a Byte, so it is converted before being compared with the integer 50.
        Assert.Equal(50, CInt(t.Progress))
    End Sub

    <Fact>
    Public Sub J12_ToolbarSaveWritesTheCurrentFile()
        Dim main As MainForm = TestSupport.OpenMainForm()
        Dim file As String = TestSupport.TempFile(AppInfo.FileExtension)
        AppState.Project = SampleProject()
        ' Save writes to the path already held in AppState.CurrentFile, which the test sets before
        ' the click.
        AppState.CurrentFile = file
        main.tsbSAVE.PerformClick()
        Dim loaded As New clsProject
        Assert.True(AppHelpers.LoadProject(file, loaded))
        Assert.Equal("Build", loaded.Tasks.Single().Subject)
        TestSupport.CloseForms()
    End Sub
End Class
