<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutForm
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
        Me.LogoPicture = New System.Windows.Forms.PictureBox()
        Me.VersionLabel = New System.Windows.Forms.Label()
        Me.InfoLabel = New System.Windows.Forms.Label()
        Me.HighlightLabel = New System.Windows.Forms.Label()
        Me.SupportLink = New System.Windows.Forms.Label()
        Me.CompanyLabel = New System.Windows.Forms.Label()
        Me.WebsiteLink = New System.Windows.Forms.Label()
        Me.LicenseTextBox = New PrintableRichTextBox()
        CType(Me.LogoPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LogoPicture
        '
        Me.LogoPicture.Image = CType(AppIcons.LogoImage, System.Drawing.Image)
        Me.LogoPicture.Location = New System.Drawing.Point(12, 12)
        Me.LogoPicture.Name = StringTable.GetString466()
        Me.LogoPicture.Size = New System.Drawing.Size(300, 65)
        Me.LogoPicture.TabIndex = 96
        Me.LogoPicture.TabStop = False
        '
        'VersionLabel
        '
        Me.VersionLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VersionLabel.AutoSize = True
        Me.VersionLabel.Font = New System.Drawing.Font(StringTable.GetString152(), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VersionLabel.Location = New System.Drawing.Point(12, 80)
        Me.VersionLabel.Name = StringTable.GetString467()
        Me.VersionLabel.Size = New System.Drawing.Size(44, 21)
        Me.VersionLabel.TabIndex = 95
        Me.VersionLabel.Text = StringTable.GetString468()
        Me.VersionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'InfoLabel
        '
        Me.InfoLabel.AutoSize = True
        Me.InfoLabel.Font = New System.Drawing.Font(StringTable.GetString152(), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLabel.Location = New System.Drawing.Point(119, 129)
        Me.InfoLabel.Name = StringTable.GetString421()
        Me.InfoLabel.Size = New System.Drawing.Size(88, 21)
        Me.InfoLabel.TabIndex = 94
        Me.InfoLabel.Text = StringTable.GetString469()
        '
        'HighlightLabel
        '
        Me.HighlightLabel.AutoSize = True
        Me.HighlightLabel.Font = New System.Drawing.Font(StringTable.GetString152(), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HighlightLabel.ForeColor = System.Drawing.Color.DodgerBlue
        Me.HighlightLabel.Location = New System.Drawing.Point(65, 110)
        Me.HighlightLabel.Name = StringTable.GetString416()
        Me.HighlightLabel.Size = New System.Drawing.Size(201, 21)
        Me.HighlightLabel.TabIndex = 97
        Me.HighlightLabel.Text = StringTable.GetString470()
        '
        'SupportLink
        '
        Me.SupportLink.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SupportLink.AutoSize = True
        Me.SupportLink.Font = New System.Drawing.Font(StringTable.GetString152(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SupportLink.Location = New System.Drawing.Point(12, 388)
        Me.SupportLink.Name = StringTable.GetString471()
        Me.SupportLink.Size = New System.Drawing.Size(180, 13)
        Me.SupportLink.TabIndex = 99
        Me.SupportLink.Text = StringTable.GetString472()
        '
        'CompanyLabel
        '
        Me.CompanyLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CompanyLabel.AutoSize = True
        Me.CompanyLabel.Font = New System.Drawing.Font(StringTable.GetString152(), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CompanyLabel.Location = New System.Drawing.Point(220, 80)
        Me.CompanyLabel.Name = StringTable.GetString423()
        Me.CompanyLabel.Size = New System.Drawing.Size(92, 21)
        Me.CompanyLabel.TabIndex = 100
        Me.CompanyLabel.Text = StringTable.GetString473()
        Me.CompanyLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WebsiteLink
        '
        Me.WebsiteLink.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.WebsiteLink.AutoSize = True
        Me.WebsiteLink.Font = New System.Drawing.Font(StringTable.GetString152(), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WebsiteLink.Location = New System.Drawing.Point(74, 148)
        Me.WebsiteLink.Name = StringTable.GetString474()
        Me.WebsiteLink.Size = New System.Drawing.Size(176, 21)
        Me.WebsiteLink.TabIndex = 101
        Me.WebsiteLink.Text = StringTable.GetString475()
        '
        'LicenseTextBox
        '
        Me.LicenseTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LicenseTextBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LicenseTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LicenseTextBox.Location = New System.Drawing.Point(12, 181)
        Me.LicenseTextBox.Name = StringTable.GetString476()
        Me.LicenseTextBox.ReadOnly = True
        Me.LicenseTextBox.Size = New System.Drawing.Size(300, 204)
        Me.LicenseTextBox.TabIndex = 98
        Me.LicenseTextBox.Text = StringTable.GetString81()
        '
        'AboutForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(324, 406)
        Me.Controls.Add(Me.WebsiteLink)
        Me.Controls.Add(Me.CompanyLabel)
        Me.Controls.Add(Me.SupportLink)
        Me.Controls.Add(Me.LicenseTextBox)
        Me.Controls.Add(Me.HighlightLabel)
        Me.Controls.Add(Me.LogoPicture)
        Me.Controls.Add(Me.VersionLabel)
        Me.Controls.Add(Me.InfoLabel)
        Me.Font = New System.Drawing.Font(StringTable.GetString164(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = StringTable.GetString53()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = StringTable.GetString53()
        CType(Me.LogoPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LogoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents VersionLabel As System.Windows.Forms.Label
    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents HighlightLabel As System.Windows.Forms.Label
    Friend WithEvents LicenseTextBox As PrintableRichTextBox
    Friend WithEvents SupportLink As System.Windows.Forms.Label
    Friend WithEvents CompanyLabel As System.Windows.Forms.Label
    Friend WithEvents WebsiteLink As System.Windows.Forms.Label
End Class
