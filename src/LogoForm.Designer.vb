<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LogoForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LogoForm))
        Me.btOK = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.pbLOGO = New System.Windows.Forms.PictureBox()
        Me.lbTITLE = New System.Windows.Forms.Label()
        Me.btCLOSE = New System.Windows.Forms.Button()
        CType(Me.pbLOGO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btOK
        '
        Me.btOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btOK.FlatAppearance.BorderSize = 0
        Me.btOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btOK.Image = CType(resources.GetObject("btOK.Image"), System.Drawing.Image)
        Me.btOK.Location = New System.Drawing.Point(318, 12)
        Me.btOK.Name = "btOK"
        Me.btOK.Size = New System.Drawing.Size(34, 34)
        Me.btOK.TabIndex = 0
        Me.btOK.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font(StringTable.GetString152(), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(49, 89)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 21)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "COMP"
        '
        'pbLOGO
        '
        Me.pbLOGO.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbLOGO.BackColor = System.Drawing.Color.White
        Me.pbLOGO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbLOGO.Location = New System.Drawing.Point(99, 89)
        Me.pbLOGO.Name = "pbLOGO"
        Me.pbLOGO.Size = New System.Drawing.Size(150, 150)
        Me.pbLOGO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbLOGO.TabIndex = 20
        Me.pbLOGO.TabStop = False
        '
        'lbTITLE
        '
        Me.lbTITLE.AutoSize = True
        Me.lbTITLE.Font = New System.Drawing.Font(StringTable.GetString152(), 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTITLE.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lbTITLE.Location = New System.Drawing.Point(52, 9)
        Me.lbTITLE.Name = "lbTITLE"
        Me.lbTITLE.Size = New System.Drawing.Size(235, 50)
        Me.lbTITLE.TabIndex = 74
        Me.lbTITLE.Text = "ENVIRONMENT"
        '
        'btCLOSE
        '
        Me.btCLOSE.FlatAppearance.BorderSize = 0
        Me.btCLOSE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btCLOSE.Image = CType(resources.GetObject("btCLOSE.Image"), System.Drawing.Image)
        Me.btCLOSE.Location = New System.Drawing.Point(12, 12)
        Me.btCLOSE.Name = "btCLOSE"
        Me.btCLOSE.Size = New System.Drawing.Size(34, 34)
        Me.btCLOSE.TabIndex = 103
        Me.btCLOSE.UseVisualStyleBackColor = True
        '
        'frmLOGO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(370, 285)
        Me.Controls.Add(Me.btCLOSE)
        Me.Controls.Add(Me.lbTITLE)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.pbLOGO)
        Me.Controls.Add(Me.btOK)
        Me.Font = New System.Drawing.Font(StringTable.GetString164(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmLOGO"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmLOGO"
        CType(Me.pbLOGO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btOK As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents pbLOGO As System.Windows.Forms.PictureBox
    Friend WithEvents lbTITLE As System.Windows.Forms.Label
    Friend WithEvents btCLOSE As System.Windows.Forms.Button
End Class
