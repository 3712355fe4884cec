' Shows the startup window, which offers six actions: open a web page, start a new project, load a
' project file, reopen the most recent file, load sample data, or exit. Each action can be clicked
' on its panel, its picture or its label, and all three route to one shared routine, so the whole
' tile acts as a single button. The load handler locks the window size. It also disables and
' darkens the recent-file tile when AppState.RecentFileQueue is empty. The action routines work
' through shared AppState (project, current file, main form caption) and then close this form,
' except exit when the form is not modal. The toggle writes the show-next-time choice to a config
' file at once.
Partial Class StartupForm
#Region "SUB&FUNCTION"
    ''' <summary>
    ''' LOAD本表單
    ''' </summary>
    ''' <param name="se"></param>
    ''' <param name="ea"></param>
    ''' <remarks></remarks>
    Private Sub StartupForm_Load(ByVal se As System.Object, ByVal ea As System.EventArgs) Handles MyBase.Load
        ' Holds the recent-file count, which decides whether the "last file" tile is usable.
        Dim lnLisCnt As Integer = 0
        Icon = AppIcons.GetAppIcon()
        ' The caption is the shared label from BuildLabel followed by a table string, the same
        ' prefix the main form caption uses elsewhere in this class.
        Text = AppHelpers.BuildLabel() & StringTable.GetString516()
        BackColor = AppState.GridBackColor

        StartPosition = FormStartPosition.CenterScreen

        ' Lets pending window messages run before the tile states are set.
        Application.DoEvents()
        lnLisCnt = AppState.RecentFileQueue.Count
        ' With no recent files, the whole tile is disabled, so its MouseEnter and Click handlers
        ' cannot fire. YOURLAST still checks the count itself.
        If lnLisCnt = 0 Then
            ' DarkenImage returns a new darkened bitmap. The copy replaces the picture so the
            ' disabled tile also looks dimmed.
            LastPicture.Image = DarkenImage(LastPicture.Image)
            LastPanel.Enabled = False
            LastPicture.Enabled = False
            LastLabel.Enabled = False
        Else
            LastPanel.Enabled = True
            LastPicture.Enabled = True
            LastLabel.Enabled = True
        End If
        ' Setting MaximumSize and MinimumSize to the current size, with both title-bar boxes off,
        ' keeps the window at a fixed size.
        MaximumSize = New Size(Width, Height)
        MinimumSize = MaximumSize
        MaximizeBox = False
        MinimizeBox = False
    End Sub
    ''' <summary>
    ''' 關閉表單
    ''' </summary>
    ''' <param name="se"></param>
    ''' <param name="ea"></param>
    ''' <remarks></remarks>
    Private Sub StartupForm_FormClosed(ByVal se As Object, ByVal ea As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Releases the form and its controls once it has closed, so this instance cannot be shown
        ' again.
        Dispose(True)
    End Sub
    ''' <summary>
    ''' 變暗
    ''' </summary>
    ''' <param name="i_IMG"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function DarkenImage(ByVal i_IMG As Image) As Image
        ' Works on a new Bitmap built from the input, so the caller's image is left unchanged. The
        ' loop walks column by column, x then y, over every pixel.
        Dim bmp1 As Bitmap = New Bitmap(i_IMG)
        Dim pix1 As Integer = 0
        Dim pix2 As Integer = 0
        Dim y1 As Byte = 0
        Dim y2 As Byte = 0
        Dim y3 As Byte = 0
        Dim y4 As Byte = 0
        For pix1 = 0 To bmp1.Width - 1
            For pix2 = 0 To bmp1.Height - 1
                y1 = bmp1.GetPixel(pix1, pix2).A
                y2 = bmp1.GetPixel(pix1, pix2).R
                y3 = bmp1.GetPixel(pix1, pix2).G
                y4 = bmp1.GetPixel(pix1, pix2).B

                ' Each colour channel above 32 drops by exactly 32, while a channel of 32 or less
                ' is left as it is rather than clamped to zero. For example, R=200, G=20, B=33
                ' becomes 168, 20, 1. The result is always at least 1, so CByte cannot overflow.
                If (y2 > 32) Then
                    y2 = CByte(y2 - 32)
                End If

                If (y3 > 32) Then
                    y3 = CByte(y3 - 32)
                End If

                If (y4 > 32) Then
                    y4 = CByte(y4 - 32)
                End If
                ' Writes the pixel back with its original alpha, so transparent areas stay
                ' transparent.
                bmp1.SetPixel(pix1, pix2, Color.FromArgb(y1, y2, y3, y4))
            Next
        Next
        Return bmp1
    End Function
    ''' <summary>
    ''' 滑鼠經過變顏色
    ''' </summary>
    ''' <param name="se"></param>
    ''' <param name="ea"></param>
    ''' <remarks></remarks>
    Private Sub WwwPanel_MouseEnter(ByVal se As Object, ByVal ea As System.EventArgs) Handles WwwPanel.MouseEnter
        ' The hover colour is RGB(0,148,255), and MouseLeave restores Silver. Every tile uses the
        ' same pair of colours.
        WwwPanel.BackColor = Color.FromArgb(0, 148, 255)
    End Sub
    ''' <summary>
    ''' 滑鼠離開變顏色
    ''' </summary>
    ''' <param name="se"></param>
    ''' <param name="ea"></param>
    ''' <remarks></remarks>
    Private Sub WwwPanel_MouseLeave(ByVal se As Object, ByVal ea As System.EventArgs) Handles WwwPanel.MouseLeave
        WwwPanel.BackColor = Color.Silver
    End Sub
    ''' <summary>
    ''' 點選
    ''' </summary>
    ''' <param name="se"></param>
    ''' <param name="ea"></param>
    ''' <remarks></remarks>
    Private Sub WwwPanel_MouseClick(ByVal se As Object, ByVal ea As System.EventArgs) Handles WwwPanel.Click
        ' Only the panel changes colour on hover. Its picture and label have click handlers
        ' further down that call the same WWW routine.
        WWW()
    End Sub
    ''' <summary>
    ''' 滑鼠經過變顏色
    ''' </summary>
    ''' <param name="se"></param>
    ''' <param name="ea"></param>
    ''' <remarks></remarks>
    Private Sub NewPanel_MouseEnter(ByVal se As Object, ByVal ea As System.EventArgs) Handles NewPanel.MouseEnter
        NewPanel.BackColor = Color.FromArgb(0, 148, 255)
    End Sub
    ''' <summary>
    ''' 滑鼠離開變顏色
    ''' </summary>
    ''' <param name="se"></param>
    ''' <param name="ea"></param>
    ''' <remarks></remarks>
    Private Sub NewPanel_MouseLeave(ByVal se As Object, ByVal ea As System.EventArgs) Handles NewPanel.MouseLeave
        NewPanel.BackColor = Color.Silver
    End Sub
    ''' <summary>
    ''' 滑鼠點選
    ''' </summary>
    ''' <param name="se"></param>
    ''' <param name="ea"></param>
    ''' <remarks></remarks>
    Private Sub NewPanel_MouseClick(ByVal se As Object, ByVal ea As System.EventArgs) Handles NewPanel.Click
        YOURNEW()
    End Sub
    ''' <summary>
    ''' 滑鼠經過變顏色
    ''' </summary>
    ''' <param name="se"></param>
    ''' <param name="ea"></param>
    ''' <remarks></remarks>
    Private Sub LoadPanel_MouseEnter(ByVal se As Object, ByVal ea As System.EventArgs) Handles LoadPanel.MouseEnter
        LoadPanel.BackColor = Color.FromArgb(0, 148, 255)
    End Sub
    ''' <summary>
    ''' 滑鼠離開變顏色
    ''' </summary>
    ''' <param name="se"></param>
    ''' <param name="ea"></param>
    ''' <remarks></remarks>
    Private Sub LoadPanel_MouseLeave(ByVal se As Object, ByVal ea As System.EventArgs) Handles LoadPanel.MouseLeave
        LoadPanel.BackColor = Color.Silver
    End Sub
    ''' <summary>
    ''' 滑鼠點選
    ''' </summary>
    ''' <param name="se"></param>
    ''' <param name="ea"></param>
    ''' <remarks></remarks>
    Private Sub LoadPanel_MouseClick(ByVal se As Object, ByVal ea As System.EventArgs) Handles LoadPanel.Click
        YOURLOAD()
    End Sub
    ''' <summary>
    ''' 滑鼠經過變顏色
    ''' </summary>
    ''' <param name="se"></param>
    ''' <param name="ea"></param>
    ''' <remarks></remarks>
    Private Sub LastPanel_MouseEnter(ByVal se As Object, ByVal ea As System.EventArgs) Handles LastPanel.MouseEnter
        LastPanel.BackColor = Color.FromArgb(0, 148, 255)
    End Sub
    ''' <summary>
    ''' 滑鼠離開變顏色
    ''' </summary>
    ''' <param name="se"></param>
    ''' <param name="ea"></param>
    ''' <remarks></remarks>
    Private Sub LastPanel_MouseLeave(ByVal se As Object, ByVal ea As System.EventArgs) Handles LastPanel.MouseLeave
        LastPanel.BackColor = Color.Silver
    End Sub
    ''' <summary>
    ''' 滑鼠點選
    ''' </summary>
    ''' <param name="se"></param>
    ''' <param name="ea"></param>
    ''' <remarks></remarks>
    Private Sub LastPanel_MouseClick(ByVal se As Object, ByVal ea As System.EventArgs) Handles LastPanel.Click
        YOURLAST()
    End Sub
    ''' <summary>
    ''' 滑鼠經過變顏色
    ''' </summary>
    ''' <param name="se"></param>
    ''' <param name="ea"></param>
    ''' <remarks></remarks>
    Private Sub ExitPanel_MouseEnter(ByVal se As Object, ByVal ea As System.EventArgs) Handles ExitPanel.MouseEnter
        ExitPanel.BackColor = Color.FromArgb(0, 148, 255)
    End Sub
    ''' <summary>
    ''' 滑鼠離開變顏色
    ''' </summary>
    ''' <param name="se"></param>
    ''' <param name="ea"></param>
    ''' <remarks></remarks>
    Private Sub ExitPanel_MouseLeave(ByVal se As Object, ByVal ea As System.EventArgs) Handles ExitPanel.MouseLeave
        ExitPanel.BackColor = Color.Silver
    End Sub
    ''' <summary>
    ''' 滑鼠點選
    ''' </summary>
    ''' <param name="se"></param>
    ''' <param name="ea"></param>
    ''' <remarks></remarks>
    Private Sub ExitPanel_MouseClick(ByVal se As Object, ByVal ea As System.EventArgs) Handles ExitPanel.Click
        YOUREXIT()
    End Sub
    ''' <summary>
    ''' 滑鼠經過變顏色
    ''' </summary>
    ''' <param name="se"></param>
    ''' <param name="ea"></param>
    ''' <remarks></remarks>
    Private Sub SamplePanel_MouseEnter(ByVal se As Object, ByVal ea As System.EventArgs) Handles SamplePanel.MouseEnter
        SamplePanel.BackColor = Color.FromArgb(0, 148, 255)
    End Sub
    ''' <summary>
    ''' 滑鼠離開變顏色
    ''' </summary>
    ''' <param name="se"></param>
    ''' <param name="ea"></param>
    ''' <remarks></remarks>
    Private Sub SamplePanel_MouseLeave(ByVal se As Object, ByVal ea As System.EventArgs) Handles SamplePanel.MouseLeave
        SamplePanel.BackColor = Color.Silver
    End Sub
    ''' <summary>
    ''' 滑鼠點選
    ''' </summary>
    ''' <param name="se"></param>
    ''' <param name="ea"></param>
    ''' <remarks></remarks>
    Private Sub SamplePanel_MouseClick(ByVal se As Object, ByVal ea As System.EventArgs) Handles SamplePanel.Click
        YOURSAMPLE()
    End Sub
    ''' <summary>
    ''' Clicks on the pictures and labels inside each tile go to the tile's shared routine, matching
    ''' the panel click handlers above.
    ''' </summary>
    Private Sub WwwPicture_Click(ByVal se As System.Object, ByVal ea As System.EventArgs) Handles WwwPicture.Click
        WWW()
    End Sub

    Private Sub WwwLabel_Click(ByVal se As System.Object, ByVal ea As System.EventArgs) Handles WwwLabel.Click
        WWW()
    End Sub

    Private Sub LoadPicture_Click(ByVal se As System.Object, ByVal ea As System.EventArgs) Handles LoadPicture.Click
        YOURLOAD()
    End Sub

    Private Sub LoadLabel_Click(ByVal se As System.Object, ByVal ea As System.EventArgs) Handles LoadLabel.Click
        YOURLOAD()
    End Sub

    Private Sub NewPicture_Click(ByVal se As System.Object, ByVal ea As System.EventArgs) Handles NewPicture.Click
        YOURNEW()
    End Sub

    Private Sub NewLabel_Click(ByVal se As System.Object, ByVal ea As System.EventArgs) Handles NewLabel.Click
        YOURNEW()
    End Sub

    Private Sub LastPicture_Click(ByVal se As System.Object, ByVal ea As System.EventArgs) Handles LastPicture.Click
        YOURLAST()
    End Sub

    Private Sub LastLabel_Click(ByVal se As System.Object, ByVal ea As System.EventArgs) Handles LastLabel.Click
        YOURLAST()
    End Sub

    Private Sub ExitPicture_Click(ByVal se As System.Object, ByVal ea As System.EventArgs) Handles ExitPicture.Click
        YOUREXIT()
    End Sub

    Private Sub ExitLabel_Click(ByVal se As System.Object, ByVal ea As System.EventArgs) Handles ExitLabel.Click
        YOUREXIT()
    End Sub

    Private Sub SamplePicture_Click(ByVal se As System.Object, ByVal ea As System.EventArgs) Handles SamplePicture.Click
        YOURSAMPLE()
    End Sub

    Private Sub SampleLabel_Click(ByVal se As System.Object, ByVal ea As System.EventArgs) Handles SampleLabel.Click
        YOURSAMPLE()
    End Sub
    ''' <summary>
    ''' 開啟本網頁
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub WWW()
        ' Hands the table string to the operating system shell through Process.Start, then closes
        ' the startup form.
        Process.Start(StringTable.GetString480())
        Close()
    End Sub
    ''' <summary>
    ''' 開新檔案
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub YOURNEW()
        ' Empties the shared project's tasks and resources and clears the current file. The main
        ' form then shows no path and a caption with only the base label.
        AppState.Project.Tasks.Clear()
        AppState.Project.Resources.Clear()
        AppState.CurrentFile = String.Empty
        AppState.MainForm.FilePathLabel.Text = String.Empty
        AppState.MainForm.Text = AppHelpers.BuildLabel()
        ' Opens or brings forward the form named by the table string, passing the same flags and
        ' table-string argument that the sample routine uses for most of its forms.
        AppHelpers.OpenOrActivateForm(StringTable.GetString55(), True, True, StringTable.GetString81())

        Close()
    End Sub
    ''' <summary>
    ''' 開啟某檔案
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub YOURLOAD()
        Dim lsFileName As String = String.Empty
        FileDialog.Title = StringTable.GetString517()
        ' FilterIndex is 1-based, so 1 selects the first entry of the filter string.
        FileDialog.Filter = StringTable.GetString518()
        FileDialog.FilterIndex = 1
        ' The dialog result is not checked. An empty FileName is the only thing that skips
        ' loading, and the form closes either way.
        FileDialog.ShowDialog()
        lsFileName = FileDialog.FileName
        If lsFileName <> String.Empty Then
            ' Loads the file into the shared project, then records the path as current and shows
            ' it on the main form. The caption is the base label, table strings, the project name
            ' and the path.
            AppHelpers.LoadProject(lsFileName, AppState.Project)
            AppState.CurrentFile = lsFileName
            AppState.MainForm.FilePathLabel.Text = lsFileName
            AppState.MainForm.Text = AppHelpers.BuildLabel() & StringTable.GetString519() & AppState.Project.Name & StringTable.GetString95() & AppState.CurrentFile & StringTable.GetString520()
            ' The file is enqueued into the recent list before RebuildRecentMenu runs, so the
            ' rebuilt menu already contains it.
            AppHelpers.EnqueueAndSave(lsFileName)
            AppState.MainForm.RebuildRecentMenu()
        End If
        Close()
    End Sub
    ''' <summary>
    ''' 載入使用範例
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub YOURSAMPLE()
        ' Fills the shared project with default data first, so the five forms opened next show it.
        ' The last form is opened with a different final table string from the other four.
        AppHelpers.SeedDefaultData()
        AppHelpers.OpenOrActivateForm(StringTable.GetString58(), True, True, StringTable.GetString81())
        AppHelpers.OpenOrActivateForm(StringTable.GetString64(), True, True, StringTable.GetString81())
        AppHelpers.OpenOrActivateForm(StringTable.GetString56(), True, True, StringTable.GetString81())
        AppHelpers.OpenOrActivateForm(StringTable.GetString57(), True, True, StringTable.GetString81())
        AppHelpers.OpenOrActivateForm(StringTable.GetString59(), True, True, StringTable.GetString343())

        Close()
    End Sub
    ''' <summary>
    ''' 開啟最近使用記錄
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub YOURLAST()
        ' Reopens the final entry of RecentFileQueue, as returned by Last().
        Dim lsFILENAME As String = String.Empty
        Dim lnLisCnt As Integer = 0

        ' With an empty queue nothing is changed and the form simply closes.
        lnLisCnt = AppState.RecentFileQueue.Count
        If lnLisCnt > 0 Then
            lsFILENAME = AppState.RecentFileQueue.Last()
            ' An empty stored name clears the project's tasks and resources instead of loading. In
            ' that case the current file, path label and caption are left as they were.
            If lsFILENAME <> String.Empty Then
                ' Follows the same sequence as YOURLOAD but does not re-enqueue the file or
                ' rebuild the recent menu.
                AppHelpers.LoadProject(lsFILENAME, AppState.Project)
                AppState.CurrentFile = lsFILENAME
                AppState.MainForm.FilePathLabel.Text = lsFILENAME
                AppState.MainForm.Text = AppHelpers.BuildLabel() & StringTable.GetString519() & AppState.Project.Name & StringTable.GetString95() & AppState.CurrentFile & StringTable.GetString520()
            Else
                AppState.Project.Tasks.Clear()
                AppState.Project.Resources.Clear()
            End If
        End If

        Close()
    End Sub
    ''' <summary>
    ''' 直接離開本程式
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub YOUREXIT()
        ' IsClosing is set before Application.Exit, so it is already true while the open forms
        ' close. Shown as a dialog by MainForm's load, the window only closes and the load then
        ' ends the program: an exit inside the load would dispose MainForm before it shows.
        AppState.IsClosing = True
        If Modal Then Close() Else Application.Exit()
    End Sub
    ''' <summary>
    ''' 設定下次是否顯示本視窗
    ''' </summary>
    ''' <param name="se"></param>
    ''' <param name="ea"></param>
    ''' <remarks></remarks>
    Private Sub Showcase_Toggled(ByVal se As Object, ByVal ea As ToggleButtonPanel.ToggleEventArgs) Handles Showcase.Toggled
        Dim lsFileName As String = String.Empty

        ' The left side of the toggle means the window is shown next time, and the right side
        ' means it is hidden.
        If Showcase.LeftSelected = False Then
            AppState.Config.ShowHome = False
        Else
            AppState.Config.ShowHome = True
        End If

        ' The config path is AppState.TemplatePath joined directly with a table string. Every
        ' toggle rewrites the whole AppState.Config to that file.
        lsFileName = AppState.TemplatePath & StringTable.GetString521()
        AppHelpers.SaveConfig(lsFileName, AppState.Config)
    End Sub
#End Region
End Class
