''' <summary>
''' Splash window shown while the main window loads; its texts and look are set on load, overriding
''' parts of the designer layout.
''' </summary>
Friend Class SplashForm

    Private Sub SplashForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing disposes the form, so each showing needs a new instance.
        Call Me.Dispose(True)
    End Sub

    Private Sub SplashForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = AppIcons.AppIcon
        Me.Text = AppHelpers.BuildLabel() + StringTable.GetString527()
        Me.BackColor = AppState.GridBackColor

        Application.DoEvents()

        ' The caption built above is cleared; with no border no title bar shows it.
        Me.Text = String.Empty

        Me.WindowState = FormWindowState.Normal
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.SizeGripStyle = SizeGripStyle.Hide
        Me.BackColor = Color.Gainsboro
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.HelpButton = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ControlBox = False
        Me.DoubleBuffered = True

        Me.Icon = AppIcons.AppIcon
        Application.DoEvents()

        ' StringTable texts replace the contact and version texts set in the designer.
        DescriptionLabel.Text = StringTable.GetString528()
        VersionLabel.Text = StringTable.GetString478()
    End Sub

End Class
