''' <summary>
''' Lets the user pick a logo image, shrinks it to fit within 150 pixels, and stores it in the
''' shared AppState.Config. On load, the form copies the configured logo into pbLOGO. Clicking the
''' picture box replaces only the displayed image. OK copies that image back into the configuration,
''' saves the configuration to disk and closes the form. Close discards the choice, because only OK
''' writes the picture box back.
''' </summary>
Friend Class LogoForm

#Region "BUTTON EVENTS"

    Private Sub pbLOGO_Click(sender As System.Object, e As System.EventArgs) Handles pbLOGO.Click

        ' The dialog is disposed at the end of the method, whatever the user chose.
        Dim lOpenFileDIALOG As New OpenFileDialog
        Dim lLogo As System.Drawing.Image = Nothing
        Dim lPictureWIDTH As Integer = 0
        Dim lPictureHEIGHT As Integer = 0
        Dim lOriginalSIZE As Integer = 0

        With lOpenFileDIALOG

            'Prerequisites             ----------------------------------------------------------------------------------------------------
            .CheckFileExists = True
            .ShowReadOnly = False

            'Filters                   ----------------------------------------------------------------------------------------------------
            .Filter = StringTable.GetString550()
            ' FilterIndex is 1-based, so the second description and pattern pair in the filter
            ' string is selected first.
            .FilterIndex = 2

            'If the user selects OK, try to load the selected file as an image and to resize it to fit the given Picture Box width and height   
            If .ShowDialog = Windows.Forms.DialogResult.OK Then

                Try

                    'User Selection        ------------------------------------------------------------------------------------------------------
                    lLogo = Image.FromFile(lOpenFileDIALOG.FileName)
                    lPictureWIDTH = lLogo.Size.Width
                    lPictureHEIGHT = lLogo.Size.Height

                    ' Images up to 150 pixels on both sides are shown at their loaded size; larger
                    ' ones are scaled down.
                    If lPictureWIDTH > 150 Or lPictureHEIGHT > 150 Then

                        'Local Variables     -------------------------------------------------------------------------------------------------------
                        Dim lPCT As Single = Nothing

                        'Local Variables     -------------------------------------------------------------------------------------------------------
                        lOriginalSIZE = lPictureWIDTH
                        If lPictureHEIGHT > lPictureWIDTH Then lOriginalSIZE = lPictureHEIGHT
                        ' The longer side decides the scale. For example, a 600 by 300 image gives
                        ' lPCT = 150 / 600 = 0.25, so the thumbnail is 150 by 75 and keeps its
                        ' proportions.
                        lPCT = 150 / lOriginalSIZE

                        Dim lORIGINAL As New Bitmap(lLogo)
                        ' CInt rounds the scaled sizes, so a side can end up one pixel away from
                        ' the exact product.
                        Dim lTHUMB As New Bitmap(CInt(lORIGINAL.Width * lPCT), CInt(lORIGINAL.Height * lPCT))
                        Dim g As Graphics = Graphics.FromImage(lTHUMB)
                        g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                        ' The target rectangle is one pixel larger than the thumbnail in each
                        ' direction; the extra pixel falls outside the bitmap and is clipped.
                        g.DrawImage(lORIGINAL, 0, 0, lTHUMB.Width + 1, lTHUMB.Height + 1)
                        g.Dispose()
                        lORIGINAL.Dispose()
                        ' Disposing the image from Image.FromFile releases the lock it holds on
                        ' the source file. The thumbnail no longer depends on that image.
                        lLogo.Dispose()
                        lLogo = lTHUMB
                    End If

                    ' On success, the picture box takes either the original image or the
                    ' thumbnail.
                    pbLOGO.Image = lLogo
                Catch ex As Exception
                    ' Any failure while loading or scaling leaves the box empty, so OK keeps the
                    ' previous logo.
                    Windows.Forms.MessageBox.Show(StringTable.GetString551(), StringTable.GetString552(), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                    pbLOGO.Image = Nothing
                End Try
            End If
        End With
        lOpenFileDIALOG.Dispose()
    End Sub

    Private Sub btOK_Click(sender As System.Object, e As System.EventArgs) Handles btOK.Click

        Dim lMESSAGE As String = String.Empty

        'Local     Variables           ------------------------------------------------------------------------------------------------------
        Call SaveLOGO()

        ' SaveLOGO must run before this line so that the configuration written here already holds
        ' the chosen logo.
        lMESSAGE = AppState.TemplatePath & StringTable.GetString521()
        AppHelpers.SaveConfig(lMESSAGE, AppState.Config)

        Me.Close()

    End Sub

    Private Sub btCLOSE_Click(sender As System.Object, e As System.EventArgs) Handles btCLOSE.Click

        Me.Close()

    End Sub

#End Region

#Region "METHODS"

    'GET LOGO
    Private Sub GetLOGO()

        'Global    Variables           -----------------------------------------------------------------------------------------------------
        If Not AppState.Config.Logo Is Nothing Then pbLOGO.Image = AppState.Config.Logo

    End Sub

    'SAVE LOGO
    Private Sub SaveLOGO()

        'Global    Variables           -----------------------------------------------------------------------------------------------------
        If Not pbLOGO.Image Is Nothing Then AppState.Config.Logo = pbLOGO.Image

    End Sub


#End Region

#Region "EVENT METHODS"

    'FORM EVENT - LOAD CURRENT LOGO
    Private Sub frmLOGO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Icon = AppIcons.AppIcon
        Text = AppHelpers.BuildLabel() & StringTable.GetString549()

        'Global    Variables           -----------------------------------------------------------------------------------------------------
        BackColor = AppState.GridBackColor
        ' This handles pending window messages, such as the repaint after the colour change,
        ' before the logo is loaded.
        Application.DoEvents()

        'Local     Variables           ------------------------------------------------------------------------------------------------------
        Call GetLOGO()

    End Sub

    'FORM EVENT - CLOSE FORM
    Private Sub frmLOGO_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        ' Releases the form's resources once it has closed, whether it was closed by OK or by
        ' Close.
        Me.Dispose(True)

    End Sub

#End Region

End Class
