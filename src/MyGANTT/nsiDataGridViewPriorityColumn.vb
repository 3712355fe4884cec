' Grid column that creates each new cell from an nsiDataGridViewPriorityCell template.
Imports App.Dialogs
Namespace Global.MyGANTT
Public Class nsiDataGridViewPriorityColumn
    Inherits DataGridViewImageColumn

    Public Sub New()
        CellTemplate = New nsiDataGridViewPriorityCell()
    End Sub

End Class

End Namespace
