Imports Microsoft.Win32

''' <summary>
'''    Main window
''' </summary>
''' <remarks></remarks>
Friend Partial Class MainForm

    ''' <summary>
    ''' One-based number of the screen the window was last moved to. Zero until InitMonitors finds
    ''' two or more screens; with a single screen it stays zero.
    ''' </summary>
    Private activeMonitor As Integer = 0
    ''' <summary>
    ''' Count of screens from the last InitMonitors run. The monitor button's wrap-around arithmetic
    ''' uses it as the highest valid number.
    ''' </summary>
    Private monitorCount As Integer = 0

    Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    '''    Sets the colors of the elements of the UI
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ApplyThemeColors()
        ' The form and all three strips share one color from AppState.GridBackColor.
        Me.BackColor = AppState.GridBackColor
        tsMAIN.BackColor = AppState.GridBackColor
        msMAIN.BackColor = AppState.GridBackColor
        ssMAIN.BackColor = AppState.GridBackColor
    End Sub

    Private Sub ReduceFlicker()
        'Anti sfarfallio con disegno forzato (sembra funzionare)
        Me.SetStyle(ControlStyles.DoubleBuffer Or _
                    ControlStyles.AllPaintingInWmPaint Or _
                    ControlStyles.UserPaint, _
                    True)

        ' UpdateStyles applies the SetStyle flags above to the window right away.
        Me.UpdateStyles()

    End Sub


    ''' <summary>
    '''    Initializes and configures the monitoring sub-system of the window
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitMonitors()
        ' Holds the number of the screen the next click will move to, not the current one.
        Dim i As Integer = 0

        'Reads how many monitors are present on the system
        monitorCount = Screen.AllScreens.Length

        'Two or more monitors?
        If monitorCount > 1 Then
            ' This runs again on every display-settings change, so adding or removing a screen
            ' resets the window to screen 1.
            Me.tsbMONITOR.Visible = True

            'Initialization with the first monitor ...
            activeMonitor = 1

            'Active monitor substitution
            AppHelpers.MoveFormToScreen(activeMonitor, Me)
        Else
            'No multi monitor... no need to view the active monitor indicator
            Me.tsbMONITOR.Visible = False
        End If

        'Calculation of the number of the next active monitor
        i = activeMonitor + 1

        'There is a next monitor?
        If i > monitorCount Then
            'No... then set the active monitor on the first
            i = 1
        End If

        'Indicates the number of the next active monitor
        Me.tsbMONITOR.Text = i.ToString
        ' The tooltip and the button text both show the next screen. For example, with three
        ' screens and activeMonitor = 3 this wraps to 1.
        Me.tsbMONITOR.ToolTipText = StringTable.GetString709() & i.ToString()

    End Sub


    ''' <summary>
    '''     Screen Resolution Change Event - Re-init monitoring sub-system
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub OnDisplaySettingsChanged(sender As Object, e As EventArgs)

        'Reinitializes of monitoring subsystem
        InitMonitors()

    End Sub


    ''' <summary>
    '''     Re-populate open file menu
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RebuildRecentMenu()
        ' Each entry in AppState.RecentFileQueue becomes one menu item, in queue order.
        Dim mnuItem As ToolStripMenuItem
        Dim s As String

        'Empties the elements
        Me.mnuFILE_RECENTS.DropDownItems.Clear()

        'Populates the menu of the files used 
        For Each s In AppState.RecentFileQueue
            ' The menu text is the full path, because RecentFile_Click reads the path back from
            ' the item's text.
            mnuItem = New ToolStripMenuItem(s, Nothing, AddressOf RecentFile_Click)
            Me.mnuFILE_RECENTS.DropDownItems.Add(mnuItem)
        Next

    End Sub


    ''' <summary>
    '''     Click event from the list of used files
    ''' </summary>
    ''' <param name="sender">Menu item</param>
    ''' <param name="e">Event parameters</param>
    ''' <remarks></remarks>
    Private Sub RecentFile_Click(sender As Object, e As EventArgs)
        ' sender is the clicked ToolStripMenuItem, and its ToString returns the item text, which
        ' is the path. This path does not go through EnqueueAndSave, so the recent list order is
        ' unchanged.
        Dim filename As String = String.Empty

        'Grabs the file name from the menu item selected by the user
        filename = sender.ToString

        'Opens the file
        AppHelpers.LoadProject(filename, AppState.Project)

        'Marks the actual working file
        AppState.CurrentFile = filename

        'Updates status bar
        Me.FilePathLabel.Text = filename

        'Changes the title
        Me.Text = AppHelpers.BuildLabel() & StringTable.GetString519() & AppState.Project.Name & StringTable.GetString95() & AppState.CurrentFile & StringTable.GetString520()

    End Sub


    ''' <summary>
    '''    Application Initialization
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'Sets the application icon
        Me.Icon = AppIcons.MainIcon

        'Sets the title bar of the window for the first time
        Me.Text = AppHelpers.BuildLabel() & StringTable.GetString81()

        'Launches a massive maximization to occupy the maximum space. 
        'Windows 7 otherwise leaves the form with both width and height equal to 0 (Maybe a .NET bug?)
        Me.WindowState = FormWindowState.Maximized

        ' Syncs
        Application.DoEvents()

        'Forces off the flicker (with forced design eventually rework)
        ReduceFlicker()

        ' Setting for reduce the flicker when the window is resizing
        Me.ResizeRedraw = True

        ' Forces off the flicker (with forced design eventually rework)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)

        'Continues with the initialization of the interface
        tsMAIN.Renderer = New BorderlessToolStripRenderer
        ' Both strips use the same renderer type. ApplyThemeColors then sets their back color.
        ssMAIN.Renderer = New BorderlessToolStripRenderer

        ApplyThemeColors()

        ' The debug menu is disabled and hidden at runtime as well as in the designer.
        tsmiDEBUG.Enabled = False
        tsmiDEBUG.Visible = False

        'Prepares the file path to open
        Dim Filename As String = String.Empty
        ' If the config file is missing, the defaults are written out, so the next start takes the
        ' load branch.
        Filename = AppState.TemplatePath & StringTable.GetString521()

        'Is present the configuration file?
        If IO.File.Exists(Filename) Then

            'Yes... deserialize it
            AppHelpers.LoadConfig(Filename, AppState.Config)
        Else
            'No... serialize the configuration class with the default parameters
            AppHelpers.SaveConfig(Filename, AppState.Config)
        End If

        'Populates the recent files list
        AppHelpers.LoadQueueFromFile()


        ' The designer creates the recent menu empty, so no Clear is needed before this first
        ' fill, unlike RebuildRecentMenu.
        Dim mnuItem As ToolStripMenuItem
        Dim s As String

        'Populates the Recent Files Menu
        For Each s In AppState.RecentFileQueue
            mnuItem = New ToolStripMenuItem(s, Nothing, AddressOf RecentFile_Click)
            Me.mnuFILE_RECENTS.DropDownItems.Add(mnuItem)
        Next


        ' Add event on only e.s. restore desktop
        AddHandler SystemEvents.DisplaySettingsChanged, AddressOf OnDisplaySettingsChanged

        ' Add the icon of the application to the System Tray
        niMAIN.Text = AppHelpers.BuildLabel()
        niMAIN.Icon = AppIcons.MainIcon
        niMAIN.Visible = True


        'Initializes the subsystem of monitoring
        InitMonitors()


        AppHelpers.EnsureBrowserEmulationVersion()

        'Verifies the presence of arguments on the command line
        If My.Application.CommandLineArgs.Count > 0 Then
            'Grabs the file name 
            Filename = My.Application.CommandLineArgs(0)

            'Opens the file
            AppHelpers.LoadProject(Filename, AppState.Project)

            'Marks the actual working file
            AppState.CurrentFile = Filename

            'Updates status bar
            Me.FilePathLabel.Text = Filename

            ' The title is built after LoadProject, so Project.Name is the name from the opened
            ' file.
            Me.Text = AppHelpers.BuildLabel() & StringTable.GetString519() & AppState.Project.Name & StringTable.GetString95() & Filename & StringTable.GetString520()

            ' The queue must be updated before RebuildRecentMenu, otherwise the menu would miss
            ' the file just opened.
            AppHelpers.EnqueueAndSave(Filename)

            RebuildRecentMenu()

        End If

        'Shows the monitor button only with two or more monitors
        tsbMONITOR.Visible = monitorCount > 1


        ' This is the starting state for the logging toggle. ShowLogsMenu is disabled to match.
        LogsToggleMenu.Checked = False


        ShowLogsMenu.Enabled = False

        ' Deletes the SplashScreen
        AppState.SplashForm.Close()
        ' The reference is cleared so nothing later touches the closed splash form.
        AppState.SplashForm = Nothing


        ' ShowDialog blocks, so the rest of Load waits until the startup window is closed.
        If AppState.Config.ShowHome = True Then
            Dim cw As New StartupForm
            cw.ShowDialog()
            If AppState.IsClosing Then BeginInvoke(New MethodInvoker(AddressOf Application.Exit)) : Return
        End If


        ' Instructs to accept the opening of the window
        AppState.IsClosing = False

    End Sub


    ''' <summary>
    '''    Menu about event of the application
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tsmiHELP_ABOUT_Click(sender As Object, e As EventArgs) Handles tsmiHELP_ABOUT.Click
        AppHelpers.OpenOrActivateForm(StringTable.GetString53(), True, True, StringTable.GetString81())
    End Sub


    ''' <summary>
    '''    Menu event open file of the application
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mnuFILE_LOAD_Click(sender As Object, e As EventArgs) Handles mnuFILE_LOAD.Click
        ' Cancelling the dialog leaves the current project and CurrentFile untouched.
        Dim strFileName As String = String.Empty

        'Preparazione della procedura di lettura del file
        Me.OFD.Title = StringTable.GetString517()
        Me.OFD.Filter = StringTable.GetString518()
        Me.OFD.FilterIndex = 1

        'Visualizzazione della finestra di caricamento file
        If Me.OFD.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        'Acquisisce il nome del file dal controllo
        strFileName = Me.OFD.FileName

        ' Guards against an OK result that returns no file name.
        If strFileName = String.Empty Then
            Exit Sub
        End If

        'Esecuzione della lettura dal file
        AppHelpers.LoadProject(strFileName, AppState.Project)

        'Indicatore del file di aggiornamento o salvataggio
        AppState.CurrentFile = strFileName

        'Aggiornamento barra di stato
        Me.FilePathLabel.Text = strFileName

        'Cambiamento del titolo
        Me.Text = AppHelpers.BuildLabel() & StringTable.GetString519() & AppState.Project.Name & StringTable.GetString95() & AppState.CurrentFile & StringTable.GetString520()

        ' The file is enqueued only after LoadProject has been called. The menu is rebuilt from
        ' the queue afterwards.
        AppHelpers.EnqueueAndSave(strFileName)

        RebuildRecentMenu()

    End Sub


    Private Sub tsbCHART_RESOURCES_Click(sender As Object, e As EventArgs) Handles tsbCHART_RESOURCES.Click
        ' With no tasks the chart would have nothing to show, so the form that tsbADD_TASK opens
        ' is shown instead.
        If AppState.Project.Tasks.Count > 0 Then
            AppHelpers.OpenOrActivateForm(StringTable.GetString58(), True, True, StringTable.GetString81())
        Else
            AppHelpers.OpenOrActivateForm(StringTable.GetString62(), True, True, StringTable.GetString81())
        End If

    End Sub


    Private Sub tsbPROJECT_Click(sender As Object, e As EventArgs) Handles tsbPROJECT.Click
        AppHelpers.OpenOrActivateForm(StringTable.GetString55(), True, True, StringTable.GetString81())
    End Sub


    ''' <summary>
    '''    Menu save file options of the application
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SaveProjectFile()

        'Verifica presenza di un nome di file da aggiornare
        If AppState.CurrentFile = String.Empty Then
            'No... Quindi acquisizione nuovo nome
            SaveProjectAs()
        Else
            'Nome file da aggiornare presente. Quindi salvataggio
            AppHelpers.SaveProject(AppState.CurrentFile, AppState.Project)

            'Aggiornamento barra del titolo
            Me.Text = AppHelpers.BuildLabel() & StringTable.GetString519() & AppState.Project.Name & StringTable.GetString95() & AppState.CurrentFile & StringTable.GetString520()
        End If
    End Sub


    ''' <summary>
    '''    Menu save as file options of the application
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SaveProjectAs()
        ' Cancelling exits with nothing saved. When this is reached from SaveProjectFile with no
        ' CurrentFile, the project stays unsaved.
        Dim strFileName As String = String.Empty

        'Preparazione della procedura di salvataggio file
        Me.SFD.Title = StringTable.GetString710()
        Me.SFD.Filter = StringTable.GetString711()
        ' The project name is offered as the default file name.
        Me.SFD.FileName = AppState.Project.Name
        If Me.SFD.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        'Acquisisce il nome del file dal controllo
        strFileName = Me.SFD.FileName

        ' An empty name exits before SaveProject, so CurrentFile keeps its old value.
        If strFileName = String.Empty Then
            Exit Sub
        End If

        'Esecuzione della salvataggio su file
        AppHelpers.SaveProject(strFileName, AppState.Project)

        'Indicatore del file di aggiornamento o salvataggio
        AppState.CurrentFile = strFileName

        'Aggiornamento barra di stato
        Me.FilePathLabel.Text = strFileName

        'Cambiamento del titolo
        Me.Text = AppHelpers.BuildLabel() & StringTable.GetString519() & AppState.Project.Name & StringTable.GetString95() & AppState.CurrentFile & StringTable.GetString520()

        ' Only Save As and Load add to the recent list. A plain save to CurrentFile does not.
        AppHelpers.EnqueueAndSave(strFileName)

        RebuildRecentMenu()

    End Sub


    ''' <summary>
    '''    Event monitor selection
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tsbMONITOR_Click(sender As Object, e As EventArgs) Handles tsbMONITOR.Click

        'Nuovo valore monitor applicazione attivo
        activeMonitor = activeMonitor + 1
        ' Wraps past the last screen back to the first. With three screens, clicks go 1 → 2 → 3 →
        ' 1.
        If activeMonitor > monitorCount Then
            activeMonitor = 1
        End If

        'Calcolo del monitor successivo per la finestra che si propone per la successiva commutazione
        Dim m As Integer = 0
        ' The button advertises the screen after the one just selected. For example, with three
        ' screens and activeMonitor now 2, the button shows 3.
        m = activeMonitor + 1
        If m > monitorCount Then
            m = 1
        End If

        'Indicatore numero monitor applicazione attivo
        Me.tsbMONITOR.Text = m.ToString
        Me.tsbMONITOR.ToolTipText = StringTable.GetString709() & m.ToString()

        'Passaggio nuovo monitor attivo
        AppHelpers.MoveFormToScreen(activeMonitor, Me)

    End Sub


    ''' <summary>
    '''    Application closing event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MainForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        'Verifica presenza procedura di chiusura non interattiva
        If AppState.IsClosing Then
            'Disattiva icona di sistema
            niMAIN.Icon = Nothing
            ' The tray icon is cleared and hidden before Dispose, so it leaves the tray together
            ' with the window.
            niMAIN.Visible = False

            ' Once disposed, niMAIN must not be used again. Both closing branches dispose it only
            ' when the close goes ahead.
            niMAIN.Dispose()
        Else

            'Richiesta sull'intenzione della chiusura (Interfaccia con l'utente)
            If MessageBox.Show(StringTable.GetString712(), AppHelpers.BuildLabel(), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
                ' Answering No cancels the close, so the window and tray icon stay as they are.
                e.Cancel = True
            Else

                'Disattiva icona di sistema
                niMAIN.Icon = Nothing
                niMAIN.Visible = False

                niMAIN.Dispose()
            End If
        End If

    End Sub


    ''' <summary>
    '''    Move from tray
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub niMAIN_MouseDown(sender As Object, e As MouseEventArgs) Handles niMAIN.MouseDown
        ' Any mouse button restores the window, always to maximized rather than to its previous
        ' size.
        If Me.WindowState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub


    ''' <summary>
    '''    Start search
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub StartSearch(ByVal s As String)

        'non c'è nulla da fare quindi esce 
        If s = String.Empty Then
            ' An empty search box does nothing and shows no message.
            Exit Sub
        End If

        If AppState.Project.Tasks.Count > 0 Then

            ' The search text is passed as the last argument in place of the usual title value.
            AppHelpers.OpenOrActivateForm(StringTable.GetString59(), True, True, s)

        Else
            ' With no tasks there is nothing to search, so a message is shown instead of opening
            ' the list.
            MessageBox.Show(StringTable.GetString713(), StringTable.GetString714(), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub


    Private Sub tsbSEARCH_Click(sender As Object, e As EventArgs) Handles tsbSEARCH.Click
        StartSearch(tstbSEARCH.Text)
    End Sub

    Private Sub tstbSEARCH_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles tstbSEARCH.KeyDown
        ' Only Enter starts a search. Other keys type into the box as usual.
        If e.KeyCode = Keys.Enter Then

            'Cancella immediatamente il carattere digitato nella casella
            e.SuppressKeyPress = True

            'Avvia la ricerca
            StartSearch(tstbSEARCH.Text)

        End If
    End Sub


    Private Sub tsmiDEBUG_ASS_EXT_Click(sender As Object, e As EventArgs) Handles tsmiDEBUG_ASS_EXT.Click

    End Sub

    Private Sub tsmiDEBUG_REGEDIT_Click(sender As Object, e As EventArgs) Handles tsmiDEBUG_REGEDIT.Click
        Process.Start(StringTable.GetString715())

    End Sub

    Private Sub tsmiDEBUG_SHOWEXE_Click(sender As Object, e As EventArgs) Handles tsmiDEBUG_SHOWEXE.Click
        MessageBox.Show(Application.ExecutablePath)


    End Sub

    Private Sub tsbNOTES_Click(sender As Object, e As EventArgs) Handles tsbNOTES.Click
        AppHelpers.OpenOrActivateForm(StringTable.GetString63(), True, True, StringTable.GetString81())
    End Sub

    Private Sub tsbADD_TASK_Click(sender As Object, e As EventArgs) Handles tsbADD_TASK.Click
        AppHelpers.OpenOrActivateForm(StringTable.GetString62(), True, True, StringTable.GetString81())
    End Sub

    Private Sub HomeButton_Click(sender As Object, e As EventArgs)
        AppHelpers.OpenOrActivateForm(StringTable.GetString61(), True, True, StringTable.GetString81())
    End Sub

    Private Sub tsbCLOSE_Click(sender As Object, e As EventArgs) Handles tsbCLOSE.Click
        Me.Close()
    End Sub


    Private Sub tsmiHELP_WEBSITE_Click(sender As Object, e As EventArgs) Handles tsmiHELP_WEBSITE.Click
        'Apre il sito web
        Process.Start(StringTable.GetString716())
    End Sub

    Private Sub tsbADD_RESOURCE_Click(sender As Object, e As EventArgs) Handles tsbADD_RESOURCE.Click
        AppHelpers.OpenOrActivateForm(StringTable.GetString60(), True, True, StringTable.GetString81())
    End Sub

    Private Sub tsbLOGO_Click(sender As Object, e As EventArgs) Handles tsbLOGO.Click
        Process.Start(StringTable.GetString480())
    End Sub

    Private Sub mnuCREATE_RANDOM_TASKS_Click(sender As Object, e As EventArgs) Handles mnuCREATE_RANDOM_TASKS.Click
        ' The tasks are generated first, and then Update is called so open views can refresh.
        AppHelpers.GenerateRandomTasks()
        AppState.Project.Update(StringTable.GetString335())
    End Sub

    Private Sub mnuDEFAULT_TASKS_Click(sender As Object, e As EventArgs) Handles mnuDEFAULT_TASKS.Click
        ' The data is seeded first, and then Update is called, as after random generation.
        AppHelpers.SeedDefaultData()
        AppState.Project.Update(StringTable.GetString335())
    End Sub

    Private Sub tsbGANTT_Click(sender As Object, e As EventArgs) Handles tsbGANTT.Click

        ' This has the same fallback as the other task views: with zero tasks the add-task form
        ' opens instead.
        If AppState.Project.Tasks.Count > 0 Then
            AppHelpers.OpenOrActivateForm(StringTable.GetString57(), True, True, StringTable.GetString81())
        Else
            AppHelpers.OpenOrActivateForm(StringTable.GetString62(), True, True, StringTable.GetString81())
        End If

    End Sub

    Private Sub tsbSAVE_Click(sender As Object, e As EventArgs) Handles tsbSAVE.Click
        SaveProjectFile()
    End Sub

    Private Sub tsbLIST_TASKS_Click(sender As Object, e As EventArgs) Handles tsbLIST_TASKS.Click

        ' The list form is shared with resources and search. The last argument selects which
        ' content it shows.
        If AppState.Project.Tasks.Count > 0 Then
            AppHelpers.OpenOrActivateForm(StringTable.GetString59(), True, True, StringTable.GetString343())
        Else
            AppHelpers.OpenOrActivateForm(StringTable.GetString62(), True, True, StringTable.GetString81())
        End If

    End Sub

    Private Sub tsbLIST_RESOURCES_Click(sender As Object, e As EventArgs) Handles tsbLIST_RESOURCES.Click

        ' Resources are checked here, not tasks. With none, the form that tsbADD_RESOURCE opens is
        ' shown.
        If AppState.Project.Resources.Count > 0 Then
            AppHelpers.OpenOrActivateForm(StringTable.GetString59(), True, True, StringTable.GetString346())
        Else
            AppHelpers.OpenOrActivateForm(StringTable.GetString60(), True, True, StringTable.GetString81())
        End If

    End Sub

    Private Sub tsbTASKS_BOARD_Click(sender As Object, e As EventArgs) Handles tsbTASKS_BOARD.Click

        ' With zero tasks the add-task form is shown instead of the board.
        If AppState.Project.Tasks.Count > 0 Then

            AppHelpers.OpenOrActivateForm(StringTable.GetString64(), True, True, StringTable.GetString81())
        Else
            AppHelpers.OpenOrActivateForm(StringTable.GetString62(), True, True, StringTable.GetString81())
        End If
    End Sub

    Private Sub tsbDASHBOARD_Click(sender As Object, e As EventArgs) Handles tsbDASHBOARD.Click

        ' With zero tasks the add-task form is shown instead of the dashboard.
        If AppState.Project.Tasks.Count > 0 Then
            AppHelpers.OpenOrActivateForm(StringTable.GetString56(), True, True, StringTable.GetString81())
        Else
            AppHelpers.OpenOrActivateForm(StringTable.GetString62(), True, True, StringTable.GetString81())
        End If
    End Sub

    Private Sub mnuHELP_FOLLOWTWITTER_Click(sender As Object, e As EventArgs) Handles mnuHELP_FOLLOWTWITTER.Click
        Process.Start(StringTable.GetString480())
    End Sub

    Private Sub mnuHELP_EXPORT_Click(sender As Object, e As EventArgs) Handles mnuHELP_EXPORT.Click
        AppHelpers.OpenOrActivateForm(StringTable.GetString65(), True, True, StringTable.GetString81())
    End Sub

    ''' <summary>
    '''    Opens the preferences
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mnuTOOLS_CONFIG_Click(sender As Object, e As EventArgs) Handles mnuTOOLS_CONFIG.Click
        AppHelpers.OpenOrActivateForm(StringTable.GetString54(), True, True, StringTable.GetString81())
    End Sub

    Private Sub DataProjectMenu_Click(sender As Object, e As EventArgs) Handles DataProjectMenu.Click
        AppHelpers.OpenOrActivateForm(StringTable.GetString55(), True, True, StringTable.GetString81())
    End Sub

    Private Sub DataTasksMenu_Click(sender As Object, e As EventArgs) Handles DataTasksMenu.Click

        ' This has the same branching as tsbLIST_TASKS_Click.
        If AppState.Project.Tasks.Count > 0 Then
            AppHelpers.OpenOrActivateForm(StringTable.GetString59(), True, True, StringTable.GetString343())
        Else
            AppHelpers.OpenOrActivateForm(StringTable.GetString62(), True, True, StringTable.GetString81())
        End If
    End Sub

    Private Sub DataResourcesMenu_Click(sender As Object, e As EventArgs) Handles DataResourcesMenu.Click

        ' This has the same branching as tsbLIST_RESOURCES_Click.
        If AppState.Project.Resources.Count > 0 Then
            AppHelpers.OpenOrActivateForm(StringTable.GetString59(), True, True, StringTable.GetString346())
        Else
            AppHelpers.OpenOrActivateForm(StringTable.GetString60(), True, True, StringTable.GetString81())
        End If
    End Sub

    Private Sub DataGroupsMenu_Click(sender As Object, e As EventArgs) Handles DataGroupsMenu.Click
        AppHelpers.OpenOrActivateForm(StringTable.GetString717(), True, True, StringTable.GetString81())

    End Sub

    Private Sub DataCategoriesMenu_Click(sender As Object, e As EventArgs) Handles DataCategoriesMenu.Click
        AppHelpers.OpenOrActivateForm(StringTable.GetString718(), True, True, StringTable.GetString81())
    End Sub

    Private Sub mnuFILE_NEW_Click(sender As Object, e As EventArgs) Handles mnuFILE_NEW.Click
        'New project
        AppState.Project.Tasks.Clear()
        ' Only tasks and resources are cleared. The project name and other fields stay until the
        ' project form changes them.
        AppState.Project.Resources.Clear()
        AppState.CurrentFile = String.Empty
        ' CurrentFile is emptied, so the next Save goes through SaveProjectAs and asks for a name.
        Me.FilePathLabel.Text = String.Empty
        Me.Text = AppHelpers.BuildLabel()

        AppHelpers.OpenOrActivateForm(StringTable.GetString55(), True, True, StringTable.GetString81())

    End Sub

    Private Sub mnuFILE_EXIT_Click(sender As Object, e As EventArgs) Handles mnuFILE_EXIT.Click
        Me.Close()
    End Sub

    ''' <summary>
    '''    Execute save as menu function
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mnuFILE_SAVE_AS_Click(sender As Object, e As EventArgs) Handles mnuFILE_SAVE_AS.Click
        SaveProjectAs()
    End Sub

    Private Sub mnuFILE_SAVE_Click(sender As Object, e As EventArgs) Handles mnuFILE_SAVE.Click
        SaveProjectFile()
    End Sub

    Private Sub mnuWEBSITE_Click(sender As Object, e As EventArgs) Handles mnuWEBSITE.Click
        ' The address is joined from two strings, and only the second is lowercased.
        Process.Start(StringTable.GetString719() + StringTable.GetString720().ToLower)
    End Sub

    Private Sub AddTasksRapidButton_Click(sender As Object, e As EventArgs) Handles AddTasksRapidButton.Click
        AppHelpers.OpenOrActivateForm(StringTable.GetString52(), True, True, StringTable.GetString81())
    End Sub

    Private Sub RequestMenu_Click(sender As Object, e As EventArgs) Handles RequestMenu.Click
        Process.Start(StringTable.GetString480())

    End Sub

    Private Sub BugMenu_Click(sender As Object, e As EventArgs) Handles BugMenu.Click
        Process.Start(StringTable.GetString480())

    End Sub

    Private Sub CheckVersionMenu_Click(sender As Object, e As EventArgs) Handles CheckVersionMenu.Click
        Process.Start(StringTable.GetString480())
    End Sub

    Private Sub HelpContentsMenu_Click(sender As Object, e As EventArgs) Handles HelpContentsMenu.Click
        Process.Start(StringTable.GetString480())
    End Sub

    Private Sub CreditsMenu_Click(sender As Object, e As EventArgs) Handles CreditsMenu.Click

        AppHelpers.OpenOrActivateForm(StringTable.GetString721(), True, True, StringTable.GetString81())

    End Sub

    Private Sub NewsletterMenu_Click(sender As Object, e As EventArgs) Handles NewsletterMenu.Click
        Process.Start(StringTable.GetString480())
    End Sub

    Private Sub DarkThemeMenu_Click(sender As Object, e As EventArgs) Handles DarkThemeMenu.Click

    End Sub

    Private Sub LightThemeMenu_Click(sender As Object, e As EventArgs) Handles LightThemeMenu.Click

    End Sub

    Private Sub ResetProjectMenu_Click(sender As Object, e As EventArgs) Handles ResetProjectMenu.Click
        AppState.Project.Reset()
    End Sub

    Private Sub LogsToggleMenu_Click(sender As Object, e As EventArgs) Handles LogsToggleMenu.Click
        'Inverte il valore di abilitazione alla scrittura log
        AppState.IsLogging = Not AppState.IsLogging

        ' ShowLogsMenu is enabled only while logging is checked, matching the unchecked and
        ' disabled state set in Load.
        If AppState.IsLogging Then
            Me.LogsToggleMenu.Checked = True
            Me.ShowLogsMenu.Enabled = True

        Else
            Me.LogsToggleMenu.Checked = False
            Me.ShowLogsMenu.Enabled = False
        End If

    End Sub

    Private Sub ShowLogsMenu_Click(sender As Object, e As EventArgs) Handles ShowLogsMenu.Click

    End Sub

    Private Sub HomeMenu_Click(sender As Object, e As EventArgs) Handles HomeMenu.Click
        AppHelpers.OpenOrActivateForm(StringTable.GetString61(), True, True, StringTable.GetString81())
    End Sub


    Private Sub ImportFormMenu_Click(sender As Object, e As EventArgs) Handles ImportFormMenu.Click
        AppHelpers.OpenOrActivateForm(StringTable.GetString722(), True, True, StringTable.GetString81())
    End Sub

End Class
