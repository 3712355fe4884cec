Imports App.Dialogs
Imports App

Namespace Global.MyGANTT
''' <summary>
''' Image cell that draws a priority as a coloured, labelled block instead of an image:
''' GetFormattedValue hands the base painter a blank bitmap, and Paint then draws the block on top
''' of it.
''' </summary>
Public Class nsiDataGridViewPriorityCell
    Inherits DataGridViewImageCell

    Public Sub New()
        ' The value type comes from a StringTable entry resolved by Type.GetType; if that name
        ' does not resolve, ValueType is set to Nothing.
        ValueType = Type.GetType(StringTable.GetString137())
    End Sub

    Protected Overrides Function GetFormattedValue(ByVal value As Object, ByVal rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle, ByVal valueTypeConverter As System.ComponentModel.TypeConverter, ByVal formattedValueTypeConverter As System.ComponentModel.TypeConverter, ByVal context As DataGridViewDataErrorContexts) As Object
        ' Always the same blank 1x1 image, so the base image painting shows nothing.
        Static emptyBitmap As New Bitmap(1, 1, Imaging.PixelFormat.Format32bppArgb)
        ' The Static local makes one bitmap shared by every cell and call, so disposing it would
        ' break later painting of all cells.
        Return emptyBitmap
    End Function

    Protected Overrides Sub Paint(ByVal g As System.Drawing.Graphics, ByVal clipBounds As System.Drawing.Rectangle, ByVal cellBounds As System.Drawing.Rectangle, ByVal rowIndex As Integer, ByVal cellState As System.Windows.Forms.DataGridViewElementStates, ByVal value As Object, ByVal formattedValue As Object, ByVal errorText As String, ByVal cellStyle As System.Windows.Forms.DataGridViewCellStyle, ByVal advancedBorderStyle As System.Windows.Forms.DataGridViewAdvancedBorderStyle, ByVal paintParts As System.Windows.Forms.DataGridViewPaintParts)

        ' Only -1, 0 and 1 get a fill and a label. Any other value shows just the base painting.
        Dim nPrior As Integer = CInt(value)
        Dim cellBrush As System.Drawing.Brush = New SolidBrush(cellStyle.BackColor)
        ' The label brush follows the style's ForeColor, so text colour tracks selection and row
        ' styles while each fill colour stays fixed per priority.
        Dim cellText As System.Drawing.Brush = New SolidBrush(cellStyle.ForeColor)

        ' Centering both ways places the label in the middle of cellBounds, which is also the
        ' middle of the inset fill.
        Dim stringFormat As New StringFormat
        stringFormat.Alignment = StringAlignment.Center
        stringFormat.LineAlignment = StringAlignment.Center

        ' The base class paints the background and borders first, so the fill is drawn over them.
        MyBase.Paint(g, clipBounds, cellBounds, rowIndex, cellState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts)

        ' A Nothing value converts through CInt to 0 and paints as the gold case; e.g. a 60x20
        ' cell at (100,40) gets a 56x16 fill at (102,42).
        If nPrior = -1 Then
            ' The 2-pixel inset keeps the grid lines visible.
            g.FillRectangle(Brushes.Lime, cellBounds.X + 2, cellBounds.Y + 2, cellBounds.Width - 4, cellBounds.Height - 4)
            g.DrawString(StringTable.GetString138(), cellStyle.Font, cellText, cellBounds, stringFormat)
        ElseIf nPrior = 0 Then
            g.FillRectangle(Brushes.Gold, cellBounds.X + 2, cellBounds.Y + 2, cellBounds.Width - 4, cellBounds.Height - 4)
            g.DrawString(StringTable.GetString139(), cellStyle.Font, cellText, cellBounds, stringFormat)
        ElseIf nPrior = 1 Then
            g.FillRectangle(Brushes.Red, cellBounds.X + 2, cellBounds.Y + 2, cellBounds.Width - 4, cellBounds.Height - 4)
            g.DrawString(StringTable.GetString140(), cellStyle.Font, cellText, cellBounds, stringFormat)
        End If
        ' The StringFormat and brushes are created on every paint call, so they are released here
        ' each time; the shared Brushes.Lime, Gold and Red are not disposed.
        stringFormat.Dispose()
        stringFormat = Nothing
        cellBrush.Dispose()
        cellText.Dispose()
    End Sub

End Class

End Namespace
