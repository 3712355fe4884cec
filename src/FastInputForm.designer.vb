<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FastInputForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FastInputForm))
        Me.btCLOSE = New System.Windows.Forms.Button()
        Me.btPROCESS = New System.Windows.Forms.Button()
        Me.lbTITLE = New System.Windows.Forms.Label()
        Me.tbITEMS = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'btCLOSE
        '
        Me.btCLOSE.FlatAppearance.BorderSize = 0
        Me.btCLOSE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btCLOSE.Image = CType(resources.GetObject("btCLOSE.Image"), System.Drawing.Image)
        Me.btCLOSE.Location = New System.Drawing.Point(13, 9)
        Me.btCLOSE.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btCLOSE.Name = "btCLOSE"
        Me.btCLOSE.Size = New System.Drawing.Size(45, 55)
        Me.btCLOSE.TabIndex = 105
        Me.btCLOSE.UseVisualStyleBackColor = True
        '
        'btPROCESS
        '
        Me.btPROCESS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btPROCESS.FlatAppearance.BorderSize = 0
        Me.btPROCESS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btPROCESS.Image = CType(resources.GetObject("btPROCESS.Image"), System.Drawing.Image)
        Me.btPROCESS.Location = New System.Drawing.Point(928, 14)
        Me.btPROCESS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btPROCESS.Name = "btPROCESS"
        Me.btPROCESS.Size = New System.Drawing.Size(55, 55)
        Me.btPROCESS.TabIndex = 104
        Me.btPROCESS.UseVisualStyleBackColor = True
        '
        'lbTITLE
        '
        Me.lbTITLE.AutoSize = True
        Me.lbTITLE.Font = New System.Drawing.Font("Corbel", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTITLE.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lbTITLE.Location = New System.Drawing.Point(62, 9)
        Me.lbTITLE.Margin = New System.Windows.Forms.Padding(0)
        Me.lbTITLE.Name = "lbTITLE"
        Me.lbTITLE.Size = New System.Drawing.Size(170, 50)
        Me.lbTITLE.TabIndex = 103
        Me.lbTITLE.Text = "FAST INPUT"
        '
        'tbITEMS
        '
        Me.tbITEMS.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbITEMS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbITEMS.Font = New System.Drawing.Font("Corbel", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbITEMS.Location = New System.Drawing.Point(0, 79)
        Me.tbITEMS.Margin = New System.Windows.Forms.Padding(10)
        Me.tbITEMS.Multiline = True
        Me.tbITEMS.Name = "tbITEMS"
        Me.tbITEMS.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tbITEMS.Size = New System.Drawing.Size(993, 359)
        Me.tbITEMS.TabIndex = 106
        '
        'frmFASTINPUT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 21.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(996, 441)
        Me.Controls.Add(Me.tbITEMS)
        Me.Controls.Add(Me.btCLOSE)
        Me.Controls.Add(Me.btPROCESS)
        Me.Controls.Add(Me.lbTITLE)
        Me.Font = New System.Drawing.Font("Corbel", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmFASTINPUT"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "frmFASTINPUT"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btCLOSE As System.Windows.Forms.Button
    Friend WithEvents btPROCESS As System.Windows.Forms.Button
    Friend WithEvents lbTITLE As System.Windows.Forms.Label
    Friend WithEvents tbITEMS As System.Windows.Forms.TextBox

End Class
