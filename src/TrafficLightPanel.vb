' Uses three labels as a green, gold and red selector. Clicking any label highlights it, sets
' CurrentIndex to -1, 0 or 1 and raises StateChanged. The State setter applies the same mapping
' from code, stores the raw value and raises StatusChanged instead. Each Show method repaints all
' three labels, so exactly one keeps its highlight colour. OnLayout splits the width into thirds.
Imports System.Windows.Forms


Class TrafficLightPanel

    Inherits Panel

    Protected GreenLabel As Label
    Protected GoldLabel As Label
    Protected RedLabel As Label


    ''' <summary>
    ''' Starts at 0 to match the constructor, which gives only the gold label its highlight colour.
    ''' </summary>
    Protected CurrentIndex As Integer = 0
    Public Event StateChanged As EventHandler(Of StateChangedEventArgs)
    Public Delegate Sub StatusChangedHandler(ByVal status As String)
    ''' <summary>
    ''' Raised only by the State setter; clicks raise StateChanged instead.
    ''' </summary>
    Public Event StatusChanged As StatusChangedHandler

    Public Sub New()
        MyBase.New()

        ' Set up the controls in the user control.

        Me.GreenLabel = New Label
        Me.GreenLabel.Text = StringTable.GetString138()

        Me.GreenLabel.ForeColor = Color.Black
        Me.GreenLabel.BackColor = Color.LightGray

        ' Set the progress bar button dimensions.
        Me.GreenLabel.Height = Me.Height
        ' Width and Height come from the panel's default size, and OnLayout recomputes them once
        ' the real size is known.
        Me.GreenLabel.Width = Me.Width \ 3
        Me.GreenLabel.Left = 0


        Me.GreenLabel.TextAlign = ContentAlignment.MiddleCenter

        ' Set up the click event handler.
        AddHandler Me.GreenLabel.Click, AddressOf Me.Button_Click


        ' Each tag equals the label's starting text, and Button_Click matches on the tag.
        Me.GreenLabel.Tag = StringTable.GetString138()

        Me.GreenLabel.Enabled = True

        Me.GoldLabel = New Label
        Me.GoldLabel.Text = StringTable.GetString139()

        Me.GoldLabel.ForeColor = Color.Black
        Me.GoldLabel.BackColor = Color.Gold

        Me.GoldLabel.Left = Me.GreenLabel.Width

        ' Set the progress bar button dimensions.
        Me.GoldLabel.Height = Me.Height
        Me.GoldLabel.Width = Me.Width \ 3


        Me.GoldLabel.TextAlign = ContentAlignment.MiddleCenter

        ' Set up the click event handler.
        AddHandler Me.GoldLabel.Click, AddressOf Me.Button_Click


        Me.GoldLabel.Tag = StringTable.GetString139()

        Me.GoldLabel.Enabled = True

        Me.RedLabel = New Label
        Me.RedLabel.Text = StringTable.GetString140()

        Me.RedLabel.ForeColor = Color.Black
        Me.RedLabel.BackColor = Color.LightGray

        Me.RedLabel.Left = Me.GoldLabel.Right


        ' Set the progress bar button dimensions.
        Me.RedLabel.Height = Me.Height
        Me.RedLabel.Width = Me.Width \ 3


        Me.RedLabel.TextAlign = ContentAlignment.MiddleCenter

        ' Set up the click event handler.
        AddHandler Me.RedLabel.Click, AddressOf Me.Button_Click


        Me.RedLabel.Tag = StringTable.GetString140()

        ' All three labels stay enabled, so clicking the current one reapplies its state and still
        ' raises StateChanged.
        Me.RedLabel.Enabled = True


        Me.Font = New Font(StringTable.GetString152(), 10.0F)
        ' The labels keep black text because their own ForeColor was set explicitly above.
        Me.ForeColor = Color.White

        Me.Controls.Add(GreenLabel)
        Me.Controls.Add(GoldLabel)
        Me.Controls.Add(RedLabel)
    End Sub

    ' Event handlers for the labels.
    Private Sub Button_Click( _
      ByVal sender As Object, ByVal e As EventArgs)
        Dim ctl As Label = CType(sender, Label)
        Dim CaptionText As String = ctl.Tag.ToString()

        Dim evt As New StateChangedEventArgs

        ' Compare tag of the sender and set the equalent state.
        If CaptionText = StringTable.GetString138() Then

            ShowGreen()
            ' Accepted is False in every branch.
            evt.Accepted = False
            CurrentIndex = -1
        ElseIf CaptionText = StringTable.GetString139() Then

            ShowYellow()
            evt.Accepted = False
            CurrentIndex = 0
        ElseIf CaptionText = StringTable.GetString140() Then

            ShowRed()
            evt.Accepted = False
            CurrentIndex = 1
        End If

        ' Raised after CurrentIndex is updated, so handlers that read State see the new value.
        RaiseEvent StateChanged(Me, evt)

    End Sub

    Public Property State() As Integer
        Get
            Return CurrentIndex
        End Get
        Set(ByVal Value As Integer)
            ' change state.
            If Value = -1 Then
                ShowGreen()
            ElseIf Value = 0 Then
                ShowYellow()
            ElseIf Value = 1 Then
                ShowRed()
            Else
                ' Any other value shows gold, but the raw value is still stored; State = 5 shows
                ' gold yet reads back 5.
                ShowYellow()

            End If
            CurrentIndex = Value

            ' Raised on every assignment, even when the value is unchanged.
            RaiseEvent StatusChanged(StringTable.GetString155())

        End Set
    End Property

    ''' <summary>
    ''' Resets the other two labels so that only the red label keeps its highlight.
    ''' </summary>
    Protected Sub ShowRed()

        Me.GreenLabel.ForeColor = Color.Black
        Me.GreenLabel.BackColor = Color.LightGray
        Me.GreenLabel.Text = StringTable.GetString138()
        Me.GoldLabel.ForeColor = Color.Black
        Me.GoldLabel.BackColor = Color.LightGray
        Me.GoldLabel.Text = StringTable.GetString139()
        Me.RedLabel.ForeColor = Color.Black
        Me.RedLabel.BackColor = Color.Red
        Me.RedLabel.Text = StringTable.GetString140()

    End Sub

    Protected Sub ShowYellow()

        Me.GreenLabel.ForeColor = Color.Black
        Me.GreenLabel.BackColor = Color.LightGray
        Me.GreenLabel.Text = StringTable.GetString138()
        Me.GoldLabel.ForeColor = Color.Black
        Me.GoldLabel.BackColor = Color.Gold
        Me.GoldLabel.Text = StringTable.GetString139()
        Me.RedLabel.ForeColor = Color.Black
        Me.RedLabel.BackColor = Color.LightGray
        Me.RedLabel.Text = StringTable.GetString140()

    End Sub

    Protected Sub ShowGreen()

        Me.GreenLabel.ForeColor = Color.Black
        Me.GreenLabel.BackColor = Color.Lime
        Me.GreenLabel.Text = StringTable.GetString138()
        Me.GoldLabel.ForeColor = Color.Black
        Me.GoldLabel.BackColor = Color.LightGray
        Me.GoldLabel.Text = StringTable.GetString139()
        Me.RedLabel.ForeColor = Color.Black
        Me.RedLabel.BackColor = Color.LightGray
        Me.RedLabel.Text = StringTable.GetString140()

    End Sub

    ' This function allows the control to resize its
    ' labels appropriately.
    Protected Overrides Sub OnLayout(ByVal eventargs As LayoutEventArgs)

        MyBase.OnLayout(eventargs)
        ' The division is floating-point and is rounded on assignment. A width of 100 gives 33,
        ' while 101 gives 34, so the labels span 102 pixels; the constructor's \ truncates to 33
        ' instead.
        Dim buttonwidth As Integer = 0
        Dim height As Integer = 0

        ' set buttonwidth
        buttonwidth = Me.Width / 3


        height = Me.Height

        ' Set the button dimensions.
        Me.GreenLabel.Height = height
        Me.GreenLabel.Width = buttonwidth
        Me.GreenLabel.Left = 0

        Me.GoldLabel.Height = height
        Me.GoldLabel.Width = buttonwidth
        ' Each Left is chained from the previous Right so the labels touch with no gap.
        Me.GoldLabel.Left = Me.GreenLabel.Right

        Me.RedLabel.Height = height
        Me.RedLabel.Width = buttonwidth
        Me.RedLabel.Left = Me.GoldLabel.Right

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
    ''' Button_Click always sends Accepted as False.
    ''' </summary>
    Public Class StateChangedEventArgs
        Inherits System.EventArgs

        Private cAccepted As Boolean

        Public Property Accepted() As Boolean
            Get
                Return cAccepted
            End Get
            Set(ByVal Value As Boolean)
                cAccepted = Value
            End Set
        End Property
    End Class

End Class
