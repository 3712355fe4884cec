<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BoardForm
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BoardForm))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btCLOSE = New System.Windows.Forms.Button()
        Me.lbTITLE = New System.Windows.Forms.Label()
        Me.btPRINT = New System.Windows.Forms.Button()
        Me.btZOOM_OUT = New System.Windows.Forms.Button()
        Me.btZOOM_IN = New System.Windows.Forms.Button()
        Me.btFULL = New System.Windows.Forms.Button()
        Me.PrnDoc = New System.Drawing.Printing.PrintDocument()
        Me.PrnPrevDiag = New System.Windows.Forms.PrintPreviewDialog()
        Me.dgvBOARD = New System.Windows.Forms.DataGridView()
        CType(Me.dgvBOARD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btCLOSE
        '
        Me.btCLOSE.FlatAppearance.BorderSize = 0
        Me.btCLOSE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btCLOSE.Image = CType(resources.GetObject("btCLOSE.Image"), System.Drawing.Image)
        Me.btCLOSE.Location = New System.Drawing.Point(12, 12)
        Me.btCLOSE.Name = "btCLOSE"
        Me.btCLOSE.Size = New System.Drawing.Size(35, 35)
        Me.btCLOSE.TabIndex = 103
        Me.btCLOSE.UseVisualStyleBackColor = True
        '
        'lbTITLE
        '
        Me.lbTITLE.AutoSize = True
        Me.lbTITLE.Font = New System.Drawing.Font("Segoe UI", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTITLE.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lbTITLE.Location = New System.Drawing.Point(53, -3)
        Me.lbTITLE.Name = "lbTITLE"
        Me.lbTITLE.Size = New System.Drawing.Size(239, 50)
        Me.lbTITLE.TabIndex = 102
        Me.lbTITLE.Text = "Titolo maschera"
        '
        'btPRINT
        '
        Me.btPRINT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btPRINT.FlatAppearance.BorderSize = 0
        Me.btPRINT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btPRINT.Image = CType(resources.GetObject("btPRINT.Image"), System.Drawing.Image)
        Me.btPRINT.Location = New System.Drawing.Point(912, 12)
        Me.btPRINT.Name = "btPRINT"
        Me.btPRINT.Size = New System.Drawing.Size(35, 35)
        Me.btPRINT.TabIndex = 105
        Me.btPRINT.UseVisualStyleBackColor = True
        '
        'btZOOM_OUT
        '
        Me.btZOOM_OUT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btZOOM_OUT.FlatAppearance.BorderSize = 0
        Me.btZOOM_OUT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btZOOM_OUT.Image = CType(resources.GetObject("btZOOM_OUT.Image"), System.Drawing.Image)
        Me.btZOOM_OUT.Location = New System.Drawing.Point(826, 12)
        Me.btZOOM_OUT.Name = "btZOOM_OUT"
        Me.btZOOM_OUT.Size = New System.Drawing.Size(35, 35)
        Me.btZOOM_OUT.TabIndex = 106
        Me.btZOOM_OUT.UseVisualStyleBackColor = True
        '
        'btZOOM_IN
        '
        Me.btZOOM_IN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btZOOM_IN.FlatAppearance.BorderSize = 0
        Me.btZOOM_IN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btZOOM_IN.Image = CType(resources.GetObject("btZOOM_IN.Image"), System.Drawing.Image)
        Me.btZOOM_IN.Location = New System.Drawing.Point(785, 12)
        Me.btZOOM_IN.Name = "btZOOM_IN"
        Me.btZOOM_IN.Size = New System.Drawing.Size(35, 35)
        Me.btZOOM_IN.TabIndex = 107
        Me.btZOOM_IN.UseVisualStyleBackColor = True
        '
        'btFULL
        '
        Me.btFULL.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btFULL.FlatAppearance.BorderSize = 0
        Me.btFULL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btFULL.Image = CType(resources.GetObject("btFULL.Image"), System.Drawing.Image)
        Me.btFULL.Location = New System.Drawing.Point(707, 12)
        Me.btFULL.Name = "btFULL"
        Me.btFULL.Size = New System.Drawing.Size(35, 35)
        Me.btFULL.TabIndex = 108
        Me.btFULL.UseVisualStyleBackColor = True
        '
        'PrnDoc
        '
        '
        'PrnPrevDiag
        '
        Me.PrnPrevDiag.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrnPrevDiag.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrnPrevDiag.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrnPrevDiag.Enabled = True
        Me.PrnPrevDiag.Icon = CType(resources.GetObject("PrnPrevDiag.Icon"), System.Drawing.Icon)
        Me.PrnPrevDiag.Name = "PrnPrevDiag"
        Me.PrnPrevDiag.UseAntiAlias = True
        Me.PrnPrevDiag.Visible = False
        '
        'dgvBOARD
        '
        Me.dgvBOARD.AllowUserToAddRows = False
        Me.dgvBOARD.AllowUserToDeleteRows = False
        Me.dgvBOARD.AllowUserToOrderColumns = True
        Me.dgvBOARD.AllowUserToResizeRows = False
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.dgvBOARD.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvBOARD.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvBOARD.BackgroundColor = System.Drawing.Color.White
        Me.dgvBOARD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvBOARD.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvBOARD.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvBOARD.ColumnHeadersHeight = 50
        Me.dgvBOARD.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvBOARD.EnableHeadersVisualStyles = False
        Me.dgvBOARD.GridColor = System.Drawing.Color.Silver
        Me.dgvBOARD.Location = New System.Drawing.Point(1, 61)
        Me.dgvBOARD.Margin = New System.Windows.Forms.Padding(0)
        Me.dgvBOARD.MultiSelect = False
        Me.dgvBOARD.Name = "dgvBOARD"
        Me.dgvBOARD.ReadOnly = True
        Me.dgvBOARD.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(203, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvBOARD.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvBOARD.RowHeadersVisible = False
        Me.dgvBOARD.RowHeadersWidth = 15
        Me.dgvBOARD.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvBOARD.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvBOARD.RowTemplate.Height = 50
        Me.dgvBOARD.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvBOARD.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvBOARD.Size = New System.Drawing.Size(958, 433)
        Me.dgvBOARD.TabIndex = 109
        '
        'MaterialGrid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(959, 495)
        Me.Controls.Add(Me.dgvBOARD)
        Me.Controls.Add(Me.btFULL)
        Me.Controls.Add(Me.btZOOM_IN)
        Me.Controls.Add(Me.btZOOM_OUT)
        Me.Controls.Add(Me.btPRINT)
        Me.Controls.Add(Me.btCLOSE)
        Me.Controls.Add(Me.lbTITLE)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "MaterialGrid"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "MaterialGrid"
        CType(Me.dgvBOARD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btCLOSE As System.Windows.Forms.Button
    Friend WithEvents lbTITLE As System.Windows.Forms.Label
    Friend WithEvents btPRINT As System.Windows.Forms.Button
    Friend WithEvents btZOOM_OUT As System.Windows.Forms.Button
    Friend WithEvents btZOOM_IN As System.Windows.Forms.Button
    Friend WithEvents btFULL As System.Windows.Forms.Button
    Friend WithEvents PrnDoc As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrnPrevDiag As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents dgvBOARD As System.Windows.Forms.DataGridView
End Class
