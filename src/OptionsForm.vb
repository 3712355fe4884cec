''' <summary>
''' Window whose icon, caption and background come from shared application settings on load; its
''' make button opens a report viewer, and closing it by any route disposes it.
''' </summary>
Friend Class OptionsForm

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub OptionsForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call Me.Dispose(True)
    End Sub

    Private Sub OptionsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = AppIcons.AppIcon
        Me.Text = AppHelpers.BuildLabel() + StringTable.GetString544()
        Me.BackColor = AppState.GridBackColor

        Application.DoEvents()

    End Sub

    Private Sub MakeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MakeButton.Click

        Dim newDlg = New ReportViewerForm
        ' Shown non-modally, so the viewer stays open after this window closes and disposes
        ' itself.
        newDlg.Show()

        Me.Close()
    End Sub

End Class
