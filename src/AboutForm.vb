''' <summary>
''' Sets up an about window when it loads. It sets the icon and a caption that joins a built label
''' with a table string, uses the shared grid background, and fills in a version string and a
''' rich-text license. Each link click passes a table string to Process.Start, and closing the form
''' disposes it.
''' </summary>
Friend Class AboutForm
    Private Sub frmABOUT_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = AppIcons.AppIcon
        Me.Text = AppHelpers.BuildLabel() & StringTable.GetString477()
        Me.BackColor = AppState.GridBackColor
        ' Processes queued window messages before the version and license text are filled in.
        Application.DoEvents()

        VersionLabel.Text = StringTable.GetString478()
        LicenseTextBox.Rtf = AppIcons.LicenseRtf
        ' Shows the license text at 75 percent of its normal size.
        LicenseTextBox.ZoomFactor = 0.75
    End Sub

    Private Sub frmABOUT_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose(True)
    End Sub

    Private Sub SupportLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupportLink.Click
        System.Diagnostics.Process.Start(StringTable.GetString479())
    End Sub

    Private Sub WebsiteLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebsiteLink.Click
        System.Diagnostics.Process.Start(StringTable.GetString480())
    End Sub

End Class
