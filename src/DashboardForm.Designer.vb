<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DashboardForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DashboardForm))
        Dim ChartArea48 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series71 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea49 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series72 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.ContentLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.LeftHeaderLabel = New System.Windows.Forms.Label()
        Me.RightHeaderLabel = New System.Windows.Forms.Label()
        Me.chDASHBOARD = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.chPROJECT_STATUS = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.StatsLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.DatesPanel = New System.Windows.Forms.Panel()
        Me.StartDateLabel = New System.Windows.Forms.Label()
        Me.EndDateLabel = New System.Windows.Forms.Label()
        Me.DatesHeaderLabel = New System.Windows.Forms.Label()
        Me.DaysPanel = New System.Windows.Forms.Panel()
        Me.DaysHeaderLabel = New System.Windows.Forms.Label()
        Me.DaysLabel = New System.Windows.Forms.Label()
        Me.CostsPanel = New System.Windows.Forms.Panel()
        Me.CostsHeaderLabel = New System.Windows.Forms.Label()
        Me.TotalCostsLabel = New System.Windows.Forms.Label()
        Me.DailyCostPanel = New System.Windows.Forms.Panel()
        Me.DailyCostLabel = New System.Windows.Forms.Label()
        Me.DailyCostHeaderLabel = New System.Windows.Forms.Label()
        Me.PrintButton = New System.Windows.Forms.Button()
        Me.MainLayout.SuspendLayout()
        Me.ContentLayout.SuspendLayout()
        CType(Me.chDASHBOARD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chPROJECT_STATUS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatsLayout.SuspendLayout()
        Me.DatesPanel.SuspendLayout()
        Me.DaysPanel.SuspendLayout()
        Me.CostsPanel.SuspendLayout()
        Me.DailyCostPanel.SuspendLayout()
        Me.SuspendLayout()
        'CloseButton
        Me.CloseButton.FlatAppearance.BorderSize = 0
        Me.CloseButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CloseButton.Image = CType(resources.GetObject("btCLOSE.Image"), System.Drawing.Image)
        Me.CloseButton.Location = New System.Drawing.Point(12, 12)
        Me.CloseButton.Name = "btCLOSE"
        Me.CloseButton.Size = New System.Drawing.Size(34, 34)
        Me.CloseButton.TabIndex = 98
        Me.CloseButton.UseVisualStyleBackColor = True
        'TitleLabel
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New System.Drawing.Font("Segoe UI Light", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.DodgerBlue
        Me.TitleLabel.Location = New System.Drawing.Point(48, -3)
        Me.TitleLabel.Name = "lbTITLE"
        Me.TitleLabel.Size = New System.Drawing.Size(191, 50)
        Me.TitleLabel.TabIndex = 97
        Me.TitleLabel.Text = "Statistiche"
        'MainLayout
        Me.MainLayout.ColumnCount = 1
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayout.Controls.Add(Me.ContentLayout, 0, 1)
        Me.MainLayout.Controls.Add(Me.StatsLayout, 0, 0)
        Me.MainLayout.Location = New System.Drawing.Point(12, 62)
        Me.MainLayout.Name = "TableLayoutPanel1"
        Me.MainLayout.RowCount = 2
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 32.20339!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 67.79661!))
        Me.MainLayout.Size = New System.Drawing.Size(948, 434)
        Me.MainLayout.TabIndex = 100
        'ContentLayout
        Me.ContentLayout.ColumnCount = 2
        Me.ContentLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ContentLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ContentLayout.Controls.Add(Me.LeftHeaderLabel, 0, 0)
        Me.ContentLayout.Controls.Add(Me.RightHeaderLabel, 1, 0)
        Me.ContentLayout.Controls.Add(Me.chDASHBOARD, 1, 1)
        Me.ContentLayout.Controls.Add(Me.chPROJECT_STATUS, 0, 1)
        Me.ContentLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentLayout.Location = New System.Drawing.Point(0, 139)
        Me.ContentLayout.Margin = New System.Windows.Forms.Padding(0)
        Me.ContentLayout.Name = "TableLayoutPanel2"
        Me.ContentLayout.RowCount = 2
        Me.ContentLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.ContentLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.ContentLayout.Size = New System.Drawing.Size(948, 295)
        Me.ContentLayout.TabIndex = 114
        'LeftHeaderLabel
        Me.LeftHeaderLabel.AutoSize = True
        Me.LeftHeaderLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LeftHeaderLabel.Font = New System.Drawing.Font("Segoe UI Light", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LeftHeaderLabel.Location = New System.Drawing.Point(3, 0)
        Me.LeftHeaderLabel.Name = "Label15"
        Me.LeftHeaderLabel.Size = New System.Drawing.Size(468, 50)
        Me.LeftHeaderLabel.TabIndex = 114
        Me.LeftHeaderLabel.Text = "Project's status"
        Me.LeftHeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'RightHeaderLabel
        Me.RightHeaderLabel.AutoSize = True
        Me.RightHeaderLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RightHeaderLabel.Font = New System.Drawing.Font("Segoe UI Light", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RightHeaderLabel.Location = New System.Drawing.Point(477, 0)
        Me.RightHeaderLabel.Name = "Label16"
        Me.RightHeaderLabel.Size = New System.Drawing.Size(468, 50)
        Me.RightHeaderLabel.TabIndex = 115
        Me.RightHeaderLabel.Text = "Dashboard"
        Me.RightHeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'chDASHBOARD
        Me.chDASHBOARD.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chDASHBOARD.BackColor = System.Drawing.Color.Transparent
        Me.chDASHBOARD.BorderlineColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.chDASHBOARD.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        Me.chDASHBOARD.BorderlineWidth = 0
        ChartArea48.Area3DStyle.Inclination = 15
        ChartArea48.Area3DStyle.IsClustered = True
        ChartArea48.Area3DStyle.IsRightAngleAxes = False
        ChartArea48.Area3DStyle.Perspective = 10
        ChartArea48.Area3DStyle.Rotation = 10
        ChartArea48.Area3DStyle.WallWidth = 0
        ChartArea48.AxisX.IsLabelAutoFit = False
        ChartArea48.AxisX.LabelStyle.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea48.AxisX.LabelStyle.IsEndLabelVisible = False
        ChartArea48.AxisX.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea48.AxisX.MajorGrid.Interval = 0R
        ChartArea48.AxisX.MajorGrid.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea48.AxisX2.IsLabelAutoFit = False
        ChartArea48.AxisX2.LabelStyle.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea48.AxisY.IsLabelAutoFit = False
        ChartArea48.AxisY.IsStartedFromZero = False
        ChartArea48.AxisY.LabelStyle.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea48.AxisY.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea48.AxisY.MajorGrid.Interval = 0R
        ChartArea48.AxisY.MajorGrid.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea48.AxisY2.IsLabelAutoFit = False
        ChartArea48.AxisY2.LabelStyle.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea48.BackColor = System.Drawing.Color.Gainsboro
        ChartArea48.BackImageAlignment = System.Windows.Forms.DataVisualization.Charting.ChartImageAlignmentStyle.Center
        ChartArea48.BackImageTransparentColor = System.Drawing.Color.Black
        ChartArea48.BackImageWrapMode = System.Windows.Forms.DataVisualization.Charting.ChartImageWrapMode.Unscaled
        ChartArea48.BackSecondaryColor = System.Drawing.Color.White
        ChartArea48.BorderColor = System.Drawing.Color.Gainsboro
        ChartArea48.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea48.IsSameFontSizeForAllAxes = True
        ChartArea48.Name = "ChartArea1"
        ChartArea48.ShadowColor = System.Drawing.Color.Transparent
        Me.chDASHBOARD.ChartAreas.Add(ChartArea48)
        Me.chDASHBOARD.Location = New System.Drawing.Point(474, 50)
        Me.chDASHBOARD.Margin = New System.Windows.Forms.Padding(0)
        Me.chDASHBOARD.Name = "chDASHBOARD"
        Series71.BorderColor = System.Drawing.Color.Transparent
        Series71.ChartArea = "ChartArea1"
        Series71.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series71.Color = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        Series71.CustomProperties = "DoughnutRadius=40, PieLabelStyle=Outside"
        Series71.Font = New System.Drawing.Font("Segoe UI Light", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Series71.Name = "N"
        Series71.YValuesPerPoint = 2
        Me.chDASHBOARD.Series.Add(Series71)
        Me.chDASHBOARD.Size = New System.Drawing.Size(474, 245)
        Me.chDASHBOARD.TabIndex = 112
        'chPROJECT_STATUS
        Me.chPROJECT_STATUS.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chPROJECT_STATUS.BackColor = System.Drawing.Color.Transparent
        Me.chPROJECT_STATUS.BorderlineColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.chPROJECT_STATUS.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        Me.chPROJECT_STATUS.BorderlineWidth = 0
        ChartArea49.Area3DStyle.Inclination = 15
        ChartArea49.Area3DStyle.IsClustered = True
        ChartArea49.Area3DStyle.IsRightAngleAxes = False
        ChartArea49.Area3DStyle.Perspective = 10
        ChartArea49.Area3DStyle.Rotation = 10
        ChartArea49.Area3DStyle.WallWidth = 0
        ChartArea49.AxisX.IsLabelAutoFit = False
        ChartArea49.AxisX.LabelStyle.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea49.AxisX.LabelStyle.IsEndLabelVisible = False
        ChartArea49.AxisX.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea49.AxisX.MajorGrid.Interval = 0R
        ChartArea49.AxisX.MajorGrid.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea49.AxisX2.IsLabelAutoFit = False
        ChartArea49.AxisX2.LabelStyle.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea49.AxisY.IsLabelAutoFit = False
        ChartArea49.AxisY.IsStartedFromZero = False
        ChartArea49.AxisY.LabelStyle.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea49.AxisY.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea49.AxisY.MajorGrid.Interval = 0R
        ChartArea49.AxisY.MajorGrid.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea49.AxisY2.IsLabelAutoFit = False
        ChartArea49.AxisY2.LabelStyle.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea49.BackColor = System.Drawing.Color.Gainsboro
        ChartArea49.BackImageAlignment = System.Windows.Forms.DataVisualization.Charting.ChartImageAlignmentStyle.Center
        ChartArea49.BackImageTransparentColor = System.Drawing.Color.Black
        ChartArea49.BackImageWrapMode = System.Windows.Forms.DataVisualization.Charting.ChartImageWrapMode.Unscaled
        ChartArea49.BackSecondaryColor = System.Drawing.Color.White
        ChartArea49.BorderColor = System.Drawing.Color.Gainsboro
        ChartArea49.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea49.IsSameFontSizeForAllAxes = True
        ChartArea49.Name = "ChartArea1"
        ChartArea49.ShadowColor = System.Drawing.Color.Transparent
        Me.chPROJECT_STATUS.ChartAreas.Add(ChartArea49)
        Me.chPROJECT_STATUS.Location = New System.Drawing.Point(0, 50)
        Me.chPROJECT_STATUS.Margin = New System.Windows.Forms.Padding(0)
        Me.chPROJECT_STATUS.Name = "chPROJECT_STATUS"
        Series72.BorderColor = System.Drawing.Color.Transparent
        Series72.ChartArea = "ChartArea1"
        Series72.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Doughnut
        Series72.Color = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        Series72.CustomProperties = "DoughnutRadius=40"
        Series72.Font = New System.Drawing.Font("Segoe UI Light", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Series72.Name = "N"
        Series72.YValuesPerPoint = 2
        Me.chPROJECT_STATUS.Series.Add(Series72)
        Me.chPROJECT_STATUS.Size = New System.Drawing.Size(474, 245)
        Me.chPROJECT_STATUS.TabIndex = 113
        'StatsLayout
        Me.StatsLayout.ColumnCount = 9
        Me.StatsLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.0!))
        Me.StatsLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.StatsLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.0!))
        Me.StatsLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.StatsLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.0!))
        Me.StatsLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.StatsLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.0!))
        Me.StatsLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.StatsLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.0!))
        Me.StatsLayout.Controls.Add(Me.DatesPanel, 1, 1)
        Me.StatsLayout.Controls.Add(Me.DaysPanel, 3, 1)
        Me.StatsLayout.Controls.Add(Me.CostsPanel, 5, 1)
        Me.StatsLayout.Controls.Add(Me.DailyCostPanel, 7, 1)
        Me.StatsLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StatsLayout.Location = New System.Drawing.Point(0, 0)
        Me.StatsLayout.Margin = New System.Windows.Forms.Padding(0)
        Me.StatsLayout.Name = "TableLayoutPanel5"
        Me.StatsLayout.RowCount = 3
        Me.StatsLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.StatsLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 90.0!))
        Me.StatsLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.StatsLayout.Size = New System.Drawing.Size(948, 139)
        Me.StatsLayout.TabIndex = 113
        'DatesPanel
        Me.DatesPanel.BackColor = System.Drawing.Color.DodgerBlue
        Me.DatesPanel.Controls.Add(Me.StartDateLabel)
        Me.DatesPanel.Controls.Add(Me.EndDateLabel)
        Me.DatesPanel.Controls.Add(Me.DatesHeaderLabel)
        Me.DatesPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DatesPanel.Location = New System.Drawing.Point(37, 6)
        Me.DatesPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.DatesPanel.Name = "Panel1"
        Me.DatesPanel.Size = New System.Drawing.Size(189, 125)
        Me.DatesPanel.TabIndex = 0
        'StartDateLabel
        Me.StartDateLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StartDateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartDateLabel.ForeColor = System.Drawing.Color.White
        Me.StartDateLabel.Location = New System.Drawing.Point(15, 74)
        Me.StartDateLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.StartDateLabel.Name = "lbSTARTDATE"
        Me.StartDateLabel.Size = New System.Drawing.Size(162, 21)
        Me.StartDateLabel.TabIndex = 101
        Me.StartDateLabel.Text = "XXXXXXXXXXXXXXX"
        Me.StartDateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'EndDateLabel
        Me.EndDateLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EndDateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EndDateLabel.ForeColor = System.Drawing.Color.White
        Me.EndDateLabel.Location = New System.Drawing.Point(60, 95)
        Me.EndDateLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.EndDateLabel.Name = "lbENDDATE"
        Me.EndDateLabel.Size = New System.Drawing.Size(117, 21)
        Me.EndDateLabel.TabIndex = 103
        Me.EndDateLabel.Text = "XXXXXXXXXXXXXXX"
        Me.EndDateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'DatesHeaderLabel
        Me.DatesHeaderLabel.AutoSize = True
        Me.DatesHeaderLabel.Font = New System.Drawing.Font("Segoe UI Light", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DatesHeaderLabel.ForeColor = System.Drawing.Color.White
        Me.DatesHeaderLabel.Location = New System.Drawing.Point(3, 0)
        Me.DatesHeaderLabel.Name = "Label8"
        Me.DatesHeaderLabel.Size = New System.Drawing.Size(130, 25)
        Me.DatesHeaderLabel.TabIndex = 0
        Me.DatesHeaderLabel.Text = "DATE PROGETTO"
        'DaysPanel
        Me.DaysPanel.BackColor = System.Drawing.Color.DodgerBlue
        Me.DaysPanel.Controls.Add(Me.DaysHeaderLabel)
        Me.DaysPanel.Controls.Add(Me.DaysLabel)
        Me.DaysPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DaysPanel.Location = New System.Drawing.Point(263, 6)
        Me.DaysPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.DaysPanel.Name = "Panel2"
        Me.DaysPanel.Size = New System.Drawing.Size(189, 125)
        Me.DaysPanel.TabIndex = 1
        'DaysHeaderLabel
        Me.DaysHeaderLabel.AutoSize = True
        Me.DaysHeaderLabel.Font = New System.Drawing.Font("Segoe UI Light", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DaysHeaderLabel.ForeColor = System.Drawing.Color.White
        Me.DaysHeaderLabel.Location = New System.Drawing.Point(3, 0)
        Me.DaysHeaderLabel.Name = "Label9"
        Me.DaysHeaderLabel.Size = New System.Drawing.Size(50, 25)
        Me.DaysHeaderLabel.TabIndex = 0
        Me.DaysHeaderLabel.Text = "DURATA"
        'DaysLabel
        Me.DaysLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DaysLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DaysLabel.ForeColor = System.Drawing.Color.White
        Me.DaysLabel.Location = New System.Drawing.Point(60, 95)
        Me.DaysLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.DaysLabel.Name = "lbDAYS"
        Me.DaysLabel.Size = New System.Drawing.Size(119, 21)
        Me.DaysLabel.TabIndex = 105
        Me.DaysLabel.Text = "XXXXXXXXXXXXXXX"
        Me.DaysLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'CostsPanel
        Me.CostsPanel.BackColor = System.Drawing.Color.LightSeaGreen
        Me.CostsPanel.Controls.Add(Me.CostsHeaderLabel)
        Me.CostsPanel.Controls.Add(Me.TotalCostsLabel)
        Me.CostsPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CostsPanel.Location = New System.Drawing.Point(489, 6)
        Me.CostsPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.CostsPanel.Name = "Panel3"
        Me.CostsPanel.Size = New System.Drawing.Size(189, 125)
        Me.CostsPanel.TabIndex = 2
        'CostsHeaderLabel
        Me.CostsHeaderLabel.AutoSize = True
        Me.CostsHeaderLabel.Font = New System.Drawing.Font("Segoe UI Light", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CostsHeaderLabel.ForeColor = System.Drawing.Color.White
        Me.CostsHeaderLabel.Location = New System.Drawing.Point(3, 0)
        Me.CostsHeaderLabel.Name = "Label11"
        Me.CostsHeaderLabel.Size = New System.Drawing.Size(97, 25)
        Me.CostsHeaderLabel.TabIndex = 0
        Me.CostsHeaderLabel.Text = "TOT. COSTI"
        'TotalCostsLabel
        Me.TotalCostsLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TotalCostsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalCostsLabel.ForeColor = System.Drawing.Color.White
        Me.TotalCostsLabel.Location = New System.Drawing.Point(60, 95)
        Me.TotalCostsLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.TotalCostsLabel.Name = "lbTOTALCOSTS"
        Me.TotalCostsLabel.Size = New System.Drawing.Size(111, 21)
        Me.TotalCostsLabel.TabIndex = 107
        Me.TotalCostsLabel.Text = "XXXXXXXXXXXXXXX"
        Me.TotalCostsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'DailyCostPanel
        Me.DailyCostPanel.BackColor = System.Drawing.Color.LightSeaGreen
        Me.DailyCostPanel.Controls.Add(Me.DailyCostLabel)
        Me.DailyCostPanel.Controls.Add(Me.DailyCostHeaderLabel)
        Me.DailyCostPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DailyCostPanel.Location = New System.Drawing.Point(715, 6)
        Me.DailyCostPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.DailyCostPanel.Name = "Panel4"
        Me.DailyCostPanel.Size = New System.Drawing.Size(189, 125)
        Me.DailyCostPanel.TabIndex = 3
        'DailyCostLabel
        Me.DailyCostLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DailyCostLabel.ForeColor = System.Drawing.Color.White
        Me.DailyCostLabel.Location = New System.Drawing.Point(6, 92)
        Me.DailyCostLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.DailyCostLabel.Name = "lbDAILYCOST"
        Me.DailyCostLabel.Size = New System.Drawing.Size(160, 21)
        Me.DailyCostLabel.TabIndex = 109
        Me.DailyCostLabel.Text = "XXXXXXXXXXXXXXX"
        Me.DailyCostLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'DailyCostHeaderLabel
        Me.DailyCostHeaderLabel.AutoSize = True
        Me.DailyCostHeaderLabel.Font = New System.Drawing.Font("Segoe UI Light", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DailyCostHeaderLabel.ForeColor = System.Drawing.Color.White
        Me.DailyCostHeaderLabel.Location = New System.Drawing.Point(3, 0)
        Me.DailyCostHeaderLabel.Name = "Label14"
        Me.DailyCostHeaderLabel.Size = New System.Drawing.Size(92, 25)
        Me.DailyCostHeaderLabel.TabIndex = 0
        Me.DailyCostHeaderLabel.Text = "COSTI/GG."
        'PrintButton
        Me.PrintButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrintButton.FlatAppearance.BorderSize = 0
        Me.PrintButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PrintButton.Image = CType(resources.GetObject("btPRINT.Image"), System.Drawing.Image)
        Me.PrintButton.Location = New System.Drawing.Point(925, 12)
        Me.PrintButton.Name = "btPRINT"
        Me.PrintButton.Size = New System.Drawing.Size(35, 35)
        Me.PrintButton.TabIndex = 106
        Me.PrintButton.UseVisualStyleBackColor = True
        Me.PrintButton.Visible = False
        'DashboardForm
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(972, 508)
        Me.Controls.Add(Me.PrintButton)
        Me.Controls.Add(Me.MainLayout)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmPROJECT_STATISTICS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmPROJECT_STATISTICS"
        Me.MainLayout.ResumeLayout(False)
        Me.ContentLayout.ResumeLayout(False)
        Me.ContentLayout.PerformLayout()
        CType(Me.chDASHBOARD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chPROJECT_STATUS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatsLayout.ResumeLayout(False)
        Me.DatesPanel.ResumeLayout(False)
        Me.DatesPanel.PerformLayout()
        Me.DaysPanel.ResumeLayout(False)
        Me.DaysPanel.PerformLayout()
        Me.CostsPanel.ResumeLayout(False)
        Me.CostsPanel.PerformLayout()
        Me.DailyCostPanel.ResumeLayout(False)
        Me.DailyCostPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents MainLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ContentLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LeftHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents RightHeaderLabel As System.Windows.Forms.Label
    Private WithEvents chDASHBOARD As System.Windows.Forms.DataVisualization.Charting.Chart
    Private WithEvents chPROJECT_STATUS As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents StatsLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DatesPanel As System.Windows.Forms.Panel
    Friend WithEvents StartDateLabel As System.Windows.Forms.Label
    Friend WithEvents EndDateLabel As System.Windows.Forms.Label
    Friend WithEvents DatesHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents DaysPanel As System.Windows.Forms.Panel
    Friend WithEvents DaysHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents DaysLabel As System.Windows.Forms.Label
    Friend WithEvents CostsPanel As System.Windows.Forms.Panel
    Friend WithEvents CostsHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents TotalCostsLabel As System.Windows.Forms.Label
    Friend WithEvents DailyCostPanel As System.Windows.Forms.Panel
    Friend WithEvents DailyCostLabel As System.Windows.Forms.Label
    Friend WithEvents DailyCostHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents PrintButton As System.Windows.Forms.Button
End Class
