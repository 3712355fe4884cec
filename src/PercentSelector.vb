Imports System.Windows.Forms

''' <summary>
''' Five labels acting as buttons for 0, 25, 50, 75 and 100 percent. Exactly one is highlighted
''' DodgerBlue, and CurrentValue holds its percentage.
''' </summary>
Class PercentSelector
    Inherits Panel


    'Label
    Protected FirstLabel As Label
    Protected SecondLabel As Label
    Protected ThirdLabel As Label
    Protected FourthLabel As Label
    Protected FifthLabel As Label
    Protected CurrentValue As Integer = 0

    Public Event PercentChanged As EventHandler(Of PercentEventArgs)


    Public Sub New()
        MyBase.New()

        Dim buttonwidth As Integer = 0
        ' Width here is the panel's default size, not its final one; OnLayout recomputes all five
        ' labels once the real size is set.
        buttonwidth = Me.Width / 5 ' die breite an anzahl aufteilen

        Me.FirstLabel = New Label
        Me.FirstLabel.Text = StringTable.GetString142()

        Me.FirstLabel.ForeColor = Color.White

        ' Starts highlighted to match the initial CurrentValue of 0.
        Me.FirstLabel.BackColor = Color.DodgerBlue

        ' Set the progress bar button dimensions.
        Me.FirstLabel.Height = Me.Height
        Me.FirstLabel.Width = buttonwidth
        Me.FirstLabel.Left = 0


        Me.FirstLabel.TextAlign = ContentAlignment.MiddleCenter

        ' Set up the click event handler.
        AddHandler Me.FirstLabel.Click, AddressOf Me.Button_Click


        ' Button_Click identifies a label by its Tag, not its Text, so the five tags must be
        ' distinct. With a duplicate, the earlier branch would always win.
        Me.FirstLabel.Tag = StringTable.GetString143()

        Me.FirstLabel.Enabled = True

        Me.SecondLabel = New Label
        Me.SecondLabel.Text = StringTable.GetString144()

        Me.SecondLabel.ForeColor = Color.White

        Me.SecondLabel.BackColor = Color.DarkGray

        ' Set the progress bar button dimensions.
        Me.SecondLabel.Height = Me.Height
        Me.SecondLabel.Width = buttonwidth
        Me.SecondLabel.Left = FirstLabel.Right


        Me.SecondLabel.TextAlign = ContentAlignment.MiddleCenter

        ' Set up the click event handler.
        AddHandler Me.SecondLabel.Click, AddressOf Me.Button_Click


        Me.SecondLabel.Tag = StringTable.GetString145()

        Me.SecondLabel.Enabled = True

        Me.ThirdLabel = New Label
        Me.ThirdLabel.Text = StringTable.GetString146()

        Me.ThirdLabel.ForeColor = Color.White

        Me.ThirdLabel.BackColor = Color.DarkGray

        ' Set the progress bar button dimensions.
        Me.ThirdLabel.Height = Me.Height
        Me.ThirdLabel.Width = buttonwidth
        Me.ThirdLabel.Left = SecondLabel.Right


        Me.ThirdLabel.TextAlign = ContentAlignment.MiddleCenter

        ' Set up the click event handler.
        AddHandler Me.ThirdLabel.Click, AddressOf Me.Button_Click


        Me.ThirdLabel.Tag = StringTable.GetString147()

        Me.ThirdLabel.Enabled = True

        Me.FourthLabel = New Label
        Me.FourthLabel.Text = StringTable.GetString148()

        Me.FourthLabel.ForeColor = Color.White

        Me.FourthLabel.BackColor = Color.DarkGray

        ' Set the progress bar button dimensions.
        Me.FourthLabel.Height = Me.Height
        Me.FourthLabel.Width = buttonwidth
        Me.FourthLabel.Left = ThirdLabel.Right


        Me.FourthLabel.TextAlign = ContentAlignment.MiddleCenter

        ' Set up the click event handler.
        AddHandler Me.FourthLabel.Click, AddressOf Me.Button_Click


        Me.FourthLabel.Tag = StringTable.GetString149()

        Me.FourthLabel.Enabled = True

        Me.FifthLabel = New Label
        Me.FifthLabel.Text = StringTable.GetString150()

        Me.FifthLabel.ForeColor = Color.White

        Me.FifthLabel.BackColor = Color.DarkGray

        ' Set the progress bar button dimensions.
        Me.FifthLabel.Height = Me.Height
        Me.FifthLabel.Width = buttonwidth
        Me.FifthLabel.Left = FourthLabel.Right


        Me.FifthLabel.TextAlign = ContentAlignment.MiddleCenter

        ' Set up the click event handler.
        AddHandler Me.FifthLabel.Click, AddressOf Me.Button_Click


        Me.FifthLabel.Tag = StringTable.GetString151()

        Me.FifthLabel.Enabled = True


        ' The labels set no font of their own, so they take this one from the panel once added.
        Me.Font = New Font(StringTable.GetString152(), 10.0F)
        Me.ForeColor = Color.White

        Me.Controls.Add(FirstLabel)
        Me.Controls.Add(SecondLabel)
        Me.Controls.Add(ThirdLabel)
        Me.Controls.Add(FourthLabel)
        Me.Controls.Add(FifthLabel)
    End Sub

    ' the event handlers
    Private Sub Button_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' This event handler is called when any of the labels
        ' got clicked. It finds out which one has been
        ' clicked by comparing the sender's tag.

        Dim ctl As Label = CType(sender, Label)

        ' Next, get the original sender tag.
        Dim CaptionText As String = ctl.Tag.ToString()

        ' The args carry no percentage. Handlers read SelectedValue, which HighlightSegment has
        ' already updated before the event is raised.
        Dim evt As New PercentEventArgs

        ' Compare tag of the sender and set the equalent state.
        If CaptionText = StringTable.GetString143() Then
            HighlightSegment(0)
            evt.Selected = False
        ElseIf CaptionText = StringTable.GetString145() Then
            HighlightSegment(25)
            evt.Selected = False
        ElseIf CaptionText = StringTable.GetString147() Then
            HighlightSegment(50)
            evt.Selected = False
        ElseIf CaptionText = StringTable.GetString149() Then
            HighlightSegment(75)
            evt.Selected = False
        ElseIf CaptionText = StringTable.GetString151() Then
            HighlightSegment(100)
            evt.Selected = False
        End If

        RaiseEvent PercentChanged(Me, evt)

    End Sub
    ''' <summary>
    ''' Only 0, 25, 50, 75 and 100 are kept; any other value selects the first segment and stores 0.
    ''' Setting this does not raise PercentChanged.
    ''' </summary>
    Public Property SelectedValue() As Integer
        Get
            Return CurrentValue
        End Get
        Set(ByVal Value As Integer)
            ' change state.
            If Value = 0 Then
                HighlightSegment(0)
            ElseIf Value = 25 Then
                HighlightSegment(25)
            ElseIf Value = 50 Then
                HighlightSegment(50)
            ElseIf Value = 75 Then
                HighlightSegment(75)
            ElseIf Value = 100 Then
                HighlightSegment(100)
            Else
                HighlightSegment(0)
            End If
        End Set
    End Property

    ' Reset all segments, then highlight the selected one.
    Protected Sub HighlightSegment(ByVal state As Integer)

        ' Reset the labels to their default state.
        Me.FirstLabel.BackColor = Color.DarkGray
        Me.SecondLabel.BackColor = Color.DarkGray
        Me.ThirdLabel.BackColor = Color.DarkGray
        Me.FourthLabel.BackColor = Color.DarkGray
        Me.FifthLabel.BackColor = Color.DarkGray

        ' Check which option is selected and set the selected state.
        Select Case state
            ' A state outside these five cases leaves every segment gray and CurrentValue
            ' unchanged.
            Case 0
                Me.FirstLabel.BackColor = Color.DodgerBlue
                Me.CurrentValue = 0
            Case 25
                Me.SecondLabel.BackColor = Color.DodgerBlue
                Me.CurrentValue = 25
            Case 50
                Me.ThirdLabel.BackColor = Color.DodgerBlue
                Me.CurrentValue = 50
            Case 75
                Me.FourthLabel.BackColor = Color.DodgerBlue
                Me.CurrentValue = 75
            Case 100
                Me.FifthLabel.BackColor = Color.DodgerBlue
                Me.CurrentValue = 100
        End Select

    End Sub

    ' This function allows the control to resize its
    ' labels appropriately.
    Protected Overrides Sub OnLayout(ByVal eventargs As LayoutEventArgs)

        MyBase.OnLayout(eventargs)
        ' Width / 5 rounds to nearest on assignment. A width of 203 gives 41, so the labels span
        ' 205 pixels; 202 gives 40, leaving 2 pixels uncovered. Each Left chains off the previous
        ' label's Right, so the labels must be placed in this order.
        Dim buttonwidth As Integer = 0
        Dim height As Integer = 0

        'set button width
        buttonwidth = Me.Width / 5


        height = Me.Height

        ' Set the progress bar button dimensions.
        Me.FirstLabel.Height = height
        Me.FirstLabel.Width = buttonwidth
        Me.FirstLabel.Left = 0

        Me.SecondLabel.Height = height
        Me.SecondLabel.Width = buttonwidth
        Me.SecondLabel.Left = FirstLabel.Right

        Me.ThirdLabel.Height = height
        Me.ThirdLabel.Width = buttonwidth
        Me.ThirdLabel.Left = SecondLabel.Right

        Me.FourthLabel.Height = height
        Me.FourthLabel.Width = buttonwidth
        Me.FourthLabel.Left = ThirdLabel.Right

        Me.FifthLabel.Height = height
        Me.FifthLabel.Width = buttonwidth
        Me.FifthLabel.Left = FourthLabel.Right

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
    ''' Raised by PercentChanged; see Button_Click for how Selected is filled.
    ''' </summary>
    Public Class PercentEventArgs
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
