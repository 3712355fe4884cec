''' <summary>
''' Form whose load handler is empty, so loading adds no behaviour.
''' </summary>
Friend Class PlainToolForm

    Private Sub frmLICENSE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
