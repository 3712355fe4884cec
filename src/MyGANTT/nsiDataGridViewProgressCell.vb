' Draws a progress bar in a DataGridView cell that holds an integer from 0 to 100. Formatting
' returns one tiny bitmap, so the image cell's own drawing adds nothing. Paint lets the base class
' draw first, then fills the bar and writes the number on top.
Imports App.Dialogs
Imports App

Namespace Global.MyGANTT
Public Class nsiDataGridViewProgressCell
    Inherits DataGridViewImageCell

    Public Sub New()
        ' Paint reads the value with CInt, so a value that cannot convert to Integer throws there.
        ValueType = GetType(Integer)
    End Sub

    Protected Overrides Function GetFormattedValue(ByVal value As Object, ByVal rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle, ByVal valueTypeConverter As System.ComponentModel.TypeConverter, ByVal formattedValueTypeConverter As System.ComponentModel.TypeConverter, ByVal context As DataGridViewDataErrorContexts) As Object
        ' As a Static local, the bitmap is created once per cell object and returned on every
        ' later call.
        Static emptyBitmap As New Bitmap(1, 1, Imaging.PixelFormat.Format32bppArgb)
        Return emptyBitmap
    End Function

    Protected Overrides Sub Paint(ByVal g As System.Drawing.Graphics, ByVal clipBounds As System.Drawing.Rectangle, ByVal cellBounds As System.Drawing.Rectangle, ByVal rowIndex As Integer, ByVal cellState As System.Windows.Forms.DataGridViewElementStates, ByVal value As Object, ByVal formattedValue As Object, ByVal errorText As String, ByVal cellStyle As System.Windows.Forms.DataGridViewCellStyle, ByVal advancedBorderStyle As System.Windows.Forms.DataGridViewAdvancedBorderStyle, ByVal paintParts As System.Windows.Forms.DataGridViewPaintParts)

        ' The value is the progress from 0 to 100; the bar fills that share of the cell.
        Dim nProgress As Integer = Math.Max(0, Math.Min(100, CInt(value)))
        Dim cellText As System.Drawing.Brush = New SolidBrush(cellStyle.ForeColor)

        Dim stringFormat As New StringFormat
        stringFormat.Alignment = StringAlignment.Center
        stringFormat.LineAlignment = StringAlignment.Center

        ' The base class paints the background and borders first, so the bar is drawn over them.
        MyBase.Paint(g, clipBounds, cellBounds, rowIndex, cellState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts)

        ' The bar is inset 2 px on each side; a cell 104 px wide at 50 gives (104 - 4) * 50 / 100
        ' = 50 px.
        g.FillRectangle(New SolidBrush(AppState.ProgressColor), cellBounds.X + 2, cellBounds.Y + 2, CInt((cellBounds.Width - 4) * nProgress / 100), cellBounds.Height - 4)
        ' The text is centred on the whole cell, over the bar.
        g.DrawString(nProgress.ToString & StringTable.GetString103(), cellStyle.Font, cellText, cellBounds, stringFormat)
        stringFormat.Dispose()
        stringFormat = Nothing
    End Sub

End Class

End Namespace
