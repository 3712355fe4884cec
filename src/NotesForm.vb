' Shows the project's note in a rich-text editor. On Load it reads the note's RTF from
' AppState.Project.Note, and on FormClosing it writes the editor's RTF back, so edits reach the
' project only through that closing handler. Toolbar handlers act directly on the editor's current
' selection. Printing goes through a print preview: BeginPrint rewinds NextPageStart, each
' PrintPage call fills one page with FormatRange until the text runs out, and EndPrint calls
' ResetFormatRange.
Partial Friend Class NotesForm
    ''' <summary>
    ''' Character index where the next printed page starts; it is carried between PrintPage calls
    ''' and reset to zero at the start of each print job.
    ''' </summary>
    Dim NextPageStart As Integer = 0

    Private Sub NotesForm_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Me.Icon = AppIcons.NotesIcon
        Me.Text = AppHelpers.BuildLabel() & StringTable.GetString410()
        Me.BackColor = AppState.GridBackColor

        ' Processes pending window messages before the style update and before the note content is
        ' loaded.
        System.Windows.Forms.Application.DoEvents()

        Me.SetStyle(CType(0, ControlStyles), True)
        Me.UpdateStyles()


        ' Loads the saved note as RTF; FormClosing writes it back, so the two must stay paired.
        NotesEditor.Rtf = AppState.Project.Note


    End Sub

    Private Sub NotesForm_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' By the time this runs, FormClosing has already copied the editor's content into the
        ' project note.
        Me.Dispose(True)

    End Sub

    Private Sub NotesForm_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' FormClosing fires before FormClosed, so the note is saved while the editor still holds
        ' its content.
        AppState.Project.Note = NotesEditor.Rtf

    End Sub

    Private Sub tsbNOTES_UNDO_Click(sender As Object, e As System.EventArgs) Handles UndoButton.Click

        NotesEditor.Undo()

    End Sub

    Private Sub tsbNOTES_REDO_Click(sender As Object, e As System.EventArgs) Handles RedoButton.Click

        NotesEditor.Redo()

    End Sub

    Private Sub tsbNOTES_CUT_Click(sender As Object, e As System.EventArgs) Handles CutButton.Click

        NotesEditor.Cut()
        ' Focus goes back to the editor so typing can continue after a toolbar click.
        NotesEditor.Focus()

    End Sub

    Private Sub tsbNOTES_COPY_Click(sender As Object, e As System.EventArgs) Handles CopyButton.Click

        NotesEditor.Copy()
        NotesEditor.Focus()

    End Sub

    Private Sub tsbNOTES_PAST_Click(sender As Object, e As System.EventArgs) Handles PasteButton.Click

        NotesEditor.Paste()
        NotesEditor.Focus()

    End Sub

    Private Sub tsbNOTES_IMAGE_Click(sender As Object, e As System.EventArgs) Handles ImageButton.Click

        With ImageDialog
            .Title = StringTable.GetString411()
            .Filter = StringTable.GetString412()
            .FilterIndex = 1
        End With

        ' An image is inserted only when the dialog returns OK and the file name differs from that
        ' string-table value.
        If ImageDialog.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso ImageDialog.FileName <> StringTable.GetString81() Then

            ' Inserts the image by putting it on the clipboard and pasting, which replaces
            ' whatever the clipboard held before.
            System.Windows.Forms.Clipboard.SetDataObject(System.Drawing.Image.FromFile(ImageDialog.FileName))
            NotesEditor.Paste()

        End If
        NotesEditor.Focus()
    End Sub

    Private Sub tsbNOTES_FONT_Click(sender As Object, e As System.EventArgs) Handles FontButton.Click

        FontPicker.ShowColor = True

        ' The chosen font and colour apply only to the current selection or insertion point.
        If FontPicker.ShowDialog() = Windows.Forms.DialogResult.OK Then

            NotesEditor.SelectionFont = FontPicker.Font
            NotesEditor.SelectionColor = FontPicker.Color

        End If
        NotesEditor.Focus()

    End Sub

    Private Sub tsbNOTES_ALIGNSX_Click(sender As Object, e As System.EventArgs) Handles AlignLeftButton.Click

        NotesEditor.SelectionAlignment = HorizontalAlignment.Left

    End Sub

    Private Sub tsbNOTES_ALIGNCX_Click(sender As Object, e As System.EventArgs) Handles AlignCenterButton.Click

        NotesEditor.SelectionAlignment = HorizontalAlignment.Center

    End Sub

    Private Sub tsbNOTES_ALIGNDX_Click(sender As Object, e As System.EventArgs) Handles AlignRightButton.Click

        NotesEditor.SelectionAlignment = HorizontalAlignment.Right

    End Sub

    Private Sub tsbNOTES_ALIGNGX_Click(sender As Object, e As System.EventArgs) Handles AlignJustifyButton.Click

        ' Sets the wrap width to the editor's visible width; the selection's alignment is not
        ' changed here.
        NotesEditor.RightMargin = NotesEditor.ClientRectangle.Width

    End Sub

    Private Sub tsbNOTES_POINTS_Click(sender As Object, e As System.EventArgs) Handles BulletButton.Click

        ' Each click flips bullets on or off for the selected paragraphs.
        NotesEditor.SelectionBullet = Not NotesEditor.SelectionBullet

    End Sub

    Private Sub btCLOSE_Click(sender As Object, e As System.EventArgs) Handles CloseButton.Click

        Me.Close()

    End Sub

    Private Sub PrintButton_Click(sender As Object, e As System.EventArgs) Handles PrintButton.Click

        ' Margins are in hundredths of an inch, so 30 gives 0.3 inch on every side.
        Dim PrnMargin As New Printing.Margins(30, 30, 30, 30)

        PrintPreview.Document = DocumentPrinter

        DocumentPrinter.OriginAtMargins = False

        ' Set Printer Margins
        DocumentPrinter.PrinterSettings.DefaultPageSettings.Margins = PrnMargin

        ' Set Printer Orientation
        ' um ..... The Printer Orientation and 
        ' the .landscape Att. are not equivalent...but as long as we're 
        ' passing a margin that by Default assumes the paper was in Landscape mode .... 
        DocumentPrinter.PrinterSettings.DefaultPageSettings.Landscape = False
        DocumentPrinter.PrinterSettings.DefaultPageSettings.Color = True

        ' Set Document Orientation
        DocumentPrinter.DefaultPageSettings.Landscape = True

        ' Set the Document Margins
        DocumentPrinter.DefaultPageSettings.Margins = PrnMargin
        DocumentPrinter.DefaultPageSettings.Color = True
        DocumentPrinter.DocumentName = StringTable.GetString82()

        ' The preview runs the document once, and OK prints it again; BeginPrint makes each run
        ' start at the first character.
        If PrintPreview.ShowDialog() = Windows.Forms.DialogResult.OK Then

            DocumentPrinter.Print()

        End If

    End Sub


    Private Sub PrnDoc_BeginPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles DocumentPrinter.BeginPrint

        ' Without this reset, a second run (the real print after the preview) would continue from
        ' where the previous run stopped.
        NextPageStart = 0

    End Sub

    Private Sub PrnDoc_EndPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles DocumentPrinter.EndPrint

        ' Runs once per job after its last page, for both the preview and the actual print.
        NotesEditor.ResetFormatRange()

    End Sub

    Private Sub PrnDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles DocumentPrinter.PrintPage

        ' FormatRange fills this page starting at NextPageStart, and its result becomes the next
        ' page's start. With 5000 characters, a first page returning 2300 sets HasMorePages True;
        ' the next call starts at 2300 and, by returning 5000, ends the job.
        NextPageStart = NotesEditor.FormatRange(False, e, NextPageStart, NotesEditor.TextLength)

        If NextPageStart < NotesEditor.TextLength Then

            e.HasMorePages = True

        Else

            e.HasMorePages = False

        End If

    End Sub

End Class
