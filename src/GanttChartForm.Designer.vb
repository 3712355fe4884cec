<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GanttChartForm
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim StripLine1 As System.Windows.Forms.DataVisualization.Charting.StripLine = New System.Windows.Forms.DataVisualization.Charting.StripLine()
        Dim Series14 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series15 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title4 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GanttChartForm))
        Me.chGANTT = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.btCLOSE = New System.Windows.Forms.Button()
        Me.lbTITLE = New System.Windows.Forms.Label()
        Me.btDOWN = New System.Windows.Forms.Button()
        Me.btUP = New System.Windows.Forms.Button()
        Me.btERASE = New System.Windows.Forms.Button()
        Me.btDRAW = New System.Windows.Forms.Button()
        Me.btPRINT = New System.Windows.Forms.Button()
        Me.btSAVE_IMAGE = New System.Windows.Forms.Button()
        Me.btCOPY_TO_CLIPBOARD = New System.Windows.Forms.Button()
        Me.btLEFT = New System.Windows.Forms.Button()
        Me.btRIGHT = New System.Windows.Forms.Button()
        Me.btSIZE_INC = New System.Windows.Forms.Button()
        Me.btSIZE_DEC = New System.Windows.Forms.Button()
        Me.PrnDiag = New System.Windows.Forms.PrintDialog()
        Me.PrnDoc = New System.Drawing.Printing.PrintDocument()
        Me.PrnPrevDiag = New System.Windows.Forms.PrintPreviewDialog()
        Me.PgSetupDiag = New System.Windows.Forms.PageSetupDialog()
        CType(Me.chGANTT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chGANTT
        '
        Me.chGANTT.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea1.AxisX.IsLabelAutoFit = False
        ChartArea1.AxisX.LabelStyle.Font = New System.Drawing.Font(StringTable.GetString164(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.AxisX.TitleFont = New System.Drawing.Font(StringTable.GetString152(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.AxisX2.TitleFont = New System.Drawing.Font(StringTable.GetString152(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.AxisY.IsLabelAutoFit = False
        ChartArea1.AxisY.LabelStyle.Font = New System.Drawing.Font(StringTable.GetString164(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        StripLine1.BackColor = System.Drawing.Color.Red
        StripLine1.Font = New System.Drawing.Font(StringTable.GetString164(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        StripLine1.IntervalOffset = 30.0R
        StripLine1.StripWidth = 1.0R
        StripLine1.Text = StringTable.GetString165()
        ChartArea1.AxisY.StripLines.Add(StripLine1)
        ChartArea1.AxisY.TitleFont = New System.Drawing.Font(StringTable.GetString152(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.AxisY2.TitleFont = New System.Drawing.Font(StringTable.GetString152(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.Name = StringTable.GetString166()
        Me.chGANTT.ChartAreas.Add(ChartArea1)
        Me.chGANTT.Location = New System.Drawing.Point(0, 66)
        Me.chGANTT.Name = StringTable.GetString167()
        Series14.ChartArea = StringTable.GetString166()
        Series14.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.RangeBar
        Series14.Font = New System.Drawing.Font(StringTable.GetString152(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Series14.Legend = StringTable.GetString168()
        Series14.Name = StringTable.GetString169()
        Series14.YValuesPerPoint = 2
        Series15.ChartArea = StringTable.GetString166()
        Series15.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.RangeBar
        Series15.Font = New System.Drawing.Font(StringTable.GetString152(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Series15.Legend = StringTable.GetString168()
        Series15.Name = StringTable.GetString170()
        Series15.YValuesPerPoint = 2
        Me.chGANTT.Series.Add(Series14)
        Me.chGANTT.Series.Add(Series15)
        Me.chGANTT.Size = New System.Drawing.Size(1126, 541)
        Me.chGANTT.TabIndex = 0
        Me.chGANTT.TabStop = False
        Title4.Alignment = System.Drawing.ContentAlignment.BottomLeft
        Title4.DockedToChartArea = StringTable.GetString166()
        Title4.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Title4.Font = New System.Drawing.Font(StringTable.GetString152(), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title4.ForeColor = System.Drawing.Color.DimGray
        Title4.Name = StringTable.GetString171()
        Title4.Text = StringTable.GetString82()
        Me.chGANTT.Titles.Add(Title4)
        '
        'btCLOSE
        '
        Me.btCLOSE.FlatAppearance.BorderSize = 0
        Me.btCLOSE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btCLOSE.Image = CType(resources.GetObject(StringTable.GetString172()), System.Drawing.Image)
        Me.btCLOSE.Location = New System.Drawing.Point(12, 19)
        Me.btCLOSE.Name = StringTable.GetString173()
        Me.btCLOSE.Size = New System.Drawing.Size(34, 34)
        Me.btCLOSE.TabIndex = 90
        Me.btCLOSE.UseVisualStyleBackColor = True
        '
        'lbTITLE
        '
        Me.lbTITLE.AutoSize = True
        Me.lbTITLE.Font = New System.Drawing.Font(StringTable.GetString152(), 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTITLE.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lbTITLE.Location = New System.Drawing.Point(52, 9)
        Me.lbTITLE.Name = StringTable.GetString174()
        Me.lbTITLE.Size = New System.Drawing.Size(203, 50)
        Me.lbTITLE.TabIndex = 89
        Me.lbTITLE.Text = StringTable.GetString175()
        '
        'btDOWN
        '
        Me.btDOWN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btDOWN.FlatAppearance.BorderSize = 0
        Me.btDOWN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btDOWN.Image = CType(resources.GetObject(StringTable.GetString176()), System.Drawing.Image)
        Me.btDOWN.Location = New System.Drawing.Point(754, 16)
        Me.btDOWN.Name = StringTable.GetString177()
        Me.btDOWN.Size = New System.Drawing.Size(34, 34)
        Me.btDOWN.TabIndex = 97
        Me.btDOWN.UseVisualStyleBackColor = True
        '
        'btUP
        '
        Me.btUP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btUP.FlatAppearance.BorderSize = 0
        Me.btUP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btUP.Image = CType(resources.GetObject(StringTable.GetString178()), System.Drawing.Image)
        Me.btUP.Location = New System.Drawing.Point(794, 16)
        Me.btUP.Name = StringTable.GetString179()
        Me.btUP.Size = New System.Drawing.Size(34, 34)
        Me.btUP.TabIndex = 96
        Me.btUP.UseVisualStyleBackColor = True
        '
        'btERASE
        '
        Me.btERASE.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btERASE.FlatAppearance.BorderSize = 0
        Me.btERASE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btERASE.Image = CType(resources.GetObject(StringTable.GetString180()), System.Drawing.Image)
        Me.btERASE.Location = New System.Drawing.Point(883, 16)
        Me.btERASE.Name = StringTable.GetString181()
        Me.btERASE.Size = New System.Drawing.Size(34, 34)
        Me.btERASE.TabIndex = 94
        Me.btERASE.UseVisualStyleBackColor = True
        '
        'btDRAW
        '
        Me.btDRAW.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btDRAW.FlatAppearance.BorderSize = 0
        Me.btDRAW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btDRAW.Image = CType(resources.GetObject(StringTable.GetString182()), System.Drawing.Image)
        Me.btDRAW.Location = New System.Drawing.Point(923, 16)
        Me.btDRAW.Name = StringTable.GetString183()
        Me.btDRAW.Size = New System.Drawing.Size(34, 34)
        Me.btDRAW.TabIndex = 93
        Me.btDRAW.UseVisualStyleBackColor = True
        '
        'btPRINT
        '
        Me.btPRINT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btPRINT.FlatAppearance.BorderSize = 0
        Me.btPRINT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btPRINT.Image = CType(resources.GetObject(StringTable.GetString184()), System.Drawing.Image)
        Me.btPRINT.Location = New System.Drawing.Point(1079, 16)
        Me.btPRINT.Name = StringTable.GetString185()
        Me.btPRINT.Size = New System.Drawing.Size(34, 34)
        Me.btPRINT.TabIndex = 92
        Me.btPRINT.UseVisualStyleBackColor = True
        '
        'btSAVE_IMAGE
        '
        Me.btSAVE_IMAGE.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btSAVE_IMAGE.FlatAppearance.BorderSize = 0
        Me.btSAVE_IMAGE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btSAVE_IMAGE.Image = CType(resources.GetObject(StringTable.GetString186()), System.Drawing.Image)
        Me.btSAVE_IMAGE.Location = New System.Drawing.Point(1039, 16)
        Me.btSAVE_IMAGE.Name = StringTable.GetString187()
        Me.btSAVE_IMAGE.Size = New System.Drawing.Size(34, 34)
        Me.btSAVE_IMAGE.TabIndex = 98
        Me.btSAVE_IMAGE.UseVisualStyleBackColor = True
        '
        'btCOPY_TO_CLIPBOARD
        '
        Me.btCOPY_TO_CLIPBOARD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btCOPY_TO_CLIPBOARD.FlatAppearance.BorderSize = 0
        Me.btCOPY_TO_CLIPBOARD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btCOPY_TO_CLIPBOARD.Image = CType(resources.GetObject(StringTable.GetString188()), System.Drawing.Image)
        Me.btCOPY_TO_CLIPBOARD.Location = New System.Drawing.Point(999, 16)
        Me.btCOPY_TO_CLIPBOARD.Name = StringTable.GetString189()
        Me.btCOPY_TO_CLIPBOARD.Size = New System.Drawing.Size(34, 34)
        Me.btCOPY_TO_CLIPBOARD.TabIndex = 99
        Me.btCOPY_TO_CLIPBOARD.UseVisualStyleBackColor = True
        '
        'btLEFT
        '
        Me.btLEFT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btLEFT.FlatAppearance.BorderSize = 0
        Me.btLEFT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btLEFT.Image = CType(resources.GetObject(StringTable.GetString190()), System.Drawing.Image)
        Me.btLEFT.Location = New System.Drawing.Point(674, 16)
        Me.btLEFT.Name = StringTable.GetString191()
        Me.btLEFT.Size = New System.Drawing.Size(34, 34)
        Me.btLEFT.TabIndex = 101
        Me.btLEFT.UseVisualStyleBackColor = True
        '
        'btRIGHT
        '
        Me.btRIGHT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btRIGHT.FlatAppearance.BorderSize = 0
        Me.btRIGHT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btRIGHT.Image = CType(resources.GetObject(StringTable.GetString192()), System.Drawing.Image)
        Me.btRIGHT.Location = New System.Drawing.Point(714, 16)
        Me.btRIGHT.Name = StringTable.GetString193()
        Me.btRIGHT.Size = New System.Drawing.Size(34, 34)
        Me.btRIGHT.TabIndex = 100
        Me.btRIGHT.UseVisualStyleBackColor = True
        '
        'btSIZE_INC
        '
        Me.btSIZE_INC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btSIZE_INC.FlatAppearance.BorderSize = 0
        Me.btSIZE_INC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btSIZE_INC.Image = CType(resources.GetObject(StringTable.GetString194()), System.Drawing.Image)
        Me.btSIZE_INC.Location = New System.Drawing.Point(549, 16)
        Me.btSIZE_INC.Name = StringTable.GetString195()
        Me.btSIZE_INC.Size = New System.Drawing.Size(34, 34)
        Me.btSIZE_INC.TabIndex = 103
        Me.btSIZE_INC.UseVisualStyleBackColor = True
        '
        'btSIZE_DEC
        '
        Me.btSIZE_DEC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btSIZE_DEC.FlatAppearance.BorderSize = 0
        Me.btSIZE_DEC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btSIZE_DEC.Image = CType(resources.GetObject(StringTable.GetString196()), System.Drawing.Image)
        Me.btSIZE_DEC.Location = New System.Drawing.Point(589, 16)
        Me.btSIZE_DEC.Name = StringTable.GetString197()
        Me.btSIZE_DEC.Size = New System.Drawing.Size(34, 34)
        Me.btSIZE_DEC.TabIndex = 102
        Me.btSIZE_DEC.UseVisualStyleBackColor = True
        '
        'PrnDiag
        '
        Me.PrnDiag.AllowCurrentPage = True
        Me.PrnDiag.AllowSelection = True
        Me.PrnDiag.AllowSomePages = True
        Me.PrnDiag.Document = Me.PrnDoc
        Me.PrnDiag.UseEXDialog = True
        '
        'PrnPrevDiag
        '
        Me.PrnPrevDiag.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrnPrevDiag.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrnPrevDiag.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrnPrevDiag.Document = Me.PrnDoc
        Me.PrnPrevDiag.Enabled = True
        Me.PrnPrevDiag.Icon = CType(resources.GetObject(StringTable.GetString198()), System.Drawing.Icon)
        Me.PrnPrevDiag.Name = StringTable.GetString199()
        Me.PrnPrevDiag.UseAntiAlias = True
        Me.PrnPrevDiag.Visible = False
        '
        'PgSetupDiag
        '
        Me.PgSetupDiag.Document = Me.PrnDoc
        '
        'GanttChartForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1126, 607)
        Me.Controls.Add(Me.btSIZE_INC)
        Me.Controls.Add(Me.btSIZE_DEC)
        Me.Controls.Add(Me.btLEFT)
        Me.Controls.Add(Me.btRIGHT)
        Me.Controls.Add(Me.btCOPY_TO_CLIPBOARD)
        Me.Controls.Add(Me.btSAVE_IMAGE)
        Me.Controls.Add(Me.btDOWN)
        Me.Controls.Add(Me.btUP)
        Me.Controls.Add(Me.btERASE)
        Me.Controls.Add(Me.btDRAW)
        Me.Controls.Add(Me.btPRINT)
        Me.Controls.Add(Me.btCLOSE)
        Me.Controls.Add(Me.lbTITLE)
        Me.Controls.Add(Me.chGANTT)
        Me.Font = New System.Drawing.Font(StringTable.GetString164(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = StringTable.GetString57()
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = StringTable.GetString57()
        CType(Me.chGANTT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#Region "Variables"
    Friend WithEvents chGANTT As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents btCLOSE As System.Windows.Forms.Button
    Friend WithEvents lbTITLE As System.Windows.Forms.Label
    Friend WithEvents btDOWN As System.Windows.Forms.Button
    Friend WithEvents btUP As System.Windows.Forms.Button
    Friend WithEvents btERASE As System.Windows.Forms.Button
    Friend WithEvents btDRAW As System.Windows.Forms.Button
    Friend WithEvents btPRINT As System.Windows.Forms.Button
    Friend WithEvents btSAVE_IMAGE As System.Windows.Forms.Button
    Friend WithEvents btCOPY_TO_CLIPBOARD As System.Windows.Forms.Button
    Friend WithEvents btLEFT As System.Windows.Forms.Button
    Friend WithEvents btRIGHT As System.Windows.Forms.Button
    Friend WithEvents btSIZE_INC As System.Windows.Forms.Button
    Friend WithEvents btSIZE_DEC As System.Windows.Forms.Button
    Friend WithEvents PrnDiag As System.Windows.Forms.PrintDialog
    Friend WithEvents PrnDoc As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrnPrevDiag As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PgSetupDiag As System.Windows.Forms.PageSetupDialog
#End Region

End Class
