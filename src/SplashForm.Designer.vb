<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SplashForm
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.DescriptionLabel = New System.Windows.Forms.Label()
        Me.VersionLabel = New System.Windows.Forms.Label()
        Me.LogoBox = New System.Windows.Forms.PictureBox()
        Me.SubtitleLabel = New System.Windows.Forms.Label()
        Me.CaptionLabel = New System.Windows.Forms.Label()
        Me.MainPanel.SuspendLayout()
        CType(Me.LogoBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.MainPanel.BackColor = System.Drawing.Color.White
        Me.MainPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MainPanel.Controls.Add(Me.SubtitleLabel)
        Me.MainPanel.Controls.Add(Me.CaptionLabel)
        Me.MainPanel.Controls.Add(Me.DescriptionLabel)
        Me.MainPanel.Controls.Add(Me.VersionLabel)
        Me.MainPanel.Controls.Add(Me.LogoBox)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "Panel1"
        Me.MainPanel.Size = New System.Drawing.Size(374, 234)
        Me.MainPanel.TabIndex = 0
        '
        'lbDESCRIPTION
        '
        Me.DescriptionLabel.AutoSize = True
        Me.DescriptionLabel.Font = New System.Drawing.Font("MS 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriptionLabel.Location = New System.Drawing.Point(65, 189)
        Me.DescriptionLabel.Name = "lbDESCRIPTION"
        Me.DescriptionLabel.Size = New System.Drawing.Size(230, 30)
        Me.DescriptionLabel.TabIndex = 30
        Me.DescriptionLabel.Text = "ｅｍａｉｌ:info@support.example"
        '
        'lbVERSION
        '
        Me.VersionLabel.AutoSize = True
        Me.VersionLabel.Font = New System.Drawing.Font("MS 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VersionLabel.Location = New System.Drawing.Point(155, 159)
        Me.VersionLabel.Name = "lbVERSION"
        Me.VersionLabel.Size = New System.Drawing.Size(51, 30)
        Me.VersionLabel.TabIndex = 29
        Me.VersionLabel.Text = "2.00"
        '
        'PictureBox1
        '
        Me.LogoBox.Image = AppIcons.logo4
        Me.LogoBox.Location = New System.Drawing.Point(11, 11)
        Me.LogoBox.Name = "PictureBox1"
        Me.LogoBox.Size = New System.Drawing.Size(350, 75)
        Me.LogoBox.TabIndex = 26
        Me.LogoBox.TabStop = False
        '
        'Label2
        '
        Me.SubtitleLabel.AutoSize = True
        Me.SubtitleLabel.Font = New System.Drawing.Font("MS 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubtitleLabel.ForeColor = System.Drawing.Color.DodgerBlue
        Me.SubtitleLabel.Location = New System.Drawing.Point(49, 99)
        Me.SubtitleLabel.Name = "Label2"
        Me.SubtitleLabel.Size = New System.Drawing.Size(263, 30)
        Me.SubtitleLabel.TabIndex = 28
        Me.SubtitleLabel.Text = "雇用警備システム （ＧＡＮＴ）"
        '
        'Label1
        '
        Me.CaptionLabel.AutoSize = True
        Me.CaptionLabel.Font = New System.Drawing.Font("MS 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel.Location = New System.Drawing.Point(117, 129)
        Me.CaptionLabel.Name = "Label1"
        Me.CaptionLabel.Size = New System.Drawing.Size(126, 30)
        Me.CaptionLabel.TabIndex = 27
        Me.CaptionLabel.Text = "バージョン"
        '
        'SplashForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(374, 234)
        Me.Controls.Add(Me.MainPanel)
        Me.Font = New System.Drawing.Font("MS 明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "SplashForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "fvbLk"
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        CType(Me.LogoBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainPanel As Panel
    Friend WithEvents DescriptionLabel As Label
    Friend WithEvents VersionLabel As Label
    Friend WithEvents LogoBox As PictureBox
    Friend WithEvents SubtitleLabel As Label
    Friend WithEvents CaptionLabel As Label
End Class
