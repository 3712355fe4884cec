' Builds a two-segment toggle from two labels in a panel, where only the highlighted label is
' enabled and so only it can be clicked. Clicking it hands the highlight to the other side,
' records the new side in LeftSelectedState and raises Toggled. LeftSelected applies the same
' visuals from code without raising the event. OnLayout keeps each label half the panel wide.
Imports System.Windows.Forms

Class ToggleButtonPanel

    Inherits Panel

    Protected LeftLabel As Label
    Protected RightLabel As Label
    ''' <summary>
    ''' Starts True to match the constructor, which highlights the left label and disables the right
    ''' one.
    ''' </summary>
    Protected LeftSelectedState As Boolean = True
    Public Event Toggled As EventHandler(Of ToggleEventArgs)

    ' The code that defines the button control.
    Public Sub New()
        MyBase.New()


        Me.LeftLabel = New Label
        Me.LeftLabel.Text = StringTable.GetString153()

        Me.LeftLabel.BackColor = Color.DodgerBlue

        Me.LeftLabel.Height = Me.Height
        ' Width and Height here are the panel's default size; OnLayout recomputes both labels once
        ' the real size is set.
        Me.LeftLabel.Width = Me.Width \ 2


        Me.LeftLabel.TextAlign = ContentAlignment.MiddleCenter


        AddHandler Me.LeftLabel.Click, AddressOf Me.Button_Click

        ' Button_Click identifies the label by its Tag, which never changes, because
        ' ShowRightSelected and ShowLeftSelected rewrite Text.
        Me.LeftLabel.Tag = StringTable.GetString153()

        Me.RightLabel = New Label
        Me.RightLabel.Text = StringTable.GetString81()

        Me.RightLabel.BackColor = Color.LightGray

        Me.RightLabel.Left = Me.LeftLabel.Width

        Me.RightLabel.Height = Me.Height
        Me.RightLabel.Width = Me.Width \ 2


        Me.RightLabel.TextAlign = ContentAlignment.MiddleCenter


        AddHandler Me.RightLabel.Click, AddressOf Me.Button_Click


        Me.RightLabel.Tag = StringTable.GetString154()

        ' A disabled label raises no Click, so at start only the left label responds.
        Me.RightLabel.Enabled = False

        Me.Font = New Font(StringTable.GetString152(), 10.0F)

        Me.ForeColor = Color.White

        Me.Controls.Add(LeftLabel)
        Me.Controls.Add(RightLabel)
    End Sub

    ' Event handlers.
    Private Sub Button_Click( _
      ByVal sender As Object, ByVal e As EventArgs)
        Dim ctl As Label = CType(sender, Label)
        Dim CaptionText As String = ctl.Tag.ToString()

        Dim evt As New ToggleEventArgs

        ' Any other tag, in practice the right label's, falls to the Else branch and selects the
        ' left side.
        If CaptionText = StringTable.GetString153() Then
            ShowRightSelected()
            evt.Selected = False
            LeftSelectedState = False
        Else
            ShowLeftSelected()
            evt.Selected = True
            LeftSelectedState = True
        End If

        RaiseEvent Toggled(Me, evt)

    End Sub

    Public Property LeftSelected() As Boolean
        Get
            Return LeftSelectedState
        End Get
        Set(ByVal Value As Boolean)
            If Value Then
                ShowLeftSelected()
            Else
                ShowRightSelected()
            End If
            ' The state is stored after the visuals are applied, and no Toggled event is raised
            ' for changes made from code.
            LeftSelectedState = Value
        End Set
    End Property

    Protected Sub ShowRightSelected()
        Me.LeftLabel.BackColor = Color.LightGray
        Me.LeftLabel.Text = StringTable.GetString81()
        Me.LeftLabel.Enabled = False
        Me.RightLabel.BackColor = Color.Gray
        Me.RightLabel.Text = StringTable.GetString154()
        Me.RightLabel.Enabled = True
    End Sub

    Protected Sub ShowLeftSelected()
        Me.LeftLabel.BackColor = Color.DodgerBlue
        Me.LeftLabel.Text = StringTable.GetString153()
        Me.LeftLabel.Enabled = True
        Me.RightLabel.BackColor = Color.LightGray
        Me.RightLabel.Text = StringTable.GetString81()
        Me.RightLabel.Enabled = False
    End Sub

    ' Adjust the width of the button.
    Protected Overrides Sub OnLayout(ByVal eventargs As LayoutEventArgs)

        MyBase.OnLayout(eventargs)
        Me.LeftLabel.Height = Me.Height
        ' Integer division leaves any odd pixel unused; a width of 101 gives two labels of 50,
        ' with the right one spanning 50 to 100.
        Me.LeftLabel.Width = Me.Width \ 2

        Me.RightLabel.Height = Me.Height
        Me.RightLabel.Width = Me.Width \ 2

        Me.RightLabel.Left = Me.LeftLabel.Width

    End Sub
    Private Sub InitializeComponent()
        SuspendLayout()
        '
        'Status
        '
        TabStop = True
        ResumeLayout(False)

    End Sub


    ''' <summary>
    ''' Selected is True when the left side has just become selected.
    ''' </summary>
    Public Class ToggleEventArgs
        Inherits System.EventArgs

        Private cSelected As Boolean

        Public Property Selected() As Boolean
            Get
                Return cSelected
            End Get
            Set(ByVal Value As Boolean)
                cSelected = Value
            End Set
        End Property
    End Class

End Class
