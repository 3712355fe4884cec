Imports System.Windows.Forms.DataVisualization.Charting

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ResourceChartForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ResourceChartForm))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint1 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 7.0R)
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint2 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 6.0R)
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim Title2 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim Title3 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim Title4 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim Title5 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim Title6 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.PrintButton = New System.Windows.Forms.Button()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.DrawButton = New System.Windows.Forms.Button()
        Me.EraseButton = New System.Windows.Forms.Button()
        Me.chRESOURCES = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.CopyButton = New System.Windows.Forms.Button()
        Me.SaveImageButton = New System.Windows.Forms.Button()
        CType(Me.chRESOURCES, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PrintButton
        '
        Me.PrintButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrintButton.FlatAppearance.BorderSize = 0
        Me.PrintButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PrintButton.Image = CType(resources.GetObject(App.StringTable.GetString184()), System.Drawing.Image)
        Me.PrintButton.Location = New System.Drawing.Point(819, 12)
        Me.PrintButton.Name = App.StringTable.GetString185()
        Me.PrintButton.Size = New System.Drawing.Size(34, 34)
        Me.PrintButton.TabIndex = 3
        Me.PrintButton.UseVisualStyleBackColor = True
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New System.Drawing.Font(App.StringTable.GetString152(), 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.DodgerBlue
        Me.TitleLabel.Location = New System.Drawing.Point(52, 4)
        Me.TitleLabel.Name = App.StringTable.GetString174()
        Me.TitleLabel.Size = New System.Drawing.Size(287, 50)
        Me.TitleLabel.TabIndex = 77
        Me.TitleLabel.Text = App.StringTable.GetString212()
        '
        'DrawButton
        '
        Me.DrawButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DrawButton.FlatAppearance.BorderSize = 0
        Me.DrawButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DrawButton.Image = CType(resources.GetObject(App.StringTable.GetString182()), System.Drawing.Image)
        Me.DrawButton.Location = New System.Drawing.Point(690, 12)
        Me.DrawButton.Name = App.StringTable.GetString183()
        Me.DrawButton.Size = New System.Drawing.Size(34, 34)
        Me.DrawButton.TabIndex = 83
        Me.DrawButton.UseVisualStyleBackColor = True
        '
        'EraseButton
        '
        Me.EraseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EraseButton.FlatAppearance.BorderSize = 0
        Me.EraseButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EraseButton.Image = CType(resources.GetObject(App.StringTable.GetString180()), System.Drawing.Image)
        Me.EraseButton.Location = New System.Drawing.Point(647, 12)
        Me.EraseButton.Name = App.StringTable.GetString181()
        Me.EraseButton.Size = New System.Drawing.Size(34, 34)
        Me.EraseButton.TabIndex = 84
        Me.EraseButton.UseVisualStyleBackColor = True
        '
        'chRESOURCES
        '
        Me.chRESOURCES.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chRESOURCES.BackSecondaryColor = System.Drawing.Color.White
        Me.chRESOURCES.BorderlineColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.chRESOURCES.BorderlineWidth = 0
        ChartArea1.Area3DStyle.Inclination = 15
        ChartArea1.Area3DStyle.IsClustered = True
        ChartArea1.Area3DStyle.IsRightAngleAxes = False
        ChartArea1.Area3DStyle.Perspective = 10
        ChartArea1.Area3DStyle.Rotation = 10
        ChartArea1.Area3DStyle.WallWidth = 0
        ChartArea1.AxisX.IsLabelAutoFit = False
        ChartArea1.AxisX.LabelAutoFitStyle = CType(((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.StaggeredLabels Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.LabelsAngleStep30) _
                    Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea1.AxisX.LabelStyle.Font = New System.Drawing.Font(App.StringTable.GetString213(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.AxisX.LabelStyle.Format = App.StringTable.GetString214()
        ChartArea1.AxisX.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea1.AxisX.MajorGrid.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea1.AxisX2.IsLabelAutoFit = False
        ChartArea1.AxisX2.LabelStyle.Font = New System.Drawing.Font(App.StringTable.GetString213(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.AxisY.IsLabelAutoFit = False
        ChartArea1.AxisY.LabelAutoFitStyle = CType(((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.StaggeredLabels Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.LabelsAngleStep30) _
                    Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea1.AxisY.LabelStyle.Font = New System.Drawing.Font(App.StringTable.GetString213(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.AxisY.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea1.AxisY.LineWidth = 2
        ChartArea1.AxisY.MajorGrid.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea1.AxisY2.IsLabelAutoFit = False
        ChartArea1.AxisY2.LabelStyle.Font = New System.Drawing.Font(App.StringTable.GetString213(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.BackColor = System.Drawing.Color.White
        ChartArea1.BackSecondaryColor = System.Drawing.Color.White
        ChartArea1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea1.Name = App.StringTable.GetString215()
        ChartArea1.ShadowColor = System.Drawing.Color.Transparent
        ChartArea2.AlignWithChartArea = App.StringTable.GetString215()
        ChartArea2.Area3DStyle.Inclination = 15
        ChartArea2.Area3DStyle.IsClustered = True
        ChartArea2.Area3DStyle.IsRightAngleAxes = False
        ChartArea2.Area3DStyle.Perspective = 10
        ChartArea2.Area3DStyle.Rotation = 10
        ChartArea2.Area3DStyle.WallWidth = 0
        ChartArea2.AxisX.IsLabelAutoFit = False
        ChartArea2.AxisX.LabelAutoFitStyle = CType(((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.StaggeredLabels Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.LabelsAngleStep30) _
                    Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea2.AxisX.LabelStyle.Font = New System.Drawing.Font(App.StringTable.GetString213(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea2.AxisX.LabelStyle.Format = App.StringTable.GetString214()
        ChartArea2.AxisX.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea2.AxisX.MajorGrid.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea2.AxisX2.IsLabelAutoFit = False
        ChartArea2.AxisX2.LabelStyle.Font = New System.Drawing.Font(App.StringTable.GetString213(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea2.AxisY.IsLabelAutoFit = False
        ChartArea2.AxisY.LabelAutoFitStyle = CType(((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.StaggeredLabels Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.LabelsAngleStep30) _
                    Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea2.AxisY.LabelStyle.Font = New System.Drawing.Font(App.StringTable.GetString213(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea2.AxisY.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea2.AxisY.LineWidth = 2
        ChartArea2.AxisY.MajorGrid.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea2.AxisY2.IsLabelAutoFit = False
        ChartArea2.AxisY2.LabelAutoFitStyle = CType(((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.StaggeredLabels Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.LabelsAngleStep30) _
                    Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea2.AxisY2.LabelStyle.Font = New System.Drawing.Font(App.StringTable.GetString213(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea2.AxisY2.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea2.AxisY2.MajorGrid.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea2.BackColor = System.Drawing.Color.White
        ChartArea2.BackSecondaryColor = System.Drawing.Color.White
        ChartArea2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea2.Name = App.StringTable.GetString216()
        ChartArea2.ShadowColor = System.Drawing.Color.Transparent
        ChartArea3.AlignWithChartArea = App.StringTable.GetString215()
        ChartArea3.AxisX.IsLabelAutoFit = False
        ChartArea3.AxisX.LabelStyle.Font = New System.Drawing.Font(App.StringTable.GetString213(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea3.AxisX.LabelStyle.Format = App.StringTable.GetString214()
        ChartArea3.AxisX.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea3.AxisX.MajorGrid.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea3.AxisY.IsLabelAutoFit = False
        ChartArea3.AxisY.LabelStyle.Font = New System.Drawing.Font(App.StringTable.GetString213(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea3.AxisY.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea3.AxisY.LineWidth = 2
        ChartArea3.AxisY.MajorGrid.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea3.BackColor = System.Drawing.Color.White
        ChartArea3.BackSecondaryColor = System.Drawing.Color.White
        ChartArea3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea3.Name = App.StringTable.GetString217()
        ChartArea3.ShadowColor = System.Drawing.Color.Transparent
        Me.chRESOURCES.ChartAreas.Add(ChartArea1)
        Me.chRESOURCES.ChartAreas.Add(ChartArea2)
        Me.chRESOURCES.ChartAreas.Add(ChartArea3)
        Legend1.BackColor = System.Drawing.Color.Transparent
        Legend1.Enabled = False
        Legend1.Font = New System.Drawing.Font(App.StringTable.GetString218(), 8.25!, System.Drawing.FontStyle.Bold)
        Legend1.IsTextAutoFit = False
        Legend1.Name = App.StringTable.GetString219()
        Me.chRESOURCES.Legends.Add(Legend1)
        Me.chRESOURCES.Location = New System.Drawing.Point(0, 65)
        Me.chRESOURCES.Margin = New System.Windows.Forms.Padding(0)
        Me.chRESOURCES.Name = App.StringTable.GetString220()
        Series1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Series1.BorderWidth = 0
        Series1.ChartArea = App.StringTable.GetString215()
        Series1.Legend = App.StringTable.GetString219()
        Series1.Name = App.StringTable.GetString216()
        Series1.Points.Add(DataPoint1)
        Series2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Series2.BorderWidth = 0
        Series2.ChartArea = App.StringTable.GetString216()
        Series2.Legend = App.StringTable.GetString219()
        Series2.Name = App.StringTable.GetString215()
        Series2.Points.Add(DataPoint2)
        Series3.ChartArea = App.StringTable.GetString217()
        Series3.Legend = App.StringTable.GetString219()
        Series3.Name = App.StringTable.GetString217()
        Me.chRESOURCES.Series.Add(Series1)
        Me.chRESOURCES.Series.Add(Series2)
        Me.chRESOURCES.Series.Add(Series3)
        Me.chRESOURCES.Size = New System.Drawing.Size(866, 566)
        Me.chRESOURCES.TabIndex = 91
        Title1.Alignment = System.Drawing.ContentAlignment.BottomLeft
        Title1.DockedToChartArea = App.StringTable.GetString215()
        Title1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Title1.Font = New System.Drawing.Font(App.StringTable.GetString164(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title1.ForeColor = System.Drawing.Color.DimGray
        Title1.Name = App.StringTable.GetString221()
        Title1.Text = App.StringTable.GetString222()
        Title2.Alignment = System.Drawing.ContentAlignment.BottomLeft
        Title2.DockedToChartArea = App.StringTable.GetString216()
        Title2.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Title2.Font = New System.Drawing.Font(App.StringTable.GetString164(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title2.ForeColor = System.Drawing.Color.DimGray
        Title2.Name = App.StringTable.GetString223()
        Title2.Text = App.StringTable.GetString222()
        Title3.DockedToChartArea = App.StringTable.GetString215()
        Title3.Font = New System.Drawing.Font(App.StringTable.GetString224(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title3.IsDockedInsideChartArea = False
        Title3.Name = App.StringTable.GetString225()
        Title3.Text = App.StringTable.GetString226()
        Title4.Alignment = System.Drawing.ContentAlignment.TopCenter
        Title4.DockedToChartArea = App.StringTable.GetString216()
        Title4.Font = New System.Drawing.Font(App.StringTable.GetString224(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title4.IsDockedInsideChartArea = False
        Title4.Name = App.StringTable.GetString227()
        Title4.Text = App.StringTable.GetString228()
        Title5.Alignment = System.Drawing.ContentAlignment.BottomLeft
        Title5.DockedToChartArea = App.StringTable.GetString217()
        Title5.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Title5.Font = New System.Drawing.Font(App.StringTable.GetString164(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title5.ForeColor = System.Drawing.Color.DimGray
        Title5.Name = App.StringTable.GetString229()
        Title5.Text = App.StringTable.GetString222()
        Title6.DockedToChartArea = App.StringTable.GetString217()
        Title6.Font = New System.Drawing.Font(App.StringTable.GetString224(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title6.IsDockedInsideChartArea = False
        Title6.Name = App.StringTable.GetString230()
        Title6.Text = App.StringTable.GetString231()
        Me.chRESOURCES.Titles.Add(Title1)
        Me.chRESOURCES.Titles.Add(Title2)
        Me.chRESOURCES.Titles.Add(Title3)
        Me.chRESOURCES.Titles.Add(Title4)
        Me.chRESOURCES.Titles.Add(Title5)
        Me.chRESOURCES.Titles.Add(Title6)
        '
        'CloseButton
        '
        Me.CloseButton.FlatAppearance.BorderSize = 0
        Me.CloseButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CloseButton.Image = CType(resources.GetObject(App.StringTable.GetString172()), System.Drawing.Image)
        Me.CloseButton.Location = New System.Drawing.Point(12, 12)
        Me.CloseButton.Name = App.StringTable.GetString173()
        Me.CloseButton.Size = New System.Drawing.Size(34, 34)
        Me.CloseButton.TabIndex = 92
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'CopyButton
        '
        Me.CopyButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CopyButton.FlatAppearance.BorderSize = 0
        Me.CopyButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CopyButton.Image = CType(resources.GetObject(App.StringTable.GetString232()), System.Drawing.Image)
        Me.CopyButton.Location = New System.Drawing.Point(733, 12)
        Me.CopyButton.Name = App.StringTable.GetString233()
        Me.CopyButton.Size = New System.Drawing.Size(34, 34)
        Me.CopyButton.TabIndex = 93
        Me.CopyButton.UseVisualStyleBackColor = True
        '
        'SaveImageButton
        '
        Me.SaveImageButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SaveImageButton.FlatAppearance.BorderSize = 0
        Me.SaveImageButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SaveImageButton.Image = CType(resources.GetObject(App.StringTable.GetString186()), System.Drawing.Image)
        Me.SaveImageButton.Location = New System.Drawing.Point(776, 12)
        Me.SaveImageButton.Name = App.StringTable.GetString187()
        Me.SaveImageButton.Size = New System.Drawing.Size(34, 34)
        Me.SaveImageButton.TabIndex = 94
        Me.SaveImageButton.UseVisualStyleBackColor = True
        '
        'ResourceChartForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(866, 630)
        Me.Controls.Add(Me.SaveImageButton)
        Me.Controls.Add(Me.CopyButton)
        Me.Controls.Add(Me.chRESOURCES)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.EraseButton)
        Me.Controls.Add(Me.DrawButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.PrintButton)
        Me.Font = New System.Drawing.Font(App.StringTable.GetString164(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = App.StringTable.GetString58()
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = App.StringTable.GetString58()
        CType(Me.chRESOURCES, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PrintButton As System.Windows.Forms.Button
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents DrawButton As System.Windows.Forms.Button
    Friend WithEvents EraseButton As System.Windows.Forms.Button
    Private WithEvents chRESOURCES As Chart
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents CopyButton As System.Windows.Forms.Button
    Friend WithEvents SaveImageButton As System.Windows.Forms.Button
End Class
