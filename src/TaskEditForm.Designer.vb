<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TaskEditForm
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TaskEditForm))
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.ResourceCaptionLabel = New System.Windows.Forms.Label()
        Me.ResourceComboBox = New System.Windows.Forms.ComboBox()
        Me.EndDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.MilestoneLabel = New System.Windows.Forms.Label()
        Me.StartDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.EndDateLabel = New System.Windows.Forms.Label()
        Me.ProgressLabel = New System.Windows.Forms.Label()
        Me.ToLabel = New System.Windows.Forms.Label()
        Me.DaysLabel = New System.Windows.Forms.Label()
        Me.StartDateLabel = New System.Windows.Forms.Label()
        Me.SubjectTextBox = New System.Windows.Forms.TextBox()
        Me.SubjectLabel = New System.Windows.Forms.Label()
        Me.ColorLabel = New System.Windows.Forms.Label()
        Me.ColorPanel = New System.Windows.Forms.Panel()
        Me.ColorDialog = New System.Windows.Forms.ColorDialog()
        Me.NoteTextBox = New System.Windows.Forms.TextBox()
        Me.NoteLabel = New System.Windows.Forms.Label()
        Me.DeleteButton = New System.Windows.Forms.Button()
        Me.AddResourceButton = New System.Windows.Forms.Button()
        Me.PriorityLabel = New System.Windows.Forms.Label()
        Me.MilestoneToggle = New ToggleButtonPanel()
        Me.PriorityInput = New TrafficLightPanel()
        Me.ProgressInput = New PercentSelector()
        Me.DurationBox = New NumericTextBox()
        Me.HintToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'CloseButton
        '
        Me.CloseButton.FlatAppearance.BorderSize = 0
        Me.CloseButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CloseButton.Image = CType(resources.GetObject("btCLOSE.Image"), System.Drawing.Image)
        Me.CloseButton.Location = New System.Drawing.Point(14, 17)
        Me.CloseButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CloseButton.Name = "btCLOSE"
        Me.CloseButton.Size = New System.Drawing.Size(39, 48)
        Me.CloseButton.TabIndex = 12
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New System.Drawing.Font("Segoe UI", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.DodgerBlue
        Me.TitleLabel.Location = New System.Drawing.Point(64, 15)
        Me.TitleLabel.Name = "lbTITLE"
        Me.TitleLabel.Size = New System.Drawing.Size(83, 50)
        Me.TitleLabel.TabIndex = 103
        Me.TitleLabel.Text = "TASK"
        '
        'OkButton
        '
        Me.OkButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OkButton.FlatAppearance.BorderSize = 0
        Me.OkButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OkButton.Image = CType(resources.GetObject("btOK.Image"), System.Drawing.Image)
        Me.OkButton.Location = New System.Drawing.Point(761, 17)
        Me.OkButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OkButton.Name = "btOK"
        Me.OkButton.Size = New System.Drawing.Size(39, 48)
        Me.OkButton.TabIndex = 11
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'ResourceCaptionLabel
        '
        Me.ResourceCaptionLabel.AutoSize = True
        Me.ResourceCaptionLabel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResourceCaptionLabel.Location = New System.Drawing.Point(35, 124)
        Me.ResourceCaptionLabel.Name = "Label5"
        Me.ResourceCaptionLabel.Size = New System.Drawing.Size(71, 21)
        Me.ResourceCaptionLabel.TabIndex = 123
        Me.ResourceCaptionLabel.Text = "Resource"
        '
        'ResourceComboBox
        '
        Me.ResourceComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ResourceComboBox.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResourceComboBox.FormattingEnabled = True
        Me.ResourceComboBox.Location = New System.Drawing.Point(111, 121)
        Me.ResourceComboBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ResourceComboBox.Name = "cbPERSON"
        Me.ResourceComboBox.Size = New System.Drawing.Size(212, 29)
        Me.ResourceComboBox.TabIndex = 1
        '
        'EndDatePicker
        '
        Me.EndDatePicker.Enabled = False
        Me.EndDatePicker.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EndDatePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.EndDatePicker.Location = New System.Drawing.Point(515, 158)
        Me.EndDatePicker.Margin = New System.Windows.Forms.Padding(5)
        Me.EndDatePicker.MinimumSize = New System.Drawing.Size(100, 4)
        Me.EndDatePicker.Name = "dtpENDDATE"
        Me.EndDatePicker.Size = New System.Drawing.Size(129, 29)
        Me.EndDatePicker.TabIndex = 5
        '
        'MilestoneLabel
        '
        Me.MilestoneLabel.AutoSize = True
        Me.MilestoneLabel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MilestoneLabel.Location = New System.Drawing.Point(29, 239)
        Me.MilestoneLabel.Name = "Label4"
        Me.MilestoneLabel.Size = New System.Drawing.Size(74, 21)
        Me.MilestoneLabel.TabIndex = 122
        Me.MilestoneLabel.Text = "Progress"
        '
        'StartDatePicker
        '
        Me.StartDatePicker.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.StartDatePicker.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartDatePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.StartDatePicker.Location = New System.Drawing.Point(112, 158)
        Me.StartDatePicker.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.StartDatePicker.Name = "dtpSTARTDATE"
        Me.StartDatePicker.Size = New System.Drawing.Size(136, 29)
        Me.StartDatePicker.TabIndex = 3
        '
        'EndDateLabel
        '
        Me.EndDateLabel.AutoSize = True
        Me.EndDateLabel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EndDateLabel.Location = New System.Drawing.Point(437, 162)
        Me.EndDateLabel.Name = "Label3"
        Me.EndDateLabel.Size = New System.Drawing.Size(72, 21)
        Me.EndDateLabel.TabIndex = 121
        Me.EndDateLabel.Text = "End date"
        '
        'ProgressLabel
        '
        Me.ProgressLabel.AutoSize = True
        Me.ProgressLabel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgressLabel.Location = New System.Drawing.Point(21, 199)
        Me.ProgressLabel.Name = "Label2"
        Me.ProgressLabel.Size = New System.Drawing.Size(85, 21)
        Me.ProgressLabel.TabIndex = 119
        Me.ProgressLabel.Text = "% of work"
        '
        'ToLabel
        '
        Me.ToLabel.AutoSize = True
        Me.ToLabel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToLabel.Location = New System.Drawing.Point(377, 162)
        Me.ToLabel.Name = "Label12"
        Me.ToLabel.Size = New System.Drawing.Size(42, 21)
        Me.ToLabel.TabIndex = 118
        Me.ToLabel.Text = "days"
        '
        'DaysLabel
        '
        Me.DaysLabel.AutoSize = True
        Me.DaysLabel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DaysLabel.Location = New System.Drawing.Point(254, 163)
        Me.DaysLabel.Name = "Label11"
        Me.DaysLabel.Size = New System.Drawing.Size(69, 21)
        Me.DaysLabel.TabIndex = 117
        Me.DaysLabel.Text = "duration"
        '
        'StartDateLabel
        '
        Me.StartDateLabel.AutoSize = True
        Me.StartDateLabel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartDateLabel.Location = New System.Drawing.Point(28, 162)
        Me.StartDateLabel.Name = "Label10"
        Me.StartDateLabel.Size = New System.Drawing.Size(78, 21)
        Me.StartDateLabel.TabIndex = 116
        Me.StartDateLabel.Text = "Start date"
        '
        'SubjectTextBox
        '
        Me.SubjectTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SubjectTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SubjectTextBox.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubjectTextBox.Location = New System.Drawing.Point(112, 81)
        Me.SubjectTextBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SubjectTextBox.Name = "tbSUBJECT"
        Me.SubjectTextBox.Size = New System.Drawing.Size(688, 32)
        Me.SubjectTextBox.TabIndex = 0
        '
        'SubjectLabel
        '
        Me.SubjectLabel.AutoSize = True
        Me.SubjectLabel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubjectLabel.Location = New System.Drawing.Point(44, 90)
        Me.SubjectLabel.Name = "Label9"
        Me.SubjectLabel.Size = New System.Drawing.Size(59, 21)
        Me.SubjectLabel.TabIndex = 115
        Me.SubjectLabel.Text = "Subject"
        '
        'ColorLabel
        '
        Me.ColorLabel.AutoSize = True
        Me.ColorLabel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColorLabel.Location = New System.Drawing.Point(57, 278)
        Me.ColorLabel.Name = "Label1"
        Me.ColorLabel.Size = New System.Drawing.Size(46, 21)
        Me.ColorLabel.TabIndex = 127
        Me.ColorLabel.Text = "Color"
        '
        'ColorPanel
        '
        Me.ColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ColorPanel.Location = New System.Drawing.Point(112, 274)
        Me.ColorPanel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ColorPanel.Name = "pnlCOLOR"
        Me.ColorPanel.Size = New System.Drawing.Size(52, 31)
        Me.ColorPanel.TabIndex = 8
        '
        'ColorDialog
        '
        Me.ColorDialog.AllowFullOpen = False
        Me.ColorDialog.FullOpen = True
        Me.ColorDialog.SolidColorOnly = True
        '
        'NoteTextBox
        '
        Me.NoteTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NoteTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NoteTextBox.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoteTextBox.Location = New System.Drawing.Point(112, 350)
        Me.NoteTextBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NoteTextBox.Multiline = True
        Me.NoteTextBox.Name = "tbNOTE"
        Me.NoteTextBox.Size = New System.Drawing.Size(685, 222)
        Me.NoteTextBox.TabIndex = 10
        '
        'NoteLabel
        '
        Me.NoteLabel.AutoSize = True
        Me.NoteLabel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoteLabel.Location = New System.Drawing.Point(60, 363)
        Me.NoteLabel.Name = "Label6"
        Me.NoteLabel.Size = New System.Drawing.Size(43, 21)
        Me.NoteLabel.TabIndex = 129
        Me.NoteLabel.Text = "Note"
        '
        'DeleteButton
        '
        Me.DeleteButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DeleteButton.FlatAppearance.BorderSize = 0
        Me.DeleteButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DeleteButton.Image = CType(resources.GetObject("btDEL.Image"), System.Drawing.Image)
        Me.DeleteButton.Location = New System.Drawing.Point(715, 17)
        Me.DeleteButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DeleteButton.Name = "btDEL"
        Me.DeleteButton.Size = New System.Drawing.Size(39, 48)
        Me.DeleteButton.TabIndex = 130
        Me.DeleteButton.UseVisualStyleBackColor = True
        '
        'AddResourceButton
        '
        Me.AddResourceButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AddResourceButton.FlatAppearance.BorderSize = 0
        Me.AddResourceButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AddResourceButton.Image = CType(resources.GetObject("btADD_RESOURCE.Image"), System.Drawing.Image)
        Me.AddResourceButton.Location = New System.Drawing.Point(325, 119)
        Me.AddResourceButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.AddResourceButton.Name = "btADD_RESOURCE"
        Me.AddResourceButton.Size = New System.Drawing.Size(32, 32)
        Me.AddResourceButton.TabIndex = 2
        Me.AddResourceButton.UseVisualStyleBackColor = True
        '
        'PriorityLabel
        '
        Me.PriorityLabel.AutoSize = True
        Me.PriorityLabel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PriorityLabel.Location = New System.Drawing.Point(50, 317)
        Me.PriorityLabel.Name = "Label7"
        Me.PriorityLabel.Size = New System.Drawing.Size(56, 21)
        Me.PriorityLabel.TabIndex = 133
        Me.PriorityLabel.Text = "Priority"
        '
        'MilestoneToggle
        '
        Me.MilestoneToggle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MilestoneToggle.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.MilestoneToggle.ForeColor = System.Drawing.Color.White
        Me.MilestoneToggle.Location = New System.Drawing.Point(112, 233)
        Me.MilestoneToggle.Name = StringTable.GetString454()
        Me.MilestoneToggle.Size = New System.Drawing.Size(85, 34)
        Me.MilestoneToggle.TabIndex = 7
        '
        'PriorityInput
        '
        Me.PriorityInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PriorityInput.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.PriorityInput.ForeColor = System.Drawing.Color.White
        Me.PriorityInput.Location = New System.Drawing.Point(111, 312)
        Me.PriorityInput.Name = StringTable.GetString455()
        Me.PriorityInput.Size = New System.Drawing.Size(200, 31)
        Me.PriorityInput.TabIndex = 9
        '
        'ProgressInput
        '
        Me.ProgressInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ProgressInput.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ProgressInput.ForeColor = System.Drawing.Color.White
        Me.ProgressInput.Location = New System.Drawing.Point(112, 194)
        Me.ProgressInput.Name = StringTable.GetString456()
        Me.ProgressInput.Size = New System.Drawing.Size(280, 33)
        Me.ProgressInput.TabIndex = 6
        '
        'DurationBox
        '
        Me.DurationBox.AllowSpace = False
        Me.DurationBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DurationBox.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DurationBox.Location = New System.Drawing.Point(325, 163)
        Me.DurationBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DurationBox.Name = StringTable.GetString457()
        Me.DurationBox.Size = New System.Drawing.Size(45, 22)
        Me.DurationBox.TabIndex = 4
        '
        'TaskEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 21.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(814, 589)
        Me.Controls.Add(Me.MilestoneToggle)
        Me.Controls.Add(Me.PriorityLabel)
        Me.Controls.Add(Me.PriorityInput)
        Me.Controls.Add(Me.ProgressInput)
        Me.Controls.Add(Me.AddResourceButton)
        Me.Controls.Add(Me.DeleteButton)
        Me.Controls.Add(Me.NoteTextBox)
        Me.Controls.Add(Me.NoteLabel)
        Me.Controls.Add(Me.DurationBox)
        Me.Controls.Add(Me.ColorPanel)
        Me.Controls.Add(Me.ColorLabel)
        Me.Controls.Add(Me.ResourceCaptionLabel)
        Me.Controls.Add(Me.ResourceComboBox)
        Me.Controls.Add(Me.EndDatePicker)
        Me.Controls.Add(Me.MilestoneLabel)
        Me.Controls.Add(Me.StartDatePicker)
        Me.Controls.Add(Me.EndDateLabel)
        Me.Controls.Add(Me.ProgressLabel)
        Me.Controls.Add(Me.ToLabel)
        Me.Controls.Add(Me.DaysLabel)
        Me.Controls.Add(Me.StartDateLabel)
        Me.Controls.Add(Me.SubjectTextBox)
        Me.Controls.Add(Me.SubjectLabel)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "auxLEFT"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "auxLEFT"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents ResourceCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents ResourceComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents EndDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents MilestoneLabel As System.Windows.Forms.Label
    Friend WithEvents StartDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents EndDateLabel As System.Windows.Forms.Label
    Friend WithEvents ProgressLabel As System.Windows.Forms.Label
    Friend WithEvents ToLabel As System.Windows.Forms.Label
    Friend WithEvents DaysLabel As System.Windows.Forms.Label
    Friend WithEvents StartDateLabel As System.Windows.Forms.Label
    Friend WithEvents SubjectTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SubjectLabel As System.Windows.Forms.Label
    Friend WithEvents ColorLabel As System.Windows.Forms.Label
    Friend WithEvents ColorPanel As System.Windows.Forms.Panel
    Friend WithEvents ColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents DurationBox As NumericTextBox
    Friend WithEvents NoteTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents DeleteButton As System.Windows.Forms.Button
    Friend WithEvents AddResourceButton As System.Windows.Forms.Button
    Friend WithEvents ProgressInput As PercentSelector
    Friend WithEvents PriorityInput As TrafficLightPanel
    Friend WithEvents PriorityLabel As System.Windows.Forms.Label
    Friend WithEvents MilestoneToggle As ToggleButtonPanel
    Friend WithEvents HintToolTip As System.Windows.Forms.ToolTip
End Class
