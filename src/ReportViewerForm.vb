''' <summary>
''' Shows a report in the ReportBrowser control and lets the user print-preview it, save its HTML to
''' a file, or close the form. Load sets the icon, caption and background colour, and the FormClosed
''' handler disposes the form.
''' </summary>
Class ReportViewerForm
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub
    Private Sub ReportViewerForm_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Icon = AppIcons.Ic_My
        Text = AppHelpers.BuildLabel() + StringTable.GetString418()
        BackColor = AppState.GridBackColor

        ' Processes pending window messages before the Load handler returns.
        System.Windows.Forms.Application.DoEvents
    End Sub
    Private Sub PrintButton_Click(sender As System.Object, e As System.EventArgs) Handles PrintButton.Click
        ReportBrowser.ShowPrintPreviewDialog
    End Sub
    Private Sub HtmlButton_Click(sender As System.Object, e As System.EventArgs) Handles HtmlButton.Click
        Dim sNFILE As String = String.Empty

        ' A cancelled dialog writes nothing, even when FileName still holds an earlier choice.
        If SaveFileDialog.ShowDialog <> DialogResult.OK Then Exit Sub
        sNFILE = SaveFileDialog.FileName

        ' An empty file name skips writing entirely.
        If sNFILE <> String.Empty Then
            ' This constructor overwrites any existing file, and Using closes the writer even if
            ' Write throws.
            Using SW As New System.IO.StreamWriter(sNFILE)

                SW.Write(ReportBrowser.DocumentText)
            End Using
        End If

    End Sub
    Private Sub ReportViewerForm_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dispose(True)
    End Sub
    Private Sub CloseButton_Click(sender As System.Object, e As System.EventArgs) Handles CloseButton.Click
        Close
    End Sub
End Class
