<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.msMAIN = New System.Windows.Forms.MenuStrip()
        Me.mnuFILE = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFILE_NEW = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFILE_LOAD = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFILE_RECENTS = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFILE_SAVE = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFILE_SAVE_AS = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFILE_EXIT = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDATA = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataProjectMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorDataTasks = New System.Windows.Forms.ToolStripSeparator()
        Me.DataTasksMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataResourcesMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorDataGroups = New System.Windows.Forms.ToolStripSeparator()
        Me.DataGroupsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataCategoriesMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTOOLS = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTOOLS_CONFIG = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHELP = New System.Windows.Forms.ToolStripMenuItem()
        Me.RequestMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.BugMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckVersionMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiHELP_WEBSITE = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpContentsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHELP_FOLLOWTWITTER = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreditsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewsletterMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiHELP_ABOUT = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWEBSITE = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDEBUG = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCREATE_RANDOM_TASKS = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDEFAULT_TASKS = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetProjectMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorReset = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuHELP_EXPORT = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportFormMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorDebugTheme = New System.Windows.Forms.ToolStripSeparator()
        Me.DarkThemeMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.LightThemeMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorThemeLogs = New System.Windows.Forms.ToolStripSeparator()
        Me.LogsToggleMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowLogsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorLogsPanels = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiDEBUG_SHOWEXE = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorPanelsA = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiDEBUG_ASS_EXT = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDEBUG_REGEDIT = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorPanelsB = New System.Windows.Forms.ToolStripSeparator()
        Me.PanelsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.HomeMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsMAIN = New System.Windows.Forms.ToolStrip()
        Me.tsbPROJECT = New System.Windows.Forms.ToolStripButton()
        Me.tsbNOTES = New System.Windows.Forms.ToolStripButton()
        Me.tsbSAVE = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tstbSEARCH = New System.Windows.Forms.ToolStripTextBox()
        Me.tsbSEARCH = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.AddTasksRapidButton = New System.Windows.Forms.ToolStripButton()
        Me.tsbADD_TASK = New System.Windows.Forms.ToolStripButton()
        Me.tsbADD_RESOURCE = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbLIST_TASKS = New System.Windows.Forms.ToolStripButton()
        Me.tsbLIST_RESOURCES = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbGANTT = New System.Windows.Forms.ToolStripButton()
        Me.tsbCHART_RESOURCES = New System.Windows.Forms.ToolStripButton()
        Me.tsbTASKS_BOARD = New System.Windows.Forms.ToolStripButton()
        Me.tsbDASHBOARD = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbLOGO = New System.Windows.Forms.ToolStripButton()
        Me.tsbMONITOR = New System.Windows.Forms.ToolStripButton()
        Me.tsbCLOSE = New System.Windows.Forms.ToolStripButton()
        Me.ssMAIN = New System.Windows.Forms.StatusStrip()
        Me.FilePathLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.FileLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MessageLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.OFD = New System.Windows.Forms.OpenFileDialog()
        Me.SFD = New System.Windows.Forms.SaveFileDialog()
        Me.niMAIN = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.msMAIN.SuspendLayout()
        Me.tsMAIN.SuspendLayout()
        Me.ssMAIN.SuspendLayout()
        Me.SuspendLayout()
        '
        'msMAIN
        '
        Me.msMAIN.BackColor = System.Drawing.Color.Gainsboro
        Me.msMAIN.Font = New System.Drawing.Font(StringTable.GetString152(), 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.msMAIN.GripMargin = New System.Windows.Forms.Padding(0)
        Me.msMAIN.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFILE, Me.mnuDATA, Me.mnuTOOLS, Me.mnuHELP, Me.mnuWEBSITE, Me.tsmiDEBUG})
        Me.msMAIN.Location = New System.Drawing.Point(0, 0)
        Me.msMAIN.Name = StringTable.GetString559()
        Me.msMAIN.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.msMAIN.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.msMAIN.Size = New System.Drawing.Size(1166, 27)
        Me.msMAIN.TabIndex = 0
        Me.msMAIN.Text = StringTable.GetString560()
        '
        'mnuFILE
        '
        Me.mnuFILE.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFILE_NEW, Me.ToolStripMenuItem2, Me.mnuFILE_LOAD, Me.mnuFILE_RECENTS, Me.ToolStripMenuItem1, Me.mnuFILE_SAVE, Me.mnuFILE_SAVE_AS, Me.ToolStripMenuItem3, Me.mnuFILE_EXIT})
        Me.mnuFILE.Name = StringTable.GetString561()
        Me.mnuFILE.Size = New System.Drawing.Size(45, 27)
        Me.mnuFILE.Text = StringTable.GetString562()
        '
        'mnuFILE_NEW
        '
        Me.mnuFILE_NEW.Name = StringTable.GetString563()
        Me.mnuFILE_NEW.Size = New System.Drawing.Size(136, 28)
        Me.mnuFILE_NEW.Text = StringTable.GetString564()
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = StringTable.GetString565()
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(133, 6)
        '
        'mnuFILE_LOAD
        '
        Me.mnuFILE_LOAD.Name = StringTable.GetString566()
        Me.mnuFILE_LOAD.Size = New System.Drawing.Size(136, 28)
        Me.mnuFILE_LOAD.Text = StringTable.GetString503()
        '
        'mnuFILE_RECENTS
        '
        Me.mnuFILE_RECENTS.Name = StringTable.GetString567()
        Me.mnuFILE_RECENTS.Size = New System.Drawing.Size(136, 28)
        Me.mnuFILE_RECENTS.Text = StringTable.GetString568()
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = StringTable.GetString569()
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(133, 6)
        '
        'mnuFILE_SAVE
        '
        Me.mnuFILE_SAVE.Name = StringTable.GetString570()
        Me.mnuFILE_SAVE.Size = New System.Drawing.Size(136, 28)
        Me.mnuFILE_SAVE.Text = StringTable.GetString571()
        '
        'mnuFILE_SAVE_AS
        '
        Me.mnuFILE_SAVE_AS.Name = StringTable.GetString572()
        Me.mnuFILE_SAVE_AS.Size = New System.Drawing.Size(136, 28)
        Me.mnuFILE_SAVE_AS.Text = StringTable.GetString573()
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = StringTable.GetString574()
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(133, 6)
        '
        'mnuFILE_EXIT
        '
        Me.mnuFILE_EXIT.Name = StringTable.GetString575()
        Me.mnuFILE_EXIT.Size = New System.Drawing.Size(136, 28)
        Me.mnuFILE_EXIT.Text = StringTable.GetString493()
        '
        'mnuDATA
        '
        Me.mnuDATA.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DataProjectMenu, Me.SeparatorDataTasks, Me.DataTasksMenu, Me.DataResourcesMenu, Me.SeparatorDataGroups, Me.DataGroupsMenu, Me.DataCategoriesMenu})
        Me.mnuDATA.Name = StringTable.GetString576()
        Me.mnuDATA.Size = New System.Drawing.Size(54, 27)
        Me.mnuDATA.Text = StringTable.GetString577()
        '
        'DataProjectMenu
        '
        Me.DataProjectMenu.Name = StringTable.GetString578()
        Me.DataProjectMenu.Size = New System.Drawing.Size(158, 28)
        Me.DataProjectMenu.Text = StringTable.GetString557()
        '
        'SeparatorDataTasks
        '
        Me.SeparatorDataTasks.Name = StringTable.GetString579()
        Me.SeparatorDataTasks.Size = New System.Drawing.Size(155, 6)
        '
        'DataTasksMenu
        '
        Me.DataTasksMenu.Name = StringTable.GetString580()
        Me.DataTasksMenu.Size = New System.Drawing.Size(158, 28)
        Me.DataTasksMenu.Text = StringTable.GetString217()
        '
        'DataResourcesMenu
        '
        Me.DataResourcesMenu.Name = StringTable.GetString581()
        Me.DataResourcesMenu.Size = New System.Drawing.Size(158, 28)
        Me.DataResourcesMenu.Text = StringTable.GetString582()
        '
        'SeparatorDataGroups
        '
        Me.SeparatorDataGroups.Name = StringTable.GetString583()
        Me.SeparatorDataGroups.Size = New System.Drawing.Size(155, 6)
        '
        'DataGroupsMenu
        '
        Me.DataGroupsMenu.Name = StringTable.GetString584()
        Me.DataGroupsMenu.Size = New System.Drawing.Size(158, 28)
        Me.DataGroupsMenu.Text = StringTable.GetString585()
        Me.DataGroupsMenu.Visible = False
        '
        'DataCategoriesMenu
        '
        Me.DataCategoriesMenu.Name = StringTable.GetString586()
        Me.DataCategoriesMenu.Size = New System.Drawing.Size(158, 28)
        Me.DataCategoriesMenu.Text = StringTable.GetString587()
        Me.DataCategoriesMenu.Visible = False
        '
        'mnuTOOLS
        '
        Me.mnuTOOLS.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTOOLS_CONFIG})
        Me.mnuTOOLS.Name = StringTable.GetString588()
        Me.mnuTOOLS.Size = New System.Drawing.Size(58, 27)
        Me.mnuTOOLS.Text = StringTable.GetString589()
        '
        'mnuTOOLS_CONFIG
        '
        Me.mnuTOOLS_CONFIG.Name = StringTable.GetString590()
        Me.mnuTOOLS_CONFIG.Size = New System.Drawing.Size(128, 28)
        Me.mnuTOOLS_CONFIG.Text = StringTable.GetString591()
        '
        'mnuHELP
        '
        Me.mnuHELP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RequestMenu, Me.BugMenu, Me.CheckVersionMenu, Me.tsmiHELP_WEBSITE, Me.HelpContentsMenu, Me.mnuHELP_FOLLOWTWITTER, Me.CreditsMenu, Me.NewsletterMenu, Me.tsmiHELP_ABOUT})
        Me.mnuHELP.Name = StringTable.GetString592()
        Me.mnuHELP.Size = New System.Drawing.Size(29, 27)
        Me.mnuHELP.Text = StringTable.GetString593()
        '
        'RequestMenu
        '
        Me.RequestMenu.Name = StringTable.GetString594()
        Me.RequestMenu.Size = New System.Drawing.Size(488, 28)
        Me.RequestMenu.Text = StringTable.GetString595()
        '
        'BugMenu
        '
        Me.BugMenu.Name = StringTable.GetString596()
        Me.BugMenu.Size = New System.Drawing.Size(488, 28)
        Me.BugMenu.Text = StringTable.GetString597()
        '
        'CheckVersionMenu
        '
        Me.CheckVersionMenu.Name = StringTable.GetString598()
        Me.CheckVersionMenu.Size = New System.Drawing.Size(488, 28)
        Me.CheckVersionMenu.Text = StringTable.GetString599()
        '
        'tsmiHELP_WEBSITE
        '
        Me.tsmiHELP_WEBSITE.Name = StringTable.GetString600()
        Me.tsmiHELP_WEBSITE.Size = New System.Drawing.Size(488, 28)
        Me.tsmiHELP_WEBSITE.Text = StringTable.GetString601()
        '
        'HelpContentsMenu
        '
        Me.HelpContentsMenu.Name = StringTable.GetString602()
        Me.HelpContentsMenu.Size = New System.Drawing.Size(488, 28)
        Me.HelpContentsMenu.Text = StringTable.GetString603()
        '
        'mnuHELP_FOLLOWTWITTER
        '
        Me.mnuHELP_FOLLOWTWITTER.Name = StringTable.GetString604()
        Me.mnuHELP_FOLLOWTWITTER.Size = New System.Drawing.Size(488, 28)
        Me.mnuHELP_FOLLOWTWITTER.Text = StringTable.GetString605()
        '
        'CreditsMenu
        '
        Me.CreditsMenu.Name = StringTable.GetString606()
        Me.CreditsMenu.Size = New System.Drawing.Size(488, 28)
        Me.CreditsMenu.Text = StringTable.GetString607()
        '
        'NewsletterMenu
        '
        Me.NewsletterMenu.Name = StringTable.GetString608()
        Me.NewsletterMenu.Size = New System.Drawing.Size(488, 28)
        Me.NewsletterMenu.Text = StringTable.GetString609()
        '
        'tsmiHELP_ABOUT
        '
        Me.tsmiHELP_ABOUT.Name = StringTable.GetString610()
        Me.tsmiHELP_ABOUT.Size = New System.Drawing.Size(488, 28)
        Me.tsmiHELP_ABOUT.Text = StringTable.GetString611()
        '
        'mnuWEBSITE
        '
        Me.mnuWEBSITE.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuWEBSITE.ForeColor = System.Drawing.Color.DimGray
        Me.mnuWEBSITE.Name = StringTable.GetString612()
        Me.mnuWEBSITE.Size = New System.Drawing.Size(203, 27)
        Me.mnuWEBSITE.Text = StringTable.GetString475()
        Me.mnuWEBSITE.ToolTipText = StringTable.GetString613()
        '
        'tsmiDEBUG
        '
        Me.tsmiDEBUG.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCREATE_RANDOM_TASKS, Me.mnuDEFAULT_TASKS, Me.ResetProjectMenu, Me.SeparatorReset, Me.mnuHELP_EXPORT, Me.ImportFormMenu, Me.SeparatorDebugTheme, Me.DarkThemeMenu, Me.LightThemeMenu, Me.SeparatorThemeLogs, Me.LogsToggleMenu, Me.ShowLogsMenu, Me.SeparatorLogsPanels, Me.tsmiDEBUG_SHOWEXE, Me.SeparatorPanelsA, Me.tsmiDEBUG_ASS_EXT, Me.tsmiDEBUG_REGEDIT, Me.SeparatorPanelsB, Me.PanelsMenu})
        Me.tsmiDEBUG.Enabled = False
        Me.tsmiDEBUG.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.tsmiDEBUG.Name = StringTable.GetString614()
        Me.tsmiDEBUG.Size = New System.Drawing.Size(127, 27)
        Me.tsmiDEBUG.Text = StringTable.GetString615()
        Me.tsmiDEBUG.Visible = False
        '
        'mnuCREATE_RANDOM_TASKS
        '
        Me.mnuCREATE_RANDOM_TASKS.Name = StringTable.GetString616()
        Me.mnuCREATE_RANDOM_TASKS.Size = New System.Drawing.Size(319, 28)
        Me.mnuCREATE_RANDOM_TASKS.Text = StringTable.GetString617()
        '
        'mnuDEFAULT_TASKS
        '
        Me.mnuDEFAULT_TASKS.Name = StringTable.GetString618()
        Me.mnuDEFAULT_TASKS.Size = New System.Drawing.Size(319, 28)
        Me.mnuDEFAULT_TASKS.Text = StringTable.GetString619()
        '
        'ResetProjectMenu
        '
        Me.ResetProjectMenu.Name = StringTable.GetString620()
        Me.ResetProjectMenu.Size = New System.Drawing.Size(319, 28)
        Me.ResetProjectMenu.Text = StringTable.GetString621()
        '
        'SeparatorReset
        '
        Me.SeparatorReset.Name = StringTable.GetString622()
        Me.SeparatorReset.Size = New System.Drawing.Size(316, 6)
        '
        'mnuHELP_EXPORT
        '
        Me.mnuHELP_EXPORT.Name = StringTable.GetString623()
        Me.mnuHELP_EXPORT.Size = New System.Drawing.Size(319, 28)
        Me.mnuHELP_EXPORT.Text = StringTable.GetString624()
        '
        'ImportFormMenu
        '
        Me.ImportFormMenu.Name = StringTable.GetString625()
        Me.ImportFormMenu.Size = New System.Drawing.Size(319, 28)
        Me.ImportFormMenu.Text = StringTable.GetString626()
        '
        'SeparatorDebugTheme
        '
        Me.SeparatorDebugTheme.Name = StringTable.GetString627()
        Me.SeparatorDebugTheme.Size = New System.Drawing.Size(316, 6)
        '
        'DarkThemeMenu
        '
        Me.DarkThemeMenu.Name = StringTable.GetString628()
        Me.DarkThemeMenu.Size = New System.Drawing.Size(319, 28)
        Me.DarkThemeMenu.Text = StringTable.GetString629()
        '
        'LightThemeMenu
        '
        Me.LightThemeMenu.Name = StringTable.GetString630()
        Me.LightThemeMenu.Size = New System.Drawing.Size(319, 28)
        Me.LightThemeMenu.Text = StringTable.GetString631()
        '
        'SeparatorThemeLogs
        '
        Me.SeparatorThemeLogs.Name = StringTable.GetString632()
        Me.SeparatorThemeLogs.Size = New System.Drawing.Size(316, 6)
        '
        'LogsToggleMenu
        '
        Me.LogsToggleMenu.Name = StringTable.GetString633()
        Me.LogsToggleMenu.Size = New System.Drawing.Size(319, 28)
        Me.LogsToggleMenu.Text = StringTable.GetString634()
        '
        'ShowLogsMenu
        '
        Me.ShowLogsMenu.Name = StringTable.GetString635()
        Me.ShowLogsMenu.Size = New System.Drawing.Size(319, 28)
        Me.ShowLogsMenu.Text = StringTable.GetString636()
        '
        'SeparatorLogsPanels
        '
        Me.SeparatorLogsPanels.Name = StringTable.GetString637()
        Me.SeparatorLogsPanels.Size = New System.Drawing.Size(316, 6)
        '
        'tsmiDEBUG_SHOWEXE
        '
        Me.tsmiDEBUG_SHOWEXE.Name = StringTable.GetString638()
        Me.tsmiDEBUG_SHOWEXE.Size = New System.Drawing.Size(319, 28)
        Me.tsmiDEBUG_SHOWEXE.Text = StringTable.GetString639()
        '
        'SeparatorPanelsA
        '
        Me.SeparatorPanelsA.Name = StringTable.GetString640()
        Me.SeparatorPanelsA.Size = New System.Drawing.Size(316, 6)
        '
        'tsmiDEBUG_ASS_EXT
        '
        Me.tsmiDEBUG_ASS_EXT.Name = StringTable.GetString641()
        Me.tsmiDEBUG_ASS_EXT.Size = New System.Drawing.Size(319, 28)
        Me.tsmiDEBUG_ASS_EXT.Text = StringTable.GetString642()
        '
        'tsmiDEBUG_REGEDIT
        '
        Me.tsmiDEBUG_REGEDIT.Name = StringTable.GetString643()
        Me.tsmiDEBUG_REGEDIT.Size = New System.Drawing.Size(319, 28)
        Me.tsmiDEBUG_REGEDIT.Text = StringTable.GetString644()
        '
        'SeparatorPanelsB
        '
        Me.SeparatorPanelsB.Name = StringTable.GetString645()
        Me.SeparatorPanelsB.Size = New System.Drawing.Size(316, 6)
        '
        'PanelsMenu
        '
        Me.PanelsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HomeMenu})
        Me.PanelsMenu.Name = StringTable.GetString646()
        Me.PanelsMenu.Size = New System.Drawing.Size(319, 28)
        Me.PanelsMenu.Text = StringTable.GetString647()
        '
        'HomeMenu
        '
        Me.HomeMenu.Name = StringTable.GetString648()
        Me.HomeMenu.Size = New System.Drawing.Size(125, 28)
        Me.HomeMenu.Text = StringTable.GetString649()
        '
        'tsMAIN
        '
        Me.tsMAIN.AutoSize = False
        Me.tsMAIN.BackColor = System.Drawing.Color.Gainsboro
        Me.tsMAIN.Font = New System.Drawing.Font(StringTable.GetString164(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsMAIN.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsMAIN.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsMAIN.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbPROJECT, Me.tsbNOTES, Me.tsbSAVE, Me.ToolStripSeparator6, Me.tstbSEARCH, Me.tsbSEARCH, Me.ToolStripSeparator4, Me.AddTasksRapidButton, Me.tsbADD_TASK, Me.tsbADD_RESOURCE, Me.ToolStripSeparator1, Me.tsbLIST_TASKS, Me.tsbLIST_RESOURCES, Me.ToolStripSeparator3, Me.tsbGANTT, Me.tsbCHART_RESOURCES, Me.tsbTASKS_BOARD, Me.tsbDASHBOARD, Me.ToolStripSeparator2, Me.tsbLOGO, Me.tsbMONITOR, Me.tsbCLOSE})
        Me.tsMAIN.Location = New System.Drawing.Point(0, 27)
        Me.tsMAIN.Name = StringTable.GetString650()
        Me.tsMAIN.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tsMAIN.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.tsMAIN.Size = New System.Drawing.Size(1166, 50)
        Me.tsMAIN.TabIndex = 1
        Me.tsMAIN.Text = StringTable.GetString651()
        '
        'tsbPROJECT
        '
        Me.tsbPROJECT.AutoSize = False
        Me.tsbPROJECT.Font = New System.Drawing.Font(StringTable.GetString213(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbPROJECT.Image = CType(resources.GetObject(StringTable.GetString652()), System.Drawing.Image)
        Me.tsbPROJECT.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbPROJECT.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPROJECT.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbPROJECT.Name = StringTable.GetString653()
        Me.tsbPROJECT.Size = New System.Drawing.Size(48, 48)
        Me.tsbPROJECT.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbPROJECT.ToolTipText = StringTable.GetString654()
        '
        'tsbNOTES
        '
        Me.tsbNOTES.AutoSize = False
        Me.tsbNOTES.Font = New System.Drawing.Font(StringTable.GetString213(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbNOTES.Image = CType(resources.GetObject(StringTable.GetString655()), System.Drawing.Image)
        Me.tsbNOTES.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbNOTES.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbNOTES.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbNOTES.Name = StringTable.GetString656()
        Me.tsbNOTES.Size = New System.Drawing.Size(48, 48)
        Me.tsbNOTES.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbNOTES.ToolTipText = StringTable.GetString657()
        '
        'tsbSAVE
        '
        Me.tsbSAVE.AutoSize = False
        Me.tsbSAVE.Font = New System.Drawing.Font(StringTable.GetString213(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbSAVE.Image = CType(resources.GetObject(StringTable.GetString658()), System.Drawing.Image)
        Me.tsbSAVE.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbSAVE.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSAVE.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbSAVE.Name = StringTable.GetString659()
        Me.tsbSAVE.Size = New System.Drawing.Size(48, 48)
        Me.tsbSAVE.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbSAVE.ToolTipText = StringTable.GetString660()
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.AutoSize = False
        Me.ToolStripSeparator6.Name = StringTable.GetString382()
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(5, 47)
        '
        'tstbSEARCH
        '
        Me.tstbSEARCH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tstbSEARCH.Font = New System.Drawing.Font(StringTable.GetString164(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tstbSEARCH.Margin = New System.Windows.Forms.Padding(5, 0, 1, 0)
        Me.tstbSEARCH.Name = StringTable.GetString661()
        Me.tstbSEARCH.Size = New System.Drawing.Size(130, 50)
        Me.tstbSEARCH.ToolTipText = StringTable.GetString662()
        '
        'tsbSEARCH
        '
        Me.tsbSEARCH.AutoSize = False
        Me.tsbSEARCH.Font = New System.Drawing.Font(StringTable.GetString213(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbSEARCH.Image = CType(resources.GetObject(StringTable.GetString663()), System.Drawing.Image)
        Me.tsbSEARCH.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbSEARCH.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSEARCH.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbSEARCH.Name = StringTable.GetString664()
        Me.tsbSEARCH.Size = New System.Drawing.Size(48, 48)
        Me.tsbSEARCH.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbSEARCH.ToolTipText = StringTable.GetString665()
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.AutoSize = False
        Me.ToolStripSeparator4.Name = StringTable.GetString666()
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(5, 47)
        '
        'AddTasksRapidButton
        '
        Me.AddTasksRapidButton.AutoSize = False
        Me.AddTasksRapidButton.Font = New System.Drawing.Font(StringTable.GetString213(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddTasksRapidButton.Image = CType(resources.GetObject(StringTable.GetString667()), System.Drawing.Image)
        Me.AddTasksRapidButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AddTasksRapidButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AddTasksRapidButton.Margin = New System.Windows.Forms.Padding(0)
        Me.AddTasksRapidButton.Name = StringTable.GetString668()
        Me.AddTasksRapidButton.Size = New System.Drawing.Size(48, 48)
        Me.AddTasksRapidButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.AddTasksRapidButton.ToolTipText = StringTable.GetString669()
        '
        'tsbADD_TASK
        '
        Me.tsbADD_TASK.AutoSize = False
        Me.tsbADD_TASK.Font = New System.Drawing.Font(StringTable.GetString213(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbADD_TASK.Image = CType(resources.GetObject(StringTable.GetString670()), System.Drawing.Image)
        Me.tsbADD_TASK.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbADD_TASK.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbADD_TASK.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbADD_TASK.Name = StringTable.GetString671()
        Me.tsbADD_TASK.Size = New System.Drawing.Size(48, 48)
        Me.tsbADD_TASK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbADD_TASK.ToolTipText = StringTable.GetString672()
        '
        'tsbADD_RESOURCE
        '
        Me.tsbADD_RESOURCE.AutoSize = False
        Me.tsbADD_RESOURCE.Font = New System.Drawing.Font(StringTable.GetString213(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbADD_RESOURCE.Image = CType(resources.GetObject(StringTable.GetString673()), System.Drawing.Image)
        Me.tsbADD_RESOURCE.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbADD_RESOURCE.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbADD_RESOURCE.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbADD_RESOURCE.Name = StringTable.GetString674()
        Me.tsbADD_RESOURCE.Size = New System.Drawing.Size(48, 48)
        Me.tsbADD_RESOURCE.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbADD_RESOURCE.ToolTipText = StringTable.GetString675()
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.AutoSize = False
        Me.ToolStripSeparator1.Name = StringTable.GetString676()
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(5, 47)
        '
        'tsbLIST_TASKS
        '
        Me.tsbLIST_TASKS.AutoSize = False
        Me.tsbLIST_TASKS.Font = New System.Drawing.Font(StringTable.GetString213(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbLIST_TASKS.Image = CType(resources.GetObject(StringTable.GetString677()), System.Drawing.Image)
        Me.tsbLIST_TASKS.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbLIST_TASKS.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbLIST_TASKS.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbLIST_TASKS.Name = StringTable.GetString678()
        Me.tsbLIST_TASKS.Size = New System.Drawing.Size(48, 48)
        Me.tsbLIST_TASKS.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbLIST_TASKS.ToolTipText = StringTable.GetString344()
        '
        'tsbLIST_RESOURCES
        '
        Me.tsbLIST_RESOURCES.AutoSize = False
        Me.tsbLIST_RESOURCES.Font = New System.Drawing.Font(StringTable.GetString213(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbLIST_RESOURCES.Image = CType(resources.GetObject(StringTable.GetString679()), System.Drawing.Image)
        Me.tsbLIST_RESOURCES.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbLIST_RESOURCES.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbLIST_RESOURCES.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbLIST_RESOURCES.Name = StringTable.GetString680()
        Me.tsbLIST_RESOURCES.Size = New System.Drawing.Size(48, 48)
        Me.tsbLIST_RESOURCES.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbLIST_RESOURCES.ToolTipText = StringTable.GetString347()
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.AutoSize = False
        Me.ToolStripSeparator3.Name = StringTable.GetString681()
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(5, 47)
        '
        'tsbGANTT
        '
        Me.tsbGANTT.AutoSize = False
        Me.tsbGANTT.Font = New System.Drawing.Font(StringTable.GetString213(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbGANTT.Image = CType(resources.GetObject(StringTable.GetString682()), System.Drawing.Image)
        Me.tsbGANTT.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbGANTT.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbGANTT.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbGANTT.Name = StringTable.GetString683()
        Me.tsbGANTT.Size = New System.Drawing.Size(48, 48)
        Me.tsbGANTT.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbGANTT.ToolTipText = StringTable.GetString175()
        '
        'tsbCHART_RESOURCES
        '
        Me.tsbCHART_RESOURCES.AutoSize = False
        Me.tsbCHART_RESOURCES.Font = New System.Drawing.Font(StringTable.GetString213(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbCHART_RESOURCES.Image = CType(resources.GetObject(StringTable.GetString684()), System.Drawing.Image)
        Me.tsbCHART_RESOURCES.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbCHART_RESOURCES.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCHART_RESOURCES.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbCHART_RESOURCES.Name = StringTable.GetString685()
        Me.tsbCHART_RESOURCES.Size = New System.Drawing.Size(48, 48)
        Me.tsbCHART_RESOURCES.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbCHART_RESOURCES.ToolTipText = StringTable.GetString686()
        '
        'tsbTASKS_BOARD
        '
        Me.tsbTASKS_BOARD.AutoSize = False
        Me.tsbTASKS_BOARD.Font = New System.Drawing.Font(StringTable.GetString213(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbTASKS_BOARD.Image = CType(resources.GetObject(StringTable.GetString687()), System.Drawing.Image)
        Me.tsbTASKS_BOARD.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbTASKS_BOARD.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbTASKS_BOARD.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbTASKS_BOARD.Name = StringTable.GetString688()
        Me.tsbTASKS_BOARD.Size = New System.Drawing.Size(48, 48)
        Me.tsbTASKS_BOARD.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbTASKS_BOARD.ToolTipText = StringTable.GetString689()
        '
        'tsbDASHBOARD
        '
        Me.tsbDASHBOARD.AutoSize = False
        Me.tsbDASHBOARD.Font = New System.Drawing.Font(StringTable.GetString213(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbDASHBOARD.Image = CType(resources.GetObject(StringTable.GetString690()), System.Drawing.Image)
        Me.tsbDASHBOARD.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbDASHBOARD.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDASHBOARD.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbDASHBOARD.Name = StringTable.GetString691()
        Me.tsbDASHBOARD.Size = New System.Drawing.Size(48, 48)
        Me.tsbDASHBOARD.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbDASHBOARD.ToolTipText = StringTable.GetString237()
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.AutoSize = False
        Me.ToolStripSeparator2.Name = StringTable.GetString692()
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(5, 47)
        '
        'tsbLOGO
        '
        Me.tsbLOGO.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbLOGO.AutoSize = False
        Me.tsbLOGO.Font = New System.Drawing.Font(StringTable.GetString213(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbLOGO.Image = CType(AppIcons.LogoPicture, System.Drawing.Image)
        Me.tsbLOGO.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbLOGO.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbLOGO.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbLOGO.Name = StringTable.GetString693()
        Me.tsbLOGO.Size = New System.Drawing.Size(213, 48)
        Me.tsbLOGO.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbLOGO.ToolTipText = StringTable.GetString694()
        '
        'tsbMONITOR
        '
        Me.tsbMONITOR.AutoSize = False
        Me.tsbMONITOR.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbMONITOR.Font = New System.Drawing.Font(StringTable.GetString213(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbMONITOR.Image = CType(resources.GetObject(StringTable.GetString695()), System.Drawing.Image)
        Me.tsbMONITOR.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbMONITOR.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMONITOR.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbMONITOR.Name = StringTable.GetString696()
        Me.tsbMONITOR.Size = New System.Drawing.Size(48, 48)
        Me.tsbMONITOR.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbMONITOR.ToolTipText = StringTable.GetString697()
        '
        'tsbCLOSE
        '
        Me.tsbCLOSE.AutoSize = False
        Me.tsbCLOSE.Font = New System.Drawing.Font(StringTable.GetString213(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbCLOSE.Image = CType(resources.GetObject(StringTable.GetString698()), System.Drawing.Image)
        Me.tsbCLOSE.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbCLOSE.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCLOSE.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbCLOSE.Name = StringTable.GetString699()
        Me.tsbCLOSE.Size = New System.Drawing.Size(48, 48)
        Me.tsbCLOSE.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbCLOSE.ToolTipText = StringTable.GetString700()
        '
        'ssMAIN
        '
        Me.ssMAIN.BackColor = System.Drawing.Color.Gainsboro
        Me.ssMAIN.Font = New System.Drawing.Font(StringTable.GetString701(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ssMAIN.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FilePathLabel, Me.FileLabel, Me.MessageLabel})
        Me.ssMAIN.Location = New System.Drawing.Point(0, 532)
        Me.ssMAIN.Name = StringTable.GetString702()
        Me.ssMAIN.Padding = New System.Windows.Forms.Padding(1, 0, 16, 0)
        Me.ssMAIN.Size = New System.Drawing.Size(1166, 22)
        Me.ssMAIN.TabIndex = 2
        Me.ssMAIN.Text = StringTable.GetString703()
        '
        'FilePathLabel
        '
        Me.FilePathLabel.Name = StringTable.GetString704()
        Me.FilePathLabel.Size = New System.Drawing.Size(23, 17)
        Me.FilePathLabel.Text = StringTable.GetString251()
        '
        'FileLabel
        '
        Me.FileLabel.Name = StringTable.GetString705()
        Me.FileLabel.Size = New System.Drawing.Size(23, 17)
        Me.FileLabel.Text = StringTable.GetString251()
        '
        'MessageLabel
        '
        Me.MessageLabel.Name = StringTable.GetString706()
        Me.MessageLabel.Size = New System.Drawing.Size(23, 17)
        Me.MessageLabel.Text = StringTable.GetString251()
        '
        'niMAIN
        '
        Me.niMAIN.Text = StringTable.GetString707()
        Me.niMAIN.Visible = True
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.BackgroundImage = CType(AppIcons.BackgroundPicture, System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1166, 554)
        Me.Controls.Add(Me.ssMAIN)
        Me.Controls.Add(Me.tsMAIN)
        Me.Controls.Add(Me.msMAIN)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font(StringTable.GetString164(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.msMAIN
        Me.Name = StringTable.GetString708()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = StringTable.GetString708()
        Me.msMAIN.ResumeLayout(False)
        Me.msMAIN.PerformLayout()
        Me.tsMAIN.ResumeLayout(False)
        Me.tsMAIN.PerformLayout()
        Me.ssMAIN.ResumeLayout(False)
        Me.ssMAIN.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents msMAIN As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFILE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsMAIN As System.Windows.Forms.ToolStrip
    Friend WithEvents ssMAIN As System.Windows.Forms.StatusStrip
    Friend WithEvents mnuFILE_EXIT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHELP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiHELP_ABOUT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWEBSITE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbCLOSE As System.Windows.Forms.ToolStripButton
    Friend WithEvents FilePathLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents mnuTOOLS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTOOLS_CONFIG As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFILE_LOAD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFILE_SAVE_AS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OFD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SFD As System.Windows.Forms.SaveFileDialog
    Friend WithEvents tsbCHART_RESOURCES As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuFILE_NEW As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbPROJECT As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmiDEBUG As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents niMAIN As System.Windows.Forms.NotifyIcon
    Friend WithEvents mnuFILE_RECENTS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFILE_SAVE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbMONITOR As System.Windows.Forms.ToolStripButton
    Friend WithEvents tstbSEARCH As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tsbSEARCH As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmiDEBUG_ASS_EXT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDEBUG_REGEDIT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDEBUG_SHOWEXE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbADD_TASK As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbNOTES As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmiHELP_WEBSITE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbADD_RESOURCE As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbLOGO As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbLIST_TASKS As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuCREATE_RANDOM_TASKS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuDEFAULT_TASKS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbGANTT As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSAVE As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbLIST_RESOURCES As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbTASKS_BOARD As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDASHBOARD As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuHELP_FOLLOWTWITTER As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHELP_EXPORT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDATA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataProjectMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeparatorDataTasks As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DataTasksMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataResourcesMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeparatorDataGroups As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DataGroupsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataCategoriesMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RequestMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BugMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckVersionMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpContentsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreditsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewsletterMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetProjectMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeparatorReset As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImportFormMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeparatorDebugTheme As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DarkThemeMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LightThemeMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeparatorThemeLogs As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LogsToggleMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowLogsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeparatorLogsPanels As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SeparatorPanelsA As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SeparatorPanelsB As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PanelsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddTasksRapidButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents FileLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MessageLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents HomeMenu As System.Windows.Forms.ToolStripMenuItem
End Class
