''' <summary>
''' Checks the first start and the one after it. With the configuration file deleted, loading
''' MainForm writes it, fills the recent menu from the recent-files file and clears SplashForm; a
''' second MainForm then reads ShowHome back from that file.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub J1_ConfigurationIsWrittenOnFirstStartAndReadAfter()
        TestSupport.Start()
        File.Delete(TestSupport.ConfigFile)
        ' Two paths in the recent-files file should give exactly two entries under the recent
        ' menu.
        File.WriteAllLines(AppState.TemplatePath & App.StringTable.GetString90(), {"/tmp/a.mygantt", "/tmp/b.mygantt"})
        AppState.Config = New clsConfig With {.ShowHome = False}
        TestSupport.SetCommandLine()
        AppState.SplashForm = New SplashForm
        Dim main As New MainForm
        AppState.MainForm = main
        main.Show()
        Assert.True(File.Exists(TestSupport.ConfigFile))
        Assert.Equal(2, main.mnuFILE_RECENTS.DropDownItems.Count)
        Assert.Null(AppState.SplashForm)
        TestSupport.CloseForms()

        ' The next start reads the file back over the defaults.
        AppState.Config = New clsConfig
        Assert.True(AppState.Config.ShowHome)
        AppState.SplashForm = New SplashForm
        main = New MainForm
        main.Show()
        ' The new clsConfig defaulted to True, so False here can only have come from the file
        ' written above.
        Assert.False(AppState.Config.ShowHome)
        TestSupport.CloseForms()
    End Sub
End Class
