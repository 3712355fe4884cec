''' <summary>
''' Reports which of four color schemes the current visual style uses and the border color that goes
''' with it. Each read of CurrentScheme or CurrentColor runs DetectScheme again, so the result
''' follows theme changes at run time and nothing is cached. CurrentColor uses the detected enum
''' value as an index into SchemeColors. All members are shared and the constructor is private, so
''' no instance is ever created.
''' </summary>
Friend NotInheritable Class ThemeColors
    Private Const NormalColorName As String = "NormalColor"
    Private Const HomeSteadName As String = "HomeStead"
    Private Const MetallicName As String = "Metallic"
    Private Const NoThemeName As String = "NoTheme"
    ''' <summary>
    ''' Order must match the ColorScheme values, because CurrentColor indexes this array by the
    ''' enum's integer value.
    ''' </summary>
    Private Shared ReadOnly SchemeColors() As Color = {Color.FromArgb(127, 157, 185), Color.FromArgb(164, 185, 127), Color.FromArgb(165, 172, 178), Color.FromArgb(132, 130, 132)}

    Public Enum ColorScheme
        Normal = 0
        HomeStead = 1
        Metallic = 2
        NoTheme = 3
    End Enum

    Public Shared ReadOnly Property CurrentScheme As ColorScheme
        Get
            Return DetectScheme()
        End Get
    End Property

    Public Shared ReadOnly Property CurrentColor As Color
        Get
            ' A Metallic scheme gives index 2, which returns Color.FromArgb(165, 172, 178). An
            ' enum value with no entry in SchemeColors would throw IndexOutOfRangeException.
            Return SchemeColors(CInt(CurrentScheme))
        End Get
    End Property

    Private Sub New()
    End Sub

    Private Shared Function DetectScheme() As ColorScheme
        Dim result As ColorScheme = ColorScheme.NoTheme
        ' All three checks must pass, because the OS may lack visual styles, the user may have
        ' turned them off, or the application may render without them. If any check fails, the
        ' result stays NoTheme whatever the scheme name is.
        If VisualStyles.VisualStyleInformation.IsSupportedByOS AndAlso VisualStyles.VisualStyleInformation.IsEnabledByUser AndAlso Application.RenderWithVisualStyles Then
            Dim schemeName As String = VisualStyles.VisualStyleInformation.ColorScheme
            If schemeName = StringTable.GetString161() Then
                result = ColorScheme.Normal
            ElseIf schemeName = StringTable.GetString162() Then
                result = ColorScheme.HomeStead
            ElseIf schemeName = StringTable.GetString163() Then
                result = ColorScheme.Metallic
            Else
                ' A scheme name that matches none of the three strings also falls back to NoTheme.
                result = ColorScheme.NoTheme
            End If
        End If
        Return result
    End Function
End Class
