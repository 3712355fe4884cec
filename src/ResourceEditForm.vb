' A dialog that adds, edits or deletes one resource in the shared project held in AppState.
' Form_Load reads a resource ID from the form's Tag and looks it up. It stores add or edit mode in
' sACTION as a StringTable value, which OkButton_Click later compares against. SetResource builds
' a fresh clsResource from the controls, and LoadResource does the reverse. Every way of closing
' ends in Form_Closed, which updates the project.
Imports MyGANTT.NORREMEX.clsCLASSES

Friend Class ResourceEditForm

    Private sRESOURCEID As String
    Private sACTION As String = String.Empty
    ''' <summary>
    ''' In edit mode this is the matched entry from the project list, and DeleteButton_Click reads
    ''' its Name; OK replaces it with the object built from the controls.
    ''' </summary>
    Private oRESOURCE As clsResource = Nothing

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Close()
    End Sub

    Private Sub SetDefault()
        CostBox.Text = StringTable.GetString143()
        ColorPanel.BackColor = AppState.ProgressColor
    End Sub

    Private Sub SetResource()
        oRESOURCE = New clsResource
        oRESOURCE.ResourceColor = ColorPanel.BackColor
        ' A cost that is not a number, or none, is taken as 0.
        Decimal.TryParse(CostBox.Text, oRESOURCE.UnitCost)
        oRESOURCE.Name = ResourceNameBox.Text
        oRESOURCE.Note = NoteBox.Text
    End Sub

    Private Sub LoadResource()
        ColorPanel.BackColor = oRESOURCE.ResourceColor
        CostBox.Text = oRESOURCE.UnitCost.ToString
        ResourceNameBox.Text = oRESOURCE.Name
        NoteBox.Text = oRESOURCE.Note
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        ' iIdx ends as the count of entries before the match, for example 2 when the edited
        ' resource is third in the list.
        Dim iIdx = 0
        Dim oItem As clsResource
        SetResource()
        If sACTION = StringTable.GetString432() Then
            AppState.Project.Resources.Add(oRESOURCE)
        ElseIf sACTION = StringTable.GetString433() Then
            iIdx = 0
            For Each oItem In AppState.Project.Resources
                If oItem.ID = sRESOURCEID Then
                    Exit For
                Else
                    iIdx += 1
                End If
            Next
            ' Edit mode is only set when the ID was found at load, so iIdx points at that entry
            ' and it is replaced in place. Tasks refer to resources by name, so they follow a
            ' rename.
            For Each oTSK As clsTask In AppState.Project.Tasks
                If oTSK.Resource = AppState.Project.Resources(iIdx).Name Then oTSK.Resource = oRESOURCE.Name
            Next
            ' The task loop above must run before this line, because it reads the old name from
            ' this slot; after the swap it would compare against the new name.
            AppState.Project.Resources(iIdx) = oRESOURCE
        End If
        ' The last saved colour becomes what SetDefault offers for the next new resource.
        AppState.ProgressColor = oRESOURCE.ResourceColor
        Close()
    End Sub

    Private Sub ColorPanel_Click(sender As Object, e As EventArgs) Handles ColorPanel.Click
        ColorChooser.Color = ColorPanel.BackColor
        If ColorChooser.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ColorPanel.BackColor = ColorChooser.Color
        End If
    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = AppIcons.atq()

        Me.Text = AppHelpers.BuildLabel() & StringTable.GetString434()

        Me.BackColor = AppState.GridBackColor

        Application.DoEvents()

        Dim boFOUND As Boolean = False
        boFOUND = False

        ' The caller must set Tag before showing the form, with an empty string meaning a new
        ' resource. The upper-cased value is compared as is, so a stored ID matches only if it is
        ' upper case.
        sRESOURCEID = Me.Tag.ToString.ToUpper
        If sRESOURCEID <> String.Empty Then
            Me.Text = AppHelpers.BuildLabel() & StringTable.GetString435()
            TitleLabel.Text = StringTable.GetString436()
            For Each oRESOURCE In AppState.Project.Resources
                If oRESOURCE.ID = sRESOURCEID Then
                    boFOUND = True
                    Exit For
                End If
            Next
            If boFOUND Then
                DeleteButton.Visible = True
                sACTION = StringTable.GetString433()
                LoadResource()
            End If
        End If
        ' An ID that is not found also falls into add mode, so OK appends a new resource rather
        ' than replacing one.
        If sRESOURCEID = String.Empty Or (Not boFOUND) Then
            Me.Text = AppHelpers.BuildLabel() & StringTable.GetString437()
            TitleLabel.Text = StringTable.GetString438()
            DeleteButton.Visible = False
            sACTION = StringTable.GetString432()
            SetDefault()
        End If
        Application.DoEvents()
    End Sub

    Private Sub Form_Closed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' This runs after OK, Delete and the Close button alike.
        AppState.Project.Update(StringTable.GetString439())
        Dispose(True)
    End Sub

    Private Sub DeleteButton_Click(sender As Object, e As EventArgs) Handles DeleteButton.Click
        Dim oRES As clsResource = Nothing
        Dim oTSK As clsTask = Nothing
        If MessageBox.Show(StringTable.GetString440(), StringTable.GetString441(), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            For Each oRES In AppState.Project.Resources
                If oRES.ID = sRESOURCEID Then
                    ' Leaving the loop right after Remove stops the enumeration from continuing
                    ' over the changed collection.
                    AppState.Project.Resources.Remove(oRES)
                    Exit For
                End If
            Next
            For Each oTSK In AppState.Project.Tasks
                ' Matching uses the name loaded at open, so unsaved edits in the name box play no
                ' part.
                If oTSK.Resource = oRESOURCE.Name Then
                    oTSK.Resource = StringTable.GetString75()
                End If
            Next
            Close()
        End If
    End Sub
End Class
