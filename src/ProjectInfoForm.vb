' Lets the user view and edit the name, owner and description of the shared AppState.Project, and
' pick a logo image. On load, the form sets its icon, title and background, then copies the
' project values into the text boxes. OK writes the text boxes back to the project before closing,
' while Close leaves the project unchanged. Clicking the logo opens a file dialog, and any image
' larger than 150 pixels on a side is scaled down to fit.
Imports System.Drawing.Drawing2D
Class ProjectInfoForm

    Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    ''' <summary>
    ''' Application.DoEvents lets pending window messages run, so the form can paint its icon, title
    ''' and color before the fields are filled.
    ''' </summary>
    Private Sub Property_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '-------------------------------------------------
        'フォームのアイコン
        '-------------------------------------------------
        Icon = AppIcons.FormIcon()
        '-------------------------------------------------
        'フォームのタイトル
        '-------------------------------------------------
        Text = AppHelpers.BuildLabel() + StringTable.GetString558()
        '-------------------------------------------------
        'フォームの背景色
        '-------------------------------------------------
        BackColor = AppState.GridBackColor
        '-------------------------------------------------
        'フォームの必要な部品表示
        '-------------------------------------------------
        Application.DoEvents()
        Call FORM_PRJ_SHOW()
    End Sub
    '**********************************************************************
    'システム変数に値をセット
    '**********************************************************************
    Private Sub FORM_PRJ_SET()
        ' Only OkButton_Click calls this, so closing any other way discards the edits.
        With AppState.Project

            .Name = tbNAME.Text
            .Owner = tbOWNER.Text
            .Description = DescriptionTextBox.Text

        End With
    End Sub
    '**********************************************************************
    'システム変数の値を表示
    '**********************************************************************
    Private Sub FORM_PRJ_SHOW()
        With AppState.Project
            tbNAME.Text = .Name
            tbOWNER.Text = .Owner
            DescriptionTextBox.Text = .Description
        End With
    End Sub
    ''' <summary>
    ''' The form is disposed as soon as it closes, so it cannot be shown again afterwards.
    ''' </summary>
    Private Sub PROPERTY_Closed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed


        Dispose(True)

    End Sub
    '**********************************************************************
    'OKボタンの動作
    '**********************************************************************
    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click


        ' The values must be saved before Close, because closing leads to Dispose in
        ' PROPERTY_Closed.
        Call FORM_PRJ_SET()
        Close()

    End Sub
    '**********************************************************************
    '閉じるボタンの動作
    '**********************************************************************
    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Close()
    End Sub

    Private Sub LogoPictureBox_Click(sender As Object, e As EventArgs) Handles LogoPictureBox.Click

        Dim dlg As New OpenFileDialog()
        Dim img As System.Drawing.Image = Nothing
        Dim imgSX As Integer = 0
        Dim imgSY As Integer = 0
        Dim imgS As Integer = 0

        With dlg
            .CheckFileExists = True
            .ShowReadOnly = False
            .Filter = StringTable.GetString550()
            ' FilterIndex counts from 1, so the second entry of the filter string is preselected.
            .FilterIndex = 2

            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                ' A failure while loading, scaling or showing reports an error and leaves the box
                ' empty.
                Try

                    img = System.Drawing.Image.FromFile(.FileName)
                    imgSX = img.Size.Width
                    imgSY = img.Size.Height

                    'IMG のサイズを調整
                    If imgSX > 150 Or imgSY > 150 Then

                        Dim ds As Single = 0

                        imgS = imgSX
                        If imgSY > imgSX Then
                            imgS = imgSY
                        End If

                        ' The longer side sets the scale. For example, 600x300 gives imgS 600 and
                        ' ds 0.25, so the result is 150x75.
                        ds = 150 / imgS

                        Dim imgSrc As New System.Drawing.Bitmap(img)
                        ' CInt rounds the scaled sizes to whole pixels.
                        Dim imgDst As New System.Drawing.Bitmap(CInt(imgSrc.Width * ds), CInt(imgSrc.Height * ds))
                        Dim g As Graphics = Graphics.FromImage(imgDst)
                        g.InterpolationMode = InterpolationMode.HighQualityBicubic
                        g.DrawImage(imgSrc, 0, 0, imgDst.Width + 1, imgDst.Height + 1)
                        g.Dispose()
                        imgSrc.Dispose()
                        ' The source image is released after drawing, and img now points to the
                        ' scaled bitmap that the picture box will hold.
                        img.Dispose()
                        img = imgDst

                    End If

                    Me.LogoPictureBox.Image = img

                Catch ex As Exception
                    MessageBox.Show(StringTable.GetString551(), StringTable.GetString552(), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.LogoPictureBox.Image = Nothing
                End Try

            End If

        End With
        ' The dialog is released whether or not a file was chosen.
        dlg.Dispose()
    End Sub
End Class
