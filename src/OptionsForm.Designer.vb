<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptionsForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OptionsForm))
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.MakeButton = New System.Windows.Forms.Button()
        Me.Option1Box = New System.Windows.Forms.CheckBox()
        Me.Option2Box = New System.Windows.Forms.CheckBox()
        Me.Option3Box = New System.Windows.Forms.CheckBox()
        Me.Option4Box = New System.Windows.Forms.CheckBox()
        Me.Option5Box = New System.Windows.Forms.CheckBox()
        Me.Option6Box = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'btCLOSE
        '
        Me.CloseButton.FlatAppearance.BorderSize = 0
        Me.CloseButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CloseButton.Image = CType(resources.GetObject("btCLOSE.Image"), System.Drawing.Image)
        Me.CloseButton.Location = New System.Drawing.Point(12, 12)
        Me.CloseButton.Name = "btCLOSE"
        Me.CloseButton.Size = New System.Drawing.Size(40, 40)
        Me.CloseButton.TabIndex = 106
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'lbTITLE
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New System.Drawing.Font("MS 明朝", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.DodgerBlue
        Me.TitleLabel.Location = New System.Drawing.Point(58, 17)
        Me.TitleLabel.Name = "lbTITLE"
        Me.TitleLabel.Size = New System.Drawing.Size(53, 26)
        Me.TitleLabel.TabIndex = 105
        Me.TitleLabel.Text = "設定"
        '
        'btMAKE
        '
        Me.MakeButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MakeButton.FlatAppearance.BorderSize = 0
        Me.MakeButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MakeButton.Image = CType(resources.GetObject("btMAKE.Image"), System.Drawing.Image)
        Me.MakeButton.Location = New System.Drawing.Point(186, 12)
        Me.MakeButton.Name = "btMAKE"
        Me.MakeButton.Size = New System.Drawing.Size(40, 40)
        Me.MakeButton.TabIndex = 107
        Me.MakeButton.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.Option1Box.AutoSize = True
        Me.Option1Box.Location = New System.Drawing.Point(37, 67)
        Me.Option1Box.Name = "CheckBox1"
        Me.Option1Box.Size = New System.Drawing.Size(89, 19)
        Me.Option1Box.TabIndex = 108
        Me.Option1Box.Text = "本日位置"
        Me.Option1Box.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.Option2Box.AutoSize = True
        Me.Option2Box.Location = New System.Drawing.Point(37, 92)
        Me.Option2Box.Name = "CheckBox2"
        Me.Option2Box.Size = New System.Drawing.Size(115, 19)
        Me.Option2Box.TabIndex = 109
        Me.Option2Box.Text = "現場種類非表示"
        Me.Option2Box.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.Option3Box.AutoSize = True
        Me.Option3Box.Location = New System.Drawing.Point(37, 117)
        Me.Option3Box.Name = "CheckBox3"
        Me.Option3Box.Size = New System.Drawing.Size(87, 19)
        Me.Option3Box.TabIndex = 110
        Me.Option3Box.Text = "現場名非表示"
        Me.Option3Box.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.Option6Box.AutoSize = True
        Me.Option6Box.Location = New System.Drawing.Point(37, 192)
        Me.Option6Box.Name = "CheckBox6"
        Me.Option6Box.Size = New System.Drawing.Size(104, 19)
        Me.Option6Box.TabIndex = 113
        Me.Option6Box.Text = "ヘッダーメモ"
        Me.Option6Box.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.Option5Box.AutoSize = True
        Me.Option5Box.Location = New System.Drawing.Point(37, 167)
        Me.Option5Box.Name = "CheckBox5"
        Me.Option5Box.Size = New System.Drawing.Size(79, 19)
        Me.Option5Box.TabIndex = 112
        Me.Option5Box.Text = "会社位置"
        Me.Option5Box.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.Option4Box.AutoSize = True
        Me.Option4Box.Location = New System.Drawing.Point(37, 142)
        Me.Option4Box.Name = "CheckBox4"
        Me.Option4Box.Size = New System.Drawing.Size(57, 19)
        Me.Option4Box.TabIndex = 111
        Me.Option4Box.Text = "凡例"
        Me.Option4Box.UseVisualStyleBackColor = True
        '
        'OptionsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(238, 235)
        Me.Controls.Add(Me.Option6Box)
        Me.Controls.Add(Me.Option5Box)
        Me.Controls.Add(Me.Option4Box)
        Me.Controls.Add(Me.Option3Box)
        Me.Controls.Add(Me.Option2Box)
        Me.Controls.Add(Me.Option1Box)
        Me.Controls.Add(Me.MakeButton)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.Font = New System.Drawing.Font("MS 明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "OptionsForm"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents MakeButton As System.Windows.Forms.Button
    Friend WithEvents Option1Box As System.Windows.Forms.CheckBox
    Friend WithEvents Option2Box As System.Windows.Forms.CheckBox
    Friend WithEvents Option3Box As System.Windows.Forms.CheckBox
    Friend WithEvents Option4Box As System.Windows.Forms.CheckBox
    Friend WithEvents Option5Box As System.Windows.Forms.CheckBox
    Friend WithEvents Option6Box As System.Windows.Forms.CheckBox
End Class
