''' <summary>
''' Sets up an error window with the same icon and shared background as the about window, and a
''' caption built from the label plus its own table string. The button closes it, and closing
''' disposes it.
''' </summary>
Friend Class ErrorForm
    Private Sub frmERROR_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = AppIcons.AppIcon
        Me.Text = AppHelpers.BuildLabel() & StringTable.GetString483()
        Me.BackColor = AppState.GridBackColor
        Application.DoEvents()
    End Sub

    Private Sub frmERROR_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose(True)
    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

End Class
