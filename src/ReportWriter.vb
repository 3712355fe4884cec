' Builds pieces of an HTML report into a caller-owned StringBuilder: a DataGridView rendered as a
' table, a standalone image, a header text block, a logo with name and address, and a footer.
' Every method appends fixed fragments from StringTable around the values it inserts. Images are
' embedded inline as PNG strings from AppHelpers.ImageToBase64, together with their pixel width
' and height. The class keeps no state, so the order of the document's sections is set entirely by
' the order in which callers invoke these methods on the same builder.
Imports System.Drawing.Imaging
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.TextBox

Friend NotInheritable Class ReportWriter

    ''' <summary>
    ''' The private constructor stops instantiation, because every member is Shared.
    ''' </summary>
    Private Sub New()
        'Empty
    End Sub

    ''' <summary>
    ''' Writes the grid's visible columns as a header row, then one row per grid row, giving each
    ''' cell a width percentage taken from its column.
    ''' </summary>
    Public Shared Sub AppendGrid(ByRef Html As System.Text.StringBuilder, Grid As DataGridView)

        Dim HtmlCell As DataGridViewCell
        Dim HtmlColumn As DataGridViewColumn
        Dim arrListColWidth As New List(Of Integer)
        Dim intColWidth, intTableWidth, intColPct, intRowPct As Integer

        Dim intCnt As Integer = 0
        Dim intRowCnt As Integer = 0
        Dim HtmlRow As DataGridViewRow
        Dim strCellValue As String = String.Empty

        Dim img As Image
        Dim imgWidth, imgHeight As Integer
        Dim strImageString As String

        ' Percentages are relative to the whole control width. For example, a 150-pixel column in
        ' a 600-pixel grid gives 150*100/600 = 25, and 100 of 300 gives 33.33, which CInt rounds
        ' to 33.
        intTableWidth = Grid.Width
        For Each HtmlColumn In Grid.Columns
            If HtmlColumn.Visible Then
                intColWidth = HtmlColumn.Width
                intColPct = CInt((intColWidth * 100) / intTableWidth)
                arrListColWidth.Add(intColPct)
            End If
        Next

        'Add Table Header
        Html.AppendLine(StringTable.GetString0())
        Html.AppendLine(StringTable.GetString1())
        Html.AppendLine(StringTable.GetString2())

        ' intCnt counts only visible columns, so it indexes arrListColWidth, which was filled in
        ' the same column order with the same visibility test.
        intCnt = 0
        For Each HtmlColumn In Grid.Columns
            If HtmlColumn.Visible Then
                intRowPct = arrListColWidth(intCnt)
                Html.AppendLine(StringTable.GetString3() + intRowPct.ToString() + StringTable.GetString4() + HtmlColumn.HeaderText + StringTable.GetString5())
                intCnt += 1
            End If
        Next

        Html.AppendLine(StringTable.GetString6())

        ' Each row resets intCnt, so its visible cells line up with the header's percentages by
        ' position.
        For Each HtmlRow In Grid.Rows
            Html.AppendLine(StringTable.GetString2())
            intCnt = 0
            For Each HtmlCell In HtmlRow.Cells
                If HtmlCell.Visible Then
                    intRowPct = arrListColWidth(intCnt)
                    ' An image cell's Value is cast to Image and embedded with its own width and
                    ' height. Every other cell is written as text.
                    If TypeOf HtmlCell Is DataGridViewImageCell Then
                        strImageString = String.Empty
                        imgWidth = 0
                        imgHeight = 0

                        img = CType(HtmlCell.Value, Image)
                        strImageString = AppHelpers.ImageToBase64(img, ImageFormat.Png)
                        imgWidth = img.Width
                        imgHeight = img.Height
                        Html.AppendLine(StringTable.GetString7() + intRowPct.ToString() + StringTable.GetString8() + strImageString + StringTable.GetString9() + imgWidth.ToString() + StringTable.GetString10() + imgHeight.ToString() + StringTable.GetString11())

                    Else
                        ' Value can be Nothing, and then ToString throws. The catch puts fixed
                        ' text in the cell instead. The cell's own text is HTML-encoded.
                        Try
                            strCellValue = System.Net.WebUtility.HtmlEncode(HtmlCell.Value.ToString)
                        Catch ex As Exception
                            strCellValue = StringTable.GetString12()
                        End Try

                        Html.AppendLine(StringTable.GetString7() + intRowPct.ToString() + StringTable.GetString4() + strCellValue + StringTable.GetString5())
                    End If

                    intCnt += 1
                End If
            Next
            Html.AppendLine(StringTable.GetString6())
        Next

        Html.AppendLine(StringTable.GetString13())
        Html.AppendLine(StringTable.GetString14())

    End Sub

    ''' <summary>
    ''' Embeds one image, such as a chart, at its native pixel size between fixed fragments. The
    ''' image is used without a check for Nothing.
    ''' </summary>
    Public Shared Sub AppendImage(ByRef Html As System.Text.StringBuilder, imgChartImage As Image)
        Dim strImageString As String = String.Empty
        Dim imgWidth, imgHeight As Integer

        imgWidth = 0
        imgHeight = 0

        strImageString = AppHelpers.ImageToBase64(imgChartImage, ImageFormat.Png)
        imgWidth = imgChartImage.Width
        imgHeight = imgChartImage.Height

        Html.AppendLine(StringTable.GetString15())
        Html.AppendLine(StringTable.GetString16() + strImageString + StringTable.GetString9() + imgWidth.ToString() + StringTable.GetString10() + imgHeight.ToString() + StringTable.GetString17())
        Html.AppendLine(StringTable.GetString18())

    End Sub

    ''' <summary>
    ''' Writes a block of fixed fragments with strHeader inserted once, unchanged, between fragments
    ''' 23 and 24.
    ''' </summary>
    Public Shared Sub AppendText(ByRef Html As System.Text.StringBuilder, strHeader As String)
        Html.AppendLine(StringTable.GetString19())
        Html.AppendLine(StringTable.GetString20())
        Html.AppendLine(StringTable.GetString21())
        Html.AppendLine(StringTable.GetString22())
        Html.AppendLine(StringTable.GetString23() + strHeader + StringTable.GetString24())
        Html.AppendLine(StringTable.GetString25())
        Html.AppendLine(StringTable.GetString26())
        Html.AppendLine(StringTable.GetString27())
        Html.AppendLine(StringTable.GetString28())
        Html.AppendLine(StringTable.GetString29())
        Html.AppendLine(StringTable.GetString30())
        Html.AppendLine(StringTable.GetString31())
        Html.AppendLine(StringTable.GetString32())
        Html.AppendLine(StringTable.GetString33())
        Html.AppendLine(StringTable.GetString34())
        Html.AppendLine(StringTable.GetString35())
    End Sub

    ''' <summary>
    ''' Writes a logo, name and address block. The logo is optional, and the name is HTML-encoded
    ''' before insertion.
    ''' </summary>
    Public Shared Sub AppendLabeledImage(ByRef Html As System.Text.StringBuilder, strCompanyName As String, strCompAddr As String, imgCompanyLogo As Image)

        Dim strImageString As String = String.Empty
        Dim imgWidth, imgHeight As Integer

        imgWidth = 0
        imgHeight = 0

        ' With no logo, the width and height stay 0 and the image fragment further down is
        ' skipped, so the string conversion runs only when there is an image to embed.
        If imgCompanyLogo IsNot Nothing Then
            strImageString = AppHelpers.ImageToBase64(imgCompanyLogo, ImageFormat.Png)
            imgWidth = imgCompanyLogo.Width
            imgHeight = imgCompanyLogo.Height
        End If

        Html.AppendLine(StringTable.GetString36())
        Html.AppendLine(StringTable.GetString37())
        Html.AppendLine(StringTable.GetString38())

        If imgCompanyLogo IsNot Nothing Then
            Html.AppendLine(StringTable.GetString39() + strImageString + StringTable.GetString9() + imgWidth.ToString() + StringTable.GetString10() + imgHeight.ToString() + StringTable.GetString17())
        End If

        Html.AppendLine(StringTable.GetString40())
        Html.AppendLine(StringTable.GetString41())
        Html.AppendLine(StringTable.GetString42() + System.Net.WebUtility.HtmlEncode(strCompanyName) + StringTable.GetString18())
        ' The address is appended as passed, between the same fragments used around the name.
        Html.AppendLine(StringTable.GetString43() + strCompAddr + StringTable.GetString18())
        Html.AppendLine(StringTable.GetString40())
        Html.AppendLine(StringTable.GetString44())
        Html.AppendLine(StringTable.GetString45())

    End Sub

    ''' <summary>
    ''' Appends six fixed fragments with no inserted values.
    ''' </summary>
    Public Shared Sub AppendFooter(ByRef Html As System.Text.StringBuilder)

        Html.AppendLine(StringTable.GetString46())
        Html.AppendLine(StringTable.GetString47())
        Html.AppendLine(StringTable.GetString48())
        Html.AppendLine(StringTable.GetString49())
        Html.AppendLine(StringTable.GetString50())
        Html.AppendLine(StringTable.GetString51())

    End Sub

End Class
