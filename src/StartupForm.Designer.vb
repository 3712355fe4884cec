<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StartupForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StartupForm))
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel
        Me.SamplePanel = New System.Windows.Forms.Panel
        Me.SamplePicture = New System.Windows.Forms.PictureBox
        Me.SampleLabel = New System.Windows.Forms.Label
        Me.ExitPanel = New System.Windows.Forms.Panel
        Me.ExitPicture = New System.Windows.Forms.PictureBox
        Me.ExitLabel = New System.Windows.Forms.Label
        Me.LastPanel = New System.Windows.Forms.Panel
        Me.LastPicture = New System.Windows.Forms.PictureBox
        Me.LastLabel = New System.Windows.Forms.Label
        Me.LoadPanel = New System.Windows.Forms.Panel
        Me.LoadPicture = New System.Windows.Forms.PictureBox
        Me.LoadLabel = New System.Windows.Forms.Label
        Me.NewPanel = New System.Windows.Forms.Panel
        Me.NewPicture = New System.Windows.Forms.PictureBox
        Me.NewLabel = New System.Windows.Forms.Label
        Me.WwwPanel = New System.Windows.Forms.Panel
        Me.WwwLabel = New System.Windows.Forms.Label
        Me.WwwPicture = New System.Windows.Forms.PictureBox
        Me.FileDialog = New System.Windows.Forms.OpenFileDialog
        Me.TitleLabel = New System.Windows.Forms.Label
        Me.Showcase = New ToggleButtonPanel
        Me.MainLayout.SuspendLayout()
        Me.SamplePanel.SuspendLayout()
        CType(Me.SamplePicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExitPanel.SuspendLayout()
        CType(Me.ExitPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LastPanel.SuspendLayout()
        CType(Me.LastPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LoadPanel.SuspendLayout()
        CType(Me.LoadPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NewPanel.SuspendLayout()
        CType(Me.NewPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WwwPanel.SuspendLayout()
        CType(Me.WwwPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainLayout
        '
        Me.MainLayout.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainLayout.ColumnCount = 3
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33444!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33444!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33112!))
        Me.MainLayout.Controls.Add(Me.SamplePanel, 0, 1)
        Me.MainLayout.Controls.Add(Me.ExitPanel, 2, 1)
        Me.MainLayout.Controls.Add(Me.LastPanel, 1, 1)
        Me.MainLayout.Controls.Add(Me.LoadPanel, 1, 0)
        Me.MainLayout.Controls.Add(Me.NewPanel, 0, 0)
        Me.MainLayout.Controls.Add(Me.WwwPanel, 2, 0)
        Me.MainLayout.Location = New System.Drawing.Point(12, 12)
        Me.MainLayout.Margin = New System.Windows.Forms.Padding(0)
        Me.MainLayout.Name = StringTable.GetString238()
        Me.MainLayout.RowCount = 2
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainLayout.Size = New System.Drawing.Size(757, 354)
        Me.MainLayout.TabIndex = 2
        '
        'SamplePanel
        '
        Me.SamplePanel.BackColor = System.Drawing.Color.Silver
        Me.SamplePanel.Controls.Add(Me.SamplePicture)
        Me.SamplePanel.Controls.Add(Me.SampleLabel)
        Me.SamplePanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SamplePanel.Font = New System.Drawing.Font(StringTable.GetString152(), 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SamplePanel.Location = New System.Drawing.Point(5, 182)
        Me.SamplePanel.Margin = New System.Windows.Forms.Padding(5)
        Me.SamplePanel.Name = StringTable.GetString484()
        Me.SamplePanel.Size = New System.Drawing.Size(242, 167)
        Me.SamplePanel.TabIndex = 5
        '
        'SamplePicture
        '
        Me.SamplePicture.BackColor = System.Drawing.Color.Transparent
        Me.SamplePicture.Image = CType(resources.GetObject(StringTable.GetString485()), System.Drawing.Image)
        Me.SamplePicture.Location = New System.Drawing.Point(3, 3)
        Me.SamplePicture.Margin = New System.Windows.Forms.Padding(0)
        Me.SamplePicture.Name = StringTable.GetString486()
        Me.SamplePicture.Size = New System.Drawing.Size(50, 50)
        Me.SamplePicture.TabIndex = 1
        Me.SamplePicture.TabStop = False
        '
        'SampleLabel
        '
        Me.SampleLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SampleLabel.AutoSize = True
        Me.SampleLabel.Font = New System.Drawing.Font(StringTable.GetString152(), 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SampleLabel.ForeColor = System.Drawing.Color.Black
        Me.SampleLabel.Location = New System.Drawing.Point(150, 132)
        Me.SampleLabel.Name = StringTable.GetString487()
        Me.SampleLabel.Size = New System.Drawing.Size(89, 32)
        Me.SampleLabel.TabIndex = 0
        Me.SampleLabel.Text = StringTable.GetString488()
        Me.SampleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ExitPanel
        '
        Me.ExitPanel.BackColor = System.Drawing.Color.Silver
        Me.ExitPanel.Controls.Add(Me.ExitPicture)
        Me.ExitPanel.Controls.Add(Me.ExitLabel)
        Me.ExitPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExitPanel.Location = New System.Drawing.Point(509, 182)
        Me.ExitPanel.Margin = New System.Windows.Forms.Padding(5)
        Me.ExitPanel.Name = StringTable.GetString489()
        Me.ExitPanel.Size = New System.Drawing.Size(243, 167)
        Me.ExitPanel.TabIndex = 4
        '
        'ExitPicture
        '
        Me.ExitPicture.BackColor = System.Drawing.Color.Transparent
        Me.ExitPicture.Image = CType(resources.GetObject(StringTable.GetString490()), System.Drawing.Image)
        Me.ExitPicture.Location = New System.Drawing.Point(3, 3)
        Me.ExitPicture.Margin = New System.Windows.Forms.Padding(0)
        Me.ExitPicture.Name = StringTable.GetString491()
        Me.ExitPicture.Size = New System.Drawing.Size(50, 50)
        Me.ExitPicture.TabIndex = 1
        Me.ExitPicture.TabStop = False
        '
        'ExitLabel
        '
        Me.ExitLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExitLabel.AutoSize = True
        Me.ExitLabel.Font = New System.Drawing.Font(StringTable.GetString152(), 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitLabel.ForeColor = System.Drawing.Color.Black
        Me.ExitLabel.Location = New System.Drawing.Point(191, 132)
        Me.ExitLabel.Name = StringTable.GetString492()
        Me.ExitLabel.Size = New System.Drawing.Size(49, 32)
        Me.ExitLabel.TabIndex = 0
        Me.ExitLabel.Text = StringTable.GetString493()
        Me.ExitLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LastPanel
        '
        Me.LastPanel.BackColor = System.Drawing.Color.Silver
        Me.LastPanel.Controls.Add(Me.LastPicture)
        Me.LastPanel.Controls.Add(Me.LastLabel)
        Me.LastPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LastPanel.Location = New System.Drawing.Point(257, 182)
        Me.LastPanel.Margin = New System.Windows.Forms.Padding(5)
        Me.LastPanel.Name = StringTable.GetString494()
        Me.LastPanel.Size = New System.Drawing.Size(242, 167)
        Me.LastPanel.TabIndex = 3
        '
        'LastPicture
        '
        Me.LastPicture.BackColor = System.Drawing.Color.Transparent
        Me.LastPicture.Image = CType(resources.GetObject(StringTable.GetString495()), System.Drawing.Image)
        Me.LastPicture.Location = New System.Drawing.Point(3, 3)
        Me.LastPicture.Margin = New System.Windows.Forms.Padding(0)
        Me.LastPicture.Name = StringTable.GetString496()
        Me.LastPicture.Size = New System.Drawing.Size(50, 50)
        Me.LastPicture.TabIndex = 1
        Me.LastPicture.TabStop = False
        '
        'LastLabel
        '
        Me.LastLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LastLabel.AutoSize = True
        Me.LastLabel.Font = New System.Drawing.Font(StringTable.GetString152(), 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LastLabel.ForeColor = System.Drawing.Color.Black
        Me.LastLabel.Location = New System.Drawing.Point(109, 132)
        Me.LastLabel.Name = StringTable.GetString497()
        Me.LastLabel.Size = New System.Drawing.Size(130, 32)
        Me.LastLabel.TabIndex = 0
        Me.LastLabel.Text = StringTable.GetString498()
        Me.LastLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LoadPanel
        '
        Me.LoadPanel.BackColor = System.Drawing.Color.Silver
        Me.LoadPanel.Controls.Add(Me.LoadPicture)
        Me.LoadPanel.Controls.Add(Me.LoadLabel)
        Me.LoadPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LoadPanel.Location = New System.Drawing.Point(257, 5)
        Me.LoadPanel.Margin = New System.Windows.Forms.Padding(5)
        Me.LoadPanel.Name = StringTable.GetString499()
        Me.LoadPanel.Size = New System.Drawing.Size(242, 167)
        Me.LoadPanel.TabIndex = 1
        '
        'LoadPicture
        '
        Me.LoadPicture.BackColor = System.Drawing.Color.Transparent
        Me.LoadPicture.Image = CType(resources.GetObject(StringTable.GetString500()), System.Drawing.Image)
        Me.LoadPicture.Location = New System.Drawing.Point(3, 3)
        Me.LoadPicture.Margin = New System.Windows.Forms.Padding(0)
        Me.LoadPicture.Name = StringTable.GetString501()
        Me.LoadPicture.Size = New System.Drawing.Size(50, 50)
        Me.LoadPicture.TabIndex = 1
        Me.LoadPicture.TabStop = False
        '
        'LoadLabel
        '
        Me.LoadLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LoadLabel.AutoSize = True
        Me.LoadLabel.Font = New System.Drawing.Font(StringTable.GetString152(), 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadLabel.ForeColor = System.Drawing.Color.Black
        Me.LoadLabel.Location = New System.Drawing.Point(175, 132)
        Me.LoadLabel.Name = StringTable.GetString502()
        Me.LoadLabel.Size = New System.Drawing.Size(64, 32)
        Me.LoadLabel.TabIndex = 0
        Me.LoadLabel.Text = StringTable.GetString503()
        Me.LoadLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NewPanel
        '
        Me.NewPanel.BackColor = System.Drawing.Color.Silver
        Me.NewPanel.Controls.Add(Me.NewPicture)
        Me.NewPanel.Controls.Add(Me.NewLabel)
        Me.NewPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NewPanel.Location = New System.Drawing.Point(5, 5)
        Me.NewPanel.Margin = New System.Windows.Forms.Padding(5)
        Me.NewPanel.Name = StringTable.GetString504()
        Me.NewPanel.Size = New System.Drawing.Size(242, 167)
        Me.NewPanel.TabIndex = 0
        '
        'NewPicture
        '
        Me.NewPicture.BackColor = System.Drawing.Color.Transparent
        Me.NewPicture.Image = CType(resources.GetObject(StringTable.GetString505()), System.Drawing.Image)
        Me.NewPicture.Location = New System.Drawing.Point(3, 3)
        Me.NewPicture.Margin = New System.Windows.Forms.Padding(0)
        Me.NewPicture.Name = StringTable.GetString506()
        Me.NewPicture.Size = New System.Drawing.Size(50, 50)
        Me.NewPicture.TabIndex = 1
        Me.NewPicture.TabStop = False
        '
        'NewLabel
        '
        Me.NewLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NewLabel.AutoSize = True
        Me.NewLabel.Font = New System.Drawing.Font(StringTable.GetString152(), 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewLabel.ForeColor = System.Drawing.Color.Black
        Me.NewLabel.Location = New System.Drawing.Point(103, 132)
        Me.NewLabel.Name = StringTable.GetString507()
        Me.NewLabel.Size = New System.Drawing.Size(136, 32)
        Me.NewLabel.TabIndex = 0
        Me.NewLabel.Text = StringTable.GetString508()
        '
        'WwwPanel
        '
        Me.WwwPanel.BackColor = System.Drawing.Color.Silver
        Me.WwwPanel.Controls.Add(Me.WwwLabel)
        Me.WwwPanel.Controls.Add(Me.WwwPicture)
        Me.WwwPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WwwPanel.Location = New System.Drawing.Point(509, 5)
        Me.WwwPanel.Margin = New System.Windows.Forms.Padding(5)
        Me.WwwPanel.Name = StringTable.GetString509()
        Me.WwwPanel.Size = New System.Drawing.Size(243, 167)
        Me.WwwPanel.TabIndex = 6
        '
        'WwwLabel
        '
        Me.WwwLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WwwLabel.AutoSize = True
        Me.WwwLabel.Font = New System.Drawing.Font(StringTable.GetString152(), 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WwwLabel.Location = New System.Drawing.Point(137, 132)
        Me.WwwLabel.Name = StringTable.GetString510()
        Me.WwwLabel.Size = New System.Drawing.Size(103, 32)
        Me.WwwLabel.TabIndex = 1
        Me.WwwLabel.Text = StringTable.GetString511()
        Me.WwwLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WwwPicture
        '
        Me.WwwPicture.Image = CType(resources.GetObject(StringTable.GetString512()), System.Drawing.Image)
        Me.WwwPicture.Location = New System.Drawing.Point(3, 3)
        Me.WwwPicture.Name = StringTable.GetString513()
        Me.WwwPicture.Size = New System.Drawing.Size(50, 50)
        Me.WwwPicture.TabIndex = 0
        Me.WwwPicture.TabStop = False
        '
        'FileDialog
        '
        '
        'TitleLabel
        '
        Me.TitleLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.BackColor = System.Drawing.Color.Transparent
        Me.TitleLabel.Font = New System.Drawing.Font(StringTable.GetString152(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.Location = New System.Drawing.Point(104, 382)
        Me.TitleLabel.Name = StringTable.GetString416()
        Me.TitleLabel.Size = New System.Drawing.Size(155, 25)
        Me.TitleLabel.TabIndex = 7
        Me.TitleLabel.Text = StringTable.GetString514()
        '
        'Showcase
        '
        Me.Showcase.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Showcase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Showcase.Font = New System.Drawing.Font(StringTable.GetString152(), 10.0!)
        Me.Showcase.ForeColor = System.Drawing.Color.White
        Me.Showcase.Location = New System.Drawing.Point(17, 380)
        Me.Showcase.Name = StringTable.GetString515()
        Me.Showcase.Size = New System.Drawing.Size(81, 31)
        Me.Showcase.TabIndex = 3
        '
        'StartupForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(781, 423)
        Me.ControlBox = False
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.Showcase)
        Me.Controls.Add(Me.MainLayout)
        Me.Font = New System.Drawing.Font(StringTable.GetString164(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = StringTable.GetString61()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = StringTable.GetString61()
        Me.MainLayout.ResumeLayout(False)
        Me.SamplePanel.ResumeLayout(False)
        Me.SamplePanel.PerformLayout()
        CType(Me.SamplePicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExitPanel.ResumeLayout(False)
        Me.ExitPanel.PerformLayout()
        CType(Me.ExitPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LastPanel.ResumeLayout(False)
        Me.LastPanel.PerformLayout()
        CType(Me.LastPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LoadPanel.ResumeLayout(False)
        Me.LoadPanel.PerformLayout()
        CType(Me.LoadPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NewPanel.ResumeLayout(False)
        Me.NewPanel.PerformLayout()
        CType(Me.NewPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WwwPanel.ResumeLayout(False)
        Me.WwwPanel.PerformLayout()
        CType(Me.WwwPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LoadPanel As System.Windows.Forms.Panel
    Friend WithEvents LoadPicture As System.Windows.Forms.PictureBox
    Friend WithEvents NewPanel As System.Windows.Forms.Panel
    Friend WithEvents NewPicture As System.Windows.Forms.PictureBox
    Protected WithEvents LoadLabel As System.Windows.Forms.Label
    Protected WithEvents NewLabel As System.Windows.Forms.Label
    Friend WithEvents LastPanel As System.Windows.Forms.Panel
    Friend WithEvents LastPicture As System.Windows.Forms.PictureBox
    Friend WithEvents LastLabel As System.Windows.Forms.Label
    Friend WithEvents ExitPanel As System.Windows.Forms.Panel
    Friend WithEvents ExitPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ExitLabel As System.Windows.Forms.Label
    Friend WithEvents SamplePanel As System.Windows.Forms.Panel
    Friend WithEvents SamplePicture As System.Windows.Forms.PictureBox
    Protected WithEvents SampleLabel As System.Windows.Forms.Label
    Friend WithEvents WwwPanel As System.Windows.Forms.Panel
    Friend WithEvents WwwLabel As System.Windows.Forms.Label
    Friend WithEvents WwwPicture As System.Windows.Forms.PictureBox
    Friend WithEvents FileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Showcase As ToggleButtonPanel
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
End Class
