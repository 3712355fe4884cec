<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ResourceEditForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ResourceEditForm))
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.UnitLabel = New System.Windows.Forms.Label()
        Me.CaptionLabel = New System.Windows.Forms.Label()
        Me.ColorLabel = New System.Windows.Forms.Label()
        Me.ColorPanel = New System.Windows.Forms.Panel()
        Me.ResourceNameBox = New System.Windows.Forms.TextBox()
        Me.ResourceNameLabel = New System.Windows.Forms.Label()
        Me.ColorChooser = New System.Windows.Forms.ColorDialog()
        Me.CostBox = New NumericTextBox()
        Me.NoteBox = New System.Windows.Forms.TextBox()
        Me.NoteLabel = New System.Windows.Forms.Label()
        Me.DeleteButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'CloseButton
        '
        Me.CloseButton.FlatAppearance.BorderSize = 0
        Me.CloseButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CloseButton.Image = CType(resources.GetObject(StringTable.GetString172()), System.Drawing.Image)
        Me.CloseButton.Location = New System.Drawing.Point(12, 12)
        Me.CloseButton.Name = StringTable.GetString173()
        Me.CloseButton.Size = New System.Drawing.Size(34, 34)
        Me.CloseButton.TabIndex = 5
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New System.Drawing.Font(StringTable.GetString152(), 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.DodgerBlue
        Me.TitleLabel.Location = New System.Drawing.Point(52, -4)
        Me.TitleLabel.Name = StringTable.GetString174()
        Me.TitleLabel.Size = New System.Drawing.Size(163, 50)
        Me.TitleLabel.TabIndex = 97
        Me.TitleLabel.Text = StringTable.GetString306()
        '
        'OkButton
        '
        Me.OkButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OkButton.FlatAppearance.BorderSize = 0
        Me.OkButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OkButton.Image = CType(resources.GetObject(StringTable.GetString419()), System.Drawing.Image)
        Me.OkButton.Location = New System.Drawing.Point(517, 12)
        Me.OkButton.Name = StringTable.GetString420()
        Me.OkButton.Size = New System.Drawing.Size(34, 34)
        Me.OkButton.TabIndex = 4
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'UnitLabel
        '
        Me.UnitLabel.AutoSize = True
        Me.UnitLabel.Font = New System.Drawing.Font(StringTable.GetString152(), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitLabel.Location = New System.Drawing.Point(151, 125)
        Me.UnitLabel.Name = StringTable.GetString421()
        Me.UnitLabel.Size = New System.Drawing.Size(46, 21)
        Me.UnitLabel.TabIndex = 113
        Me.UnitLabel.Text = StringTable.GetString422()
        '
        'CaptionLabel
        '
        Me.CaptionLabel.AutoSize = True
        Me.CaptionLabel.Font = New System.Drawing.Font(StringTable.GetString152(), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel.Location = New System.Drawing.Point(37, 124)
        Me.CaptionLabel.Name = StringTable.GetString423()
        Me.CaptionLabel.Size = New System.Drawing.Size(40, 21)
        Me.CaptionLabel.TabIndex = 112
        Me.CaptionLabel.Text = StringTable.GetString424()
        '
        'ColorLabel
        '
        Me.ColorLabel.AutoSize = True
        Me.ColorLabel.Font = New System.Drawing.Font(StringTable.GetString152(), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColorLabel.Location = New System.Drawing.Point(31, 95)
        Me.ColorLabel.Name = StringTable.GetString416()
        Me.ColorLabel.Size = New System.Drawing.Size(46, 21)
        Me.ColorLabel.TabIndex = 111
        Me.ColorLabel.Text = StringTable.GetString356()
        '
        'ColorPanel
        '
        Me.ColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ColorPanel.Font = New System.Drawing.Font(StringTable.GetString164(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColorPanel.ForeColor = System.Drawing.Color.Black
        Me.ColorPanel.Location = New System.Drawing.Point(83, 95)
        Me.ColorPanel.Name = StringTable.GetString425()
        Me.ColorPanel.Size = New System.Drawing.Size(46, 23)
        Me.ColorPanel.TabIndex = 1
        '
        'ResourceNameBox
        '
        Me.ResourceNameBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ResourceNameBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ResourceNameBox.Font = New System.Drawing.Font(StringTable.GetString152(), 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResourceNameBox.Location = New System.Drawing.Point(83, 62)
        Me.ResourceNameBox.Name = StringTable.GetString426()
        Me.ResourceNameBox.Size = New System.Drawing.Size(468, 28)
        Me.ResourceNameBox.TabIndex = 0
        '
        'ResourceNameLabel
        '
        Me.ResourceNameLabel.AutoSize = True
        Me.ResourceNameLabel.Font = New System.Drawing.Font(StringTable.GetString152(), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResourceNameLabel.Location = New System.Drawing.Point(6, 62)
        Me.ResourceNameLabel.Name = StringTable.GetString256()
        Me.ResourceNameLabel.Size = New System.Drawing.Size(71, 21)
        Me.ResourceNameLabel.TabIndex = 110
        Me.ResourceNameLabel.Text = StringTable.GetString306()
        '
        'CostBox
        '
        Me.CostBox.AllowSpace = False
        Me.CostBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CostBox.Font = New System.Drawing.Font(StringTable.GetString152(), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CostBox.Location = New System.Drawing.Point(83, 124)
        Me.CostBox.Name = StringTable.GetString427()
        Me.CostBox.Size = New System.Drawing.Size(62, 22)
        Me.CostBox.TabIndex = 2
        '
        'NoteBox
        '
        Me.NoteBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NoteBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NoteBox.Font = New System.Drawing.Font(StringTable.GetString152(), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoteBox.Location = New System.Drawing.Point(83, 153)
        Me.NoteBox.Multiline = True
        Me.NoteBox.Name = StringTable.GetString428()
        Me.NoteBox.Size = New System.Drawing.Size(468, 204)
        Me.NoteBox.TabIndex = 3
        '
        'NoteLabel
        '
        Me.NoteLabel.AutoSize = True
        Me.NoteLabel.Font = New System.Drawing.Font(StringTable.GetString152(), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoteLabel.Location = New System.Drawing.Point(34, 153)
        Me.NoteLabel.Name = StringTable.GetString429()
        Me.NoteLabel.Size = New System.Drawing.Size(43, 21)
        Me.NoteLabel.TabIndex = 131
        Me.NoteLabel.Text = StringTable.GetString314()
        '
        'DeleteButton
        '
        Me.DeleteButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DeleteButton.FlatAppearance.BorderSize = 0
        Me.DeleteButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DeleteButton.Image = CType(resources.GetObject(StringTable.GetString430()), System.Drawing.Image)
        Me.DeleteButton.Location = New System.Drawing.Point(477, 12)
        Me.DeleteButton.Name = StringTable.GetString431()
        Me.DeleteButton.Size = New System.Drawing.Size(34, 34)
        Me.DeleteButton.TabIndex = 132
        Me.DeleteButton.UseVisualStyleBackColor = True
        '
        'ResourceEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(563, 369)
        Me.Controls.Add(Me.DeleteButton)
        Me.Controls.Add(Me.NoteBox)
        Me.Controls.Add(Me.NoteLabel)
        Me.Controls.Add(Me.CostBox)
        Me.Controls.Add(Me.UnitLabel)
        Me.Controls.Add(Me.CaptionLabel)
        Me.Controls.Add(Me.ColorLabel)
        Me.Controls.Add(Me.ColorPanel)
        Me.Controls.Add(Me.ResourceNameBox)
        Me.Controls.Add(Me.ResourceNameLabel)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.Font = New System.Drawing.Font(StringTable.GetString164(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = StringTable.GetString60()
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.[Show]
        Me.Text = StringTable.GetString60()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents UnitLabel As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel As System.Windows.Forms.Label
    Friend WithEvents ColorLabel As System.Windows.Forms.Label
    Friend WithEvents ColorPanel As System.Windows.Forms.Panel
    Friend WithEvents ResourceNameBox As System.Windows.Forms.TextBox
    Friend WithEvents ResourceNameLabel As System.Windows.Forms.Label
    Friend WithEvents ColorChooser As System.Windows.Forms.ColorDialog
    Friend WithEvents CostBox As NumericTextBox
    Friend WithEvents NoteBox As System.Windows.Forms.TextBox
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents DeleteButton As System.Windows.Forms.Button
End Class
