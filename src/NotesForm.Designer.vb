<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NotesForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NotesForm))
        Me.Toolbar = New System.Windows.Forms.ToolStrip
        Me.UndoButton = New System.Windows.Forms.ToolStripButton
        Me.RedoButton = New System.Windows.Forms.ToolStripButton
        Me.RedoSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.CutButton = New System.Windows.Forms.ToolStripButton
        Me.CopyButton = New System.Windows.Forms.ToolStripButton
        Me.PasteButton = New System.Windows.Forms.ToolStripButton
        Me.PasteSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.ImageButton = New System.Windows.Forms.ToolStripButton
        Me.ImageSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.FontButton = New System.Windows.Forms.ToolStripButton
        Me.FontSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.AlignLeftButton = New System.Windows.Forms.ToolStripButton
        Me.AlignCenterButton = New System.Windows.Forms.ToolStripButton
        Me.AlignRightButton = New System.Windows.Forms.ToolStripButton
        Me.AlignJustifyButton = New System.Windows.Forms.ToolStripButton
        Me.AlignSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.BulletButton = New System.Windows.Forms.ToolStripButton
        Me.BulletSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.ImageDialog = New System.Windows.Forms.OpenFileDialog
        Me.FontPicker = New System.Windows.Forms.FontDialog
        Me.LayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.EditorPanel = New System.Windows.Forms.Panel
        Me.NotesEditor = New PrintableRichTextBox
        Me.CloseButton = New System.Windows.Forms.Button
        Me.PrintButton = New System.Windows.Forms.Button
        Me.TitleLabel = New System.Windows.Forms.Label
        Me.DocumentPrinter = New System.Drawing.Printing.PrintDocument
        Me.PrintPreview = New System.Windows.Forms.PrintPreviewDialog
        Me.Toolbar.SuspendLayout()
        Me.LayoutPanel.SuspendLayout()
        Me.EditorPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Toolbar
        '
        Me.Toolbar.AutoSize = False
        Me.Toolbar.BackColor = System.Drawing.Color.Gainsboro
        Me.Toolbar.Font = New System.Drawing.Font(StringTable.GetString164(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar.GripMargin = New System.Windows.Forms.Padding(0)
        Me.Toolbar.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Toolbar.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Toolbar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoButton, Me.RedoButton, Me.RedoSeparator, Me.CutButton, Me.CopyButton, Me.PasteButton, Me.PasteSeparator, Me.ImageButton, Me.ImageSeparator, Me.FontButton, Me.FontSeparator, Me.AlignLeftButton, Me.AlignCenterButton, Me.AlignRightButton, Me.AlignJustifyButton, Me.AlignSeparator, Me.BulletButton, Me.BulletSeparator})
        Me.Toolbar.Location = New System.Drawing.Point(0, 0)
        Me.Toolbar.Name = StringTable.GetString376()
        Me.Toolbar.Padding = New System.Windows.Forms.Padding(0)
        Me.Toolbar.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Toolbar.Size = New System.Drawing.Size(836, 32)
        Me.Toolbar.TabIndex = 5
        Me.Toolbar.Text = StringTable.GetString377()
        '
        'UndoButton
        '
        Me.UndoButton.AutoSize = False
        Me.UndoButton.Image = CType(resources.GetObject(StringTable.GetString378()), System.Drawing.Image)
        Me.UndoButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UndoButton.Name = StringTable.GetString379()
        Me.UndoButton.Size = New System.Drawing.Size(32, 32)
        Me.UndoButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'RedoButton
        '
        Me.RedoButton.AutoSize = False
        Me.RedoButton.Image = CType(resources.GetObject(StringTable.GetString380()), System.Drawing.Image)
        Me.RedoButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RedoButton.Name = StringTable.GetString381()
        Me.RedoButton.Size = New System.Drawing.Size(32, 32)
        Me.RedoButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'RedoSeparator
        '
        Me.RedoSeparator.Name = StringTable.GetString382()
        Me.RedoSeparator.Size = New System.Drawing.Size(6, 32)
        '
        'CutButton
        '
        Me.CutButton.AutoSize = False
        Me.CutButton.Image = CType(resources.GetObject(StringTable.GetString383()), System.Drawing.Image)
        Me.CutButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CutButton.Name = StringTable.GetString384()
        Me.CutButton.Size = New System.Drawing.Size(32, 32)
        Me.CutButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'CopyButton
        '
        Me.CopyButton.AutoSize = False
        Me.CopyButton.Image = CType(resources.GetObject(StringTable.GetString385()), System.Drawing.Image)
        Me.CopyButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CopyButton.Name = StringTable.GetString386()
        Me.CopyButton.Size = New System.Drawing.Size(32, 32)
        Me.CopyButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'PasteButton
        '
        Me.PasteButton.AutoSize = False
        Me.PasteButton.Image = CType(resources.GetObject(StringTable.GetString387()), System.Drawing.Image)
        Me.PasteButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PasteButton.Name = StringTable.GetString388()
        Me.PasteButton.Size = New System.Drawing.Size(32, 32)
        Me.PasteButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'PasteSeparator
        '
        Me.PasteSeparator.Name = StringTable.GetString389()
        Me.PasteSeparator.Size = New System.Drawing.Size(6, 32)
        '
        'ImageButton
        '
        Me.ImageButton.AutoSize = False
        Me.ImageButton.Image = CType(resources.GetObject(StringTable.GetString390()), System.Drawing.Image)
        Me.ImageButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ImageButton.Name = StringTable.GetString391()
        Me.ImageButton.Size = New System.Drawing.Size(32, 32)
        Me.ImageButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ImageSeparator
        '
        Me.ImageSeparator.Name = StringTable.GetString392()
        Me.ImageSeparator.Size = New System.Drawing.Size(6, 32)
        '
        'FontButton
        '
        Me.FontButton.AutoSize = False
        Me.FontButton.Image = CType(resources.GetObject(StringTable.GetString393()), System.Drawing.Image)
        Me.FontButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.FontButton.Name = StringTable.GetString394()
        Me.FontButton.Size = New System.Drawing.Size(32, 32)
        Me.FontButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'FontSeparator
        '
        Me.FontSeparator.Name = StringTable.GetString395()
        Me.FontSeparator.Size = New System.Drawing.Size(6, 32)
        '
        'AlignLeftButton
        '
        Me.AlignLeftButton.AutoSize = False
        Me.AlignLeftButton.Image = CType(resources.GetObject(StringTable.GetString396()), System.Drawing.Image)
        Me.AlignLeftButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AlignLeftButton.Name = StringTable.GetString397()
        Me.AlignLeftButton.Size = New System.Drawing.Size(32, 32)
        Me.AlignLeftButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'AlignCenterButton
        '
        Me.AlignCenterButton.AutoSize = False
        Me.AlignCenterButton.Image = CType(resources.GetObject(StringTable.GetString398()), System.Drawing.Image)
        Me.AlignCenterButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AlignCenterButton.Name = StringTable.GetString399()
        Me.AlignCenterButton.Size = New System.Drawing.Size(32, 32)
        Me.AlignCenterButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'AlignRightButton
        '
        Me.AlignRightButton.AutoSize = False
        Me.AlignRightButton.Image = CType(resources.GetObject(StringTable.GetString400()), System.Drawing.Image)
        Me.AlignRightButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AlignRightButton.Name = StringTable.GetString401()
        Me.AlignRightButton.Size = New System.Drawing.Size(32, 32)
        Me.AlignRightButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'AlignJustifyButton
        '
        Me.AlignJustifyButton.AutoSize = False
        Me.AlignJustifyButton.Image = CType(resources.GetObject(StringTable.GetString402()), System.Drawing.Image)
        Me.AlignJustifyButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AlignJustifyButton.Name = StringTable.GetString403()
        Me.AlignJustifyButton.Size = New System.Drawing.Size(32, 32)
        Me.AlignJustifyButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.AlignJustifyButton.Visible = False
        '
        'AlignSeparator
        '
        Me.AlignSeparator.Name = StringTable.GetString404()
        Me.AlignSeparator.Size = New System.Drawing.Size(6, 32)
        '
        'BulletButton
        '
        Me.BulletButton.AutoSize = False
        Me.BulletButton.Image = CType(resources.GetObject(StringTable.GetString405()), System.Drawing.Image)
        Me.BulletButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BulletButton.Name = StringTable.GetString406()
        Me.BulletButton.Size = New System.Drawing.Size(32, 32)
        Me.BulletButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'BulletSeparator
        '
        Me.BulletSeparator.Name = StringTable.GetString407()
        Me.BulletSeparator.Size = New System.Drawing.Size(6, 32)
        '
        'LayoutPanel
        '
        Me.LayoutPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LayoutPanel.ColumnCount = 1
        Me.LayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.LayoutPanel.Controls.Add(Me.EditorPanel, 0, 1)
        Me.LayoutPanel.Controls.Add(Me.Toolbar, 0, 0)
        Me.LayoutPanel.Location = New System.Drawing.Point(0, 64)
        Me.LayoutPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.LayoutPanel.Name = StringTable.GetString238()
        Me.LayoutPanel.RowCount = 2
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.LayoutPanel.Size = New System.Drawing.Size(836, 434)
        Me.LayoutPanel.TabIndex = 6
        '
        'EditorPanel
        '
        Me.EditorPanel.Controls.Add(Me.NotesEditor)
        Me.EditorPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EditorPanel.Location = New System.Drawing.Point(0, 32)
        Me.EditorPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.EditorPanel.Name = StringTable.GetString249()
        Me.EditorPanel.Size = New System.Drawing.Size(836, 402)
        Me.EditorPanel.TabIndex = 103
        '
        'NotesEditor
        '
        Me.NotesEditor.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NotesEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NotesEditor.Font = New System.Drawing.Font(StringTable.GetString152(), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NotesEditor.Location = New System.Drawing.Point(0, 0)
        Me.NotesEditor.Margin = New System.Windows.Forms.Padding(0)
        Me.NotesEditor.Name = StringTable.GetString408()
        Me.NotesEditor.Size = New System.Drawing.Size(836, 402)
        Me.NotesEditor.TabIndex = 1
        Me.NotesEditor.Text = StringTable.GetString81()
        '
        'CloseButton
        '
        Me.CloseButton.FlatAppearance.BorderSize = 0
        Me.CloseButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CloseButton.Image = CType(resources.GetObject(StringTable.GetString172()), System.Drawing.Image)
        Me.CloseButton.Location = New System.Drawing.Point(12, 12)
        Me.CloseButton.Name = StringTable.GetString173()
        Me.CloseButton.Size = New System.Drawing.Size(34, 34)
        Me.CloseButton.TabIndex = 102
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'PrintButton
        '
        Me.PrintButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrintButton.FlatAppearance.BorderSize = 0
        Me.PrintButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PrintButton.Image = CType(resources.GetObject(StringTable.GetString184()), System.Drawing.Image)
        Me.PrintButton.Location = New System.Drawing.Point(789, 12)
        Me.PrintButton.Name = StringTable.GetString185()
        Me.PrintButton.Size = New System.Drawing.Size(34, 34)
        Me.PrintButton.TabIndex = 98
        Me.PrintButton.UseVisualStyleBackColor = True
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New System.Drawing.Font(StringTable.GetString152(), 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.DodgerBlue
        Me.TitleLabel.Location = New System.Drawing.Point(52, -4)
        Me.TitleLabel.Name = StringTable.GetString174()
        Me.TitleLabel.Size = New System.Drawing.Size(99, 50)
        Me.TitleLabel.TabIndex = 97
        Me.TitleLabel.Text = StringTable.GetString314()
        '
        'DocumentPrinter
        '
        Me.DocumentPrinter.DocumentName = StringTable.GetString409()
        '
        'PrintPreview
        '
        Me.PrintPreview.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreview.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreview.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreview.Document = Me.DocumentPrinter
        Me.PrintPreview.Enabled = True
        Me.PrintPreview.Icon = CType(resources.GetObject(StringTable.GetString198()), System.Drawing.Icon)
        Me.PrintPreview.Name = StringTable.GetString279()
        Me.PrintPreview.UseAntiAlias = True
        Me.PrintPreview.Visible = False
        '
        'NotesForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(835, 498)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.PrintButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.LayoutPanel)
        Me.Font = New System.Drawing.Font(StringTable.GetString164(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = StringTable.GetString63()
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = StringTable.GetString63()
        Me.Toolbar.ResumeLayout(False)
        Me.Toolbar.PerformLayout()
        Me.LayoutPanel.ResumeLayout(False)
        Me.EditorPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Toolbar As System.Windows.Forms.ToolStrip
    Friend WithEvents UndoButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents RedoButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents RedoSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CopyButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PasteButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PasteSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImageButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ImageSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FontButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents FontSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AlignLeftButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents AlignCenterButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents AlignRightButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents AlignJustifyButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents AlignSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BulletButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents BulletSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImageDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FontPicker As System.Windows.Forms.FontDialog
    Friend WithEvents LayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents NotesEditor As PrintableRichTextBox
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents PrintButton As System.Windows.Forms.Button
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents EditorPanel As System.Windows.Forms.Panel
    Friend WithEvents DocumentPrinter As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreview As System.Windows.Forms.PrintPreviewDialog
End Class
