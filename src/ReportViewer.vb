''' <summary>
''' Builds a title row above the browser, with print and HTML buttons beside it.
''' </summary>
Friend Class ReportViewer
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
End Class
