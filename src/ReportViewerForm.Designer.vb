<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportViewerForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportViewerForm))
        Me.ReportBrowser = New System.Windows.Forms.WebBrowser()
        Me.PrintButton = New System.Windows.Forms.Button()
        Me.HtmlButton = New System.Windows.Forms.Button()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.ContentPanel.SuspendLayout
        Me.SuspendLayout
        '
        'ReportBrowser
        '
        Me.ReportBrowser.AllowNavigation = false
        Me.ReportBrowser.AllowWebBrowserDrop = false
        Me.ReportBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportBrowser.IsWebBrowserContextMenuEnabled = false
        Me.ReportBrowser.Location = New System.Drawing.Point(0, 0)
        Me.ReportBrowser.Margin = New System.Windows.Forms.Padding(0)
        Me.ReportBrowser.MinimumSize = New System.Drawing.Size(20, 23)
        Me.ReportBrowser.Name = StringTable.GetString413()
        Me.ReportBrowser.Size = New System.Drawing.Size(1050, 426)
        Me.ReportBrowser.TabIndex = 0
        Me.ReportBrowser.WebBrowserShortcutsEnabled = false
        '
        'PrintButton
        '
        Me.PrintButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.PrintButton.FlatAppearance.BorderSize = 0
        Me.PrintButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PrintButton.Image = CType(resources.GetObject(StringTable.GetString184()),System.Drawing.Image)
        Me.PrintButton.Location = New System.Drawing.Point(1006, 12)
        Me.PrintButton.Name = StringTable.GetString185()
        Me.PrintButton.Size = New System.Drawing.Size(32, 32)
        Me.PrintButton.TabIndex = 1
        Me.PrintButton.UseVisualStyleBackColor = true
        '
        'HtmlButton
        '
        Me.HtmlButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.HtmlButton.FlatAppearance.BorderSize = 0
        Me.HtmlButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HtmlButton.Image = CType(resources.GetObject(StringTable.GetString414()),System.Drawing.Image)
        Me.HtmlButton.Location = New System.Drawing.Point(968, 12)
        Me.HtmlButton.Name = StringTable.GetString415()
        Me.HtmlButton.Size = New System.Drawing.Size(32, 32)
        Me.HtmlButton.TabIndex = 2
        Me.HtmlButton.UseVisualStyleBackColor = true
        '
        'CloseButton
        '
        Me.CloseButton.FlatAppearance.BorderSize = 0
        Me.CloseButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CloseButton.Image = CType(resources.GetObject(StringTable.GetString172()),System.Drawing.Image)
        Me.CloseButton.Location = New System.Drawing.Point(12, 12)
        Me.CloseButton.Name = StringTable.GetString173()
        Me.CloseButton.Size = New System.Drawing.Size(32, 32)
        Me.CloseButton.TabIndex = 102
        Me.CloseButton.UseVisualStyleBackColor = true
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = true
        Me.TitleLabel.Font = New System.Drawing.Font(StringTable.GetString152(), 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.DodgerBlue
        Me.TitleLabel.Location = New System.Drawing.Point(50, 0)
        Me.TitleLabel.Name = StringTable.GetString416()
        Me.TitleLabel.Size = New System.Drawing.Size(129, 50)
        Me.TitleLabel.TabIndex = 97
        Me.TitleLabel.Text = StringTable.GetString417()
        '
        'ContentPanel
        '
        Me.ContentPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.ContentPanel.Controls.Add(Me.ReportBrowser)
        Me.ContentPanel.Location = New System.Drawing.Point(0, 63)
        Me.ContentPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.ContentPanel.Name = StringTable.GetString249()
        Me.ContentPanel.Size = New System.Drawing.Size(1050, 426)
        Me.ContentPanel.TabIndex = 103
        '
        'ReportViewerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7!, 15!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(1050, 489)
        Me.Controls.Add(Me.ContentPanel)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.HtmlButton)
        Me.Controls.Add(Me.PrintButton)
        Me.Font = New System.Drawing.Font(StringTable.GetString164(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = StringTable.GetString66()
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = StringTable.GetString66()
        Me.ContentPanel.ResumeLayout(false)
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub

    Friend WithEvents ReportBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents PrintButton As System.Windows.Forms.Button
    Friend WithEvents HtmlButton As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
End Class
