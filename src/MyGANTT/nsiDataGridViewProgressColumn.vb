' Grid column that creates each new cell from an nsiDataGridViewProgressCell template.
Imports App.Dialogs
Namespace Global.MyGANTT
Public Class nsiDataGridViewProgressColumn
    Inherits DataGridViewImageColumn

    Public Sub New()
        CellTemplate = New nsiDataGridViewProgressCell()
    End Sub

End Class

End Namespace
