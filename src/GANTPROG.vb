' Holds the program's shared state and its startup and shutdown sequence, plus color conversion
' helpers and a color-picking wheel. Main first calls Initialize to build folder paths and create
' the folders. It then wires exception, idle, exit and session handlers, sets the thread culture,
' shows a splash form and runs the main form's message loop. Once that loop returns, Cleanup
' releases the shared objects. HslColorConverter works on a 0..240 scale and ColorConverter on a
' 0..255 scale; ColorWheel uses the latter to turn mouse points into a hue, saturation and
' brightness. ColorWheel keeps that selection in fields, raises ColorChanged and redraws on
' whichever Graphics its caller passed last.
Imports System.Drawing.Drawing2D
Imports System.Text
Imports System.Threading
Imports Microsoft.Win32
Imports MyGANTT.NORREMEX.clsCLASSES

''' <summary>
''' Holds shared values only; the private constructor below stops anyone creating an instance.
''' </summary>
Friend NotInheritable Class AppState
    Friend Shared Project As New clsProject
    Friend Shared Config As New clsConfig
    Friend Shared RecentFiles As New List(Of String)
    Friend Shared RecentFileQueue As New Queue(Of String)
    Friend Shared MaxRecentFiles As Integer = 5
    Friend Shared CurrentFile As String = String.Empty
    Friend Shared SplashForm As SplashForm
    Friend Shared MainForm As MainForm
    ''' <summary>
    ''' Every path stays empty until Program.Initialize builds it, so code that reads these before
    ''' Main starts gets empty strings.
    ''' </summary>
    Friend Shared BasePath As String = String.Empty
    Friend Shared DataPath As String = String.Empty
    Friend Shared BackupPath As String = String.Empty
    Friend Shared LogPath As String = String.Empty
    Friend Shared ReportPath As String = String.Empty
    Friend Shared ExportPath As String = String.Empty
    Friend Shared TemplatePath As String = String.Empty
    Friend Shared ImagePath As String = String.Empty
    Friend Shared HelpPath As String = String.Empty
    Friend Shared CachePath As String = String.Empty
    Friend Shared TempPath As String = String.Empty
    Friend Shared SchemaPath As String = String.Empty
    ''' <summary>
    ''' Seven entries, so any index into this array must be 0..6; the second entry is the orange
    ''' made from RGB 255,128,0.
    ''' </summary>
    Friend Shared PriorityColors As System.Drawing.Color() = {Color.Red, Color.FromArgb(255, 255, 128, 0), Color.Yellow, Color.Lime, Color.Cyan, Color.Blue, Color.Fuchsia}
    Friend Shared GridBackColor As Color = Color.Gainsboro
    Friend Shared HighlightColor As Color = Color.DodgerBlue
    Friend Shared ProgressColor As Color = Color.LimeGreen
    ''' <summary>
    ''' This is evaluated when AppState is first touched, so StringTable must already work at that
    ''' point.
    ''' </summary>
    Friend Shared Title As String = StringTable.GetString75()
    Friend Shared StatusText As String = String.Empty
    Friend Shared TextBackColor As Color = Color.Gainsboro
    Friend Shared TextColor As Color = Color.Black
    Friend Shared CompleteColor As Color = Color.LimeGreen
    Friend Shared SelectedColor As Color = Color.White
    ''' <summary>
    ''' Nothing until Initialize creates the list, and set back to Nothing by Cleanup.
    ''' </summary>
    Friend Shared LogMessages As List(Of String)
    Friend Shared IsLogging As Boolean = False
    Friend Shared IsDirty As Boolean = False
    Friend Shared IsClosing As Boolean = False
    Friend Const sTXT_INTERNATIONAL_TASK_STATUS_REGISTER As String = "REGISTER"
    Friend Const sTXT_INTERNATIONAL_TASK_STATUS_PROCESS As String = "PROCESS"
    Friend Const sTXT_INTERNATIONAL_TASK_STATUS_CLOSE As String = "CLOSE"

    Private Sub New()
    End Sub
End Class

Friend NotInheritable Class Program

    ''' <summary>
    ''' Every path other than BasePath is BasePath with a further suffix appended, so all of them
    ''' sit under one root. The paths must be assigned before the EnsureDirectory calls that use
    ''' them.
    ''' </summary>
    Private Shared Sub Initialize()
        AppState.BasePath = Application.StartupPath & StringTable.GetString119()
        AppState.DataPath = AppState.BasePath & StringTable.GetString120()
        AppState.BackupPath = AppState.BasePath & StringTable.GetString121()
        AppState.LogPath = AppState.BasePath & StringTable.GetString122()
        AppState.ReportPath = AppState.BasePath & StringTable.GetString123()
        AppState.ExportPath = AppState.BasePath & StringTable.GetString124()
        AppState.TemplatePath = AppState.BasePath & StringTable.GetString125()
        AppState.ImagePath = AppState.BasePath & StringTable.GetString126()
        AppState.HelpPath = AppState.BasePath & StringTable.GetString127()
        AppState.CachePath = AppState.BasePath & StringTable.GetString128()
        AppState.TempPath = AppState.BasePath & StringTable.GetString129()
        AppState.SchemaPath = AppState.BasePath & StringTable.GetString130()
        ' Each folder is created after its path is set; this runs before any form exists, so forms
        ' can rely on the folders being present.
        AppHelpers.EnsureDirectory(AppState.LogPath)
        AppHelpers.EnsureDirectory(AppState.DataPath)
        AppHelpers.EnsureDirectory(AppState.BackupPath)
        AppHelpers.EnsureDirectory(AppState.LogPath)
        AppHelpers.EnsureDirectory(AppState.ReportPath)
        AppHelpers.EnsureDirectory(AppState.ExportPath)
        AppHelpers.EnsureDirectory(AppState.TemplatePath)
        AppHelpers.EnsureDirectory(AppState.ImagePath)
        AppHelpers.EnsureDirectory(AppState.HelpPath)
        AppHelpers.EnsureDirectory(AppState.CachePath)
        AppHelpers.EnsureDirectory(AppState.TempPath)
        AppHelpers.EnsureDirectory(AppState.SchemaPath)
        ' Starts from an empty project before any form loads one.
        AppState.Project.Reset()
        AppState.LogMessages = New List(Of String)
        AppState.LogMessages.Clear()
        AppState.IsLogging = False
    End Sub

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment on the UI thread for dialogs, the clipboard
    ''' and drag and drop.
    ''' </summary>
    <STAThread()>
    Friend Shared Function Main(ByVal args() As String) As Integer
        ' Runs before any form is created, so the paths and the log list exist by the time forms
        ' read them.
        Initialize()

        'Set EnableVisualStyles
        Application.EnableVisualStyles()
        'Set SetCompatibleTextRenderingDefault
        Application.SetCompatibleTextRenderingDefault(False)
        'Call Doevents
        Application.DoEvents()


        ' ThreadException reports exceptions raised inside the UI message loop. UnhandledException
        ' reports exceptions from any other thread. OnExit is attached to both ProcessExit and
        ' ApplicationExit.
        AddHandler AppDomain.CurrentDomain.ProcessExit, AddressOf OnExit
        AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf OnUnhandledException
        AddHandler Application.ThreadException, AddressOf OnThreadException
        AddHandler Application.Idle, AddressOf OnIdle
        AddHandler Application.ApplicationExit, AddressOf OnExit

        AddHandler SystemEvents.SessionEnding, AddressOf OnSessionEnding

        'Check Parameters
        If args.Length > 0 Then
        End If

        ' Both the formatting culture and the UI resource culture are set on this thread before
        ' any form is built, so the forms pick them up.
        Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.CreateSpecificCulture(StringTable.GetString131())
        Thread.CurrentThread.CurrentUICulture = Globalization.CultureInfo.CreateSpecificCulture(StringTable.GetString131())

        'SPLASH
        AppState.SplashForm = New SplashForm With {
            .StartPosition = Windows.Forms.FormStartPosition.CenterScreen
        }
        ' No message loop runs yet, so DoEvents lets the splash paint before the main form's
        ' constructor does its work.
        AppState.SplashForm.Show()
        Application.DoEvents()

        AppState.MainForm = New MainForm

        'Run Application 
        Application.Run(AppState.MainForm)

        ' Runs only after Application.Run returns, that is, after the main form has closed.
        Cleanup()

        Return 0
    End Function

    ''' <summary>
    ''' After this, RecentFileQueue, LogMessages and Project are Nothing, so no code may use them
    ''' once Main returns.
    ''' </summary>
    Private Shared Sub Cleanup()
        AppState.CurrentFile = String.Empty
        AppState.MainForm = Nothing
        AppState.RecentFileQueue.Clear()
        AppState.RecentFileQueue = Nothing


        ' Detaches the UI handlers before the shared objects they could touch are released.
        RemoveHandler Application.ThreadException, AddressOf OnThreadException
        RemoveHandler AppDomain.CurrentDomain.UnhandledException, AddressOf OnUnhandledException
        RemoveHandler Application.Idle, AddressOf OnIdle
        RemoveHandler Application.ApplicationExit, AddressOf OnExit

        AppState.LogMessages.Clear()
        AppState.LogMessages = Nothing

        ' Resets the project before dropping the reference, so its contents are cleared even if
        ' another reference to it remains.
        AppState.Project.Reset()
        AppState.Project = Nothing

    End Sub

    ''' <summary>
    ''' Builds a framed report: a separator line, a heading, another separator, the message and
    ''' source, then a closing separator. Finally shows the box even when reading Message or Source
    ''' throws, and the empty Catch swallows that error. Once this handler returns, the message loop
    ''' keeps running.
    ''' </summary>
    Private Shared Sub OnThreadException(ByVal sender As Object, ByVal e As ThreadExceptionEventArgs)
        Dim sb As StringBuilder = New StringBuilder(String.Empty)
        sb.AppendLine(StringTable.GetString132())
        sb.AppendLine(StringTable.GetString133())
        sb.AppendLine(StringTable.GetString132())
        Try
            sb.AppendLine(StringTable.GetString134() & e.Exception.Message)
            sb.AppendLine(StringTable.GetString135() & e.Exception.Source)
        Catch ex As Exception
        Finally
            sb.AppendLine(StringTable.GetString132())
            MessageBox.Show(sb.ToString, StringTable.GetString82(), MessageBoxButtons.OK)
        End Try
    End Sub

    ''' <summary>
    ''' The report is built the same way as in OnThreadException. When e.IsTerminating is true, the
    ''' process still ends after the box is closed.
    ''' </summary>
    Private Shared Sub OnUnhandledException(ByVal sender As Object, ByVal e As UnhandledExceptionEventArgs)
        Dim sb As StringBuilder = New StringBuilder(String.Empty)
        Dim ex As Exception = CType(e.ExceptionObject, Exception)
        sb.AppendLine(StringTable.GetString132())
        sb.AppendLine(StringTable.GetString136())
        sb.AppendLine(StringTable.GetString132())
        Try
            sb.AppendLine(StringTable.GetString134() & ex.Message)
            sb.AppendLine(StringTable.GetString135() & ex.Source)
        Catch ex2 As Exception
        Finally
            sb.AppendLine(StringTable.GetString132())
            MessageBox.Show(sb.ToString, StringTable.GetString82(), MessageBoxButtons.OK)
        End Try
    End Sub

    ''' <summary>
    ''' Forces a full collection; its signature matches a standard EventHandler.
    ''' </summary>
    Private Shared Sub CollectGarbage(ByVal sender As Object, ByVal e As System.EventArgs)
        GC.Collect()
    End Sub

    Private Shared Sub OnIdle(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Shared Sub OnExit(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Shared Sub OnSessionEnding(ByVal sender As Object, ByVal e As Microsoft.Win32.SessionEndingEventArgs)
        Select Case e.Reason
            Case Microsoft.Win32.SessionEndReasons.Logoff
            Case Microsoft.Win32.SessionEndReasons.SystemShutdown
        End Select
    End Sub

End Class

''' <summary>
''' The empty override draws no border, while every other part of the tool strip keeps the
''' professional rendering.
''' </summary>
Friend Class BorderlessToolStripRenderer
    Inherits ToolStripProfessionalRenderer

    Friend Sub New()
    End Sub

    Protected Overrides Sub OnRenderToolStripBorder(e As ToolStripRenderEventArgs)
    End Sub

End Class

''' <summary>
''' Converts hue, lightness and saturation on a 0..240 scale to RGB using whole-number steps.
''' </summary>
Class HslColorConverter
    ''' <summary>
    ''' Hue is wrapped only once, so it must start in -240..480. A hue of 0 becomes 240. The result
    ''' then follows four zones: a rising ramp in the first sixth, a plateau at n2 up to one half, a
    ''' falling ramp up to two thirds, and n1 after that. The division is floating point and the
    ''' Integer return rounds it. For example, n1=0, n2=240, hue=20 gives (4800+20)/40 = 120.5,
    ''' which returns 120.
    ''' </summary>
    Private Shared Function HueToRgb(n1 As Integer, ByVal n2 As Integer, ByVal hue As Integer) As Integer
        If hue <= 0 Then hue += HLSMAX
        If hue > HLSMAX Then
            hue -= HLSMAX
        End If
        If hue < (HLSMAX / 6) Then
            Return n1 + ((n2 - n1) * hue + (HLSMAX / 12)) / (HLSMAX / 6)
        ElseIf hue < (HLSMAX / 2) Then
            Return n2
        ElseIf hue < (HLSMAX * 2 / 3) Then
            Return n1 + ((n2 - n1) * ((HLSMAX * 2 / 3) - hue) + (HLSMAX / 12)) / (HLSMAX / 6)
        End If
        Return n1
    End Function

    ''' <summary>
    ''' The parameters come in the order hue, lightness, saturation. Example h=0, l=60, s=240: m2 =
    ''' 28920/240 = 120.5, stored as 120; m1 = 0. Red uses hue 80, which is on the plateau, so red =
    ''' (120*255+120)/240 = 128. Green and blue both land on n1, giving 0, so the result is 128,0,0.
    ''' </summary>
    Public Shared Function FromHsl(h As Integer, l As Integer, s As Integer) As Color
        Dim blue, green, m1, m2, red As Integer
        If s = 0 Then
            ' A saturation of 0 gives gray. For example, l=120 gives 127.5, which rounds to 128
            ' for all three channels.
            Dim val As Integer = l * RGBMAX / HLSMAX
            red = val
            green = val
            blue = val
        Else
            ' The lightness half decides how m2, the upper bound of the channel range, is derived.
            If l <= HLSMAX / 2 Then
                m2 = (l * (HLSMAX + s) + HLSMAX / 2) / HLSMAX
            Else
                m2 = l + s - (l * s + HLSMAX / 2) / HLSMAX
            End If

            m1 = 2 * l - m2
            ' Red and blue take the hue shifted by one third of the circle, that is 80, in
            ' opposite directions. For h in 0..240 this keeps HueToRgb's input inside its
            ' single-wrap range.
            red = (HueToRgb(m1, m2, h + HLSMAX / 3) * RGBMAX + HLSMAX / 2) / HLSMAX
            green = (HueToRgb(m1, m2, h) * RGBMAX + HLSMAX / 2) / HLSMAX
            blue = (HueToRgb(m1, m2, h - HLSMAX / 3) * RGBMAX + HLSMAX / 2) / HLSMAX
        End If

        ' Color.FromArgb throws ArgumentException if any channel lies outside 0..255.
        Return Color.FromArgb(red, green, blue)
    End Function

    Sub New(clr As Color)
        mColor = clr
    End Sub

    Private mColor As Color
    Private Const HLSMAX As Integer = 240       'max value that H, S and L values can have
    Private Const RGBMAX As Integer = 255         'max value that R, G and B values can have

End Class

''' <summary>
''' Passes copies of the wheel's RGB and HSV values at the moment of the change; both are
''' structures, so a handler cannot alter the wheel through them.
''' </summary>
Class ColorChangedEventArgs
    Inherits EventArgs

    Public ReadOnly Property Rgb() As ColorConverter.RgbColor
        Get
            Return mRgb
        End Get
    End Property

    Public ReadOnly Property Hsv() As ColorConverter.HsvColor
        Get
            Return mHsv
        End Get
    End Property

    Public Sub New(ByVal rgbValue As ColorConverter.RgbColor, ByVal hsvValue As ColorConverter.HsvColor)
        mRgb = rgbValue
        mHsv = hsvValue
    End Sub

    Private mRgb As ColorConverter.RgbColor
    Private mHsv As ColorConverter.HsvColor
End Class

''' <summary>
''' Converts between RGB and an HSV form whose three components all use 0..255; a hue of 255 stands
''' for a full circle.
''' </summary>
Class ColorConverter

    ''' <summary>
    ''' These wrappers only build an HsvColor and pass it on to HsvToRgb or HsvToColor.
    ''' </summary>
    Shared Function HsvComponentsToRgb(h As Integer, ByVal s As Integer, ByVal v As Integer) As RgbColor
        Return HsvToRgb(New HsvColor(h, s, v))
    End Function

    Shared Function HsvToColor(ByVal hsv As HsvColor) As Color
        Dim rgb As RgbColor = HsvToRgb(hsv)
        Return Color.FromArgb(rgb.Red, rgb.Green, rgb.Blue)
    End Function

    Shared Function HsvComponentsToColor(h As Integer, s As Integer, v As Integer) As Color
        Return HsvToColor(New HsvColor(h, s, v))
    End Function

    ''' <summary>
    ''' Scales hue to degrees, and Mod 360 folds 255 (360 degrees) back to 0. The circle is split
    ''' into six 60-degree sectors; d1, d2 and d3 are the low, falling and rising channel levels.
    ''' Example 43,255,255: 60.7 degrees gives sector 1 with fraction 0.0118, so red = 0.988*255 =
    ''' 252, green = 255 and blue = 0.
    ''' </summary>
    Shared Function HsvToRgb(ByVal hsv As HsvColor) As RgbColor
        Dim blue As Decimal, green As Decimal, red As Decimal
        Dim hue As Decimal = ((hsv.Hue / 255D) * 360D) Mod 360D
        Dim sat As Decimal = hsv.Saturation / 255D, value As Decimal = hsv.Value / 255D
        Dim fraction As Decimal, index As Integer, d1 As Decimal, d2 As Decimal, d3 As Decimal, sector As Decimal

        If sat = 0 Then
            red = value
            green = value
            blue = value
        Else
            sector = hue / 60
            ' For hue inputs 0..255 the sector is below 6, so index is 0..5.
            index = Math.Floor(sector)
            fraction = sector - index
            d1 = value * (1 - sat)
            d2 = value * (1 - (sat * fraction))
            d3 = value * (1 - (sat * (1 - fraction)))

            Select Case index
                Case 0
                    red = value : green = d3 : blue = d1
                Case 1
                    red = d2 : green = value : blue = d1
                Case 2
                    red = d1 : green = value : blue = d3
                Case 3
                    red = d1 : green = d2 : blue = value
                Case 4
                    red = d3 : green = d1 : blue = value
                Case 5
                    red = value : green = d1 : blue = d2
            End Select
        End If
        ' The Decimal channels are converted to Integer by rounding when passed to the
        ' constructor.
        Return New RgbColor(red * 255, green * 255, blue * 255)
    End Function

    ''' <summary>
    ''' Value is the largest channel. When all channels are equal, saturation and hue are 0. The hue
    ''' base is 0, 2 or 4 sixths, depending on whether red, green or blue is largest; ties go to
    ''' red, then green. Example 0,255,0: hue = 2, which is 120 degrees, and 120/360*255 gives 85.
    ''' </summary>
    Shared Function RgbToHsv(ByVal rgb As RgbColor) As HsvColor
        Dim b, delta, g, hue, maxC, minC As Decimal
        Dim r As Decimal = rgb.Red / 255D
        g = rgb.Green / 255D
        b = rgb.Blue / 255D
        minC = Math.Min(Math.Min(r, g), b)
        maxC = Math.Max(Math.Max(r, g), b)

        Dim sat As Decimal, v As Decimal = maxC
        delta = maxC - minC
        ' This guard also prevents the divisions by delta and maxC below from dividing by zero.
        If maxC = 0 Or delta = 0 Then
            sat = 0
            hue = 0
        Else
            sat = delta / maxC
            If r = maxC Then
                hue = (g - b) / delta
            ElseIf g = maxC Then
                hue = 2 + ((b - r) / delta)
            Else
                hue = 4 + ((r - g) / delta)
            End If
        End If
        hue = hue * 60

        ' A hue that comes out negative when red is largest and blue exceeds green is moved into
        ' 0..360.
        If hue < 0 Then
            hue = hue + 360
        End If
        Return New HsvColor((hue / 360) * 255, sat * 255, v * 255)
    End Function

    ''' <summary>
    ''' The fields are public and unchecked; the converters here produce values in 0..255.
    ''' </summary>
    Public Structure RgbColor
        Dim Red As Integer
        Dim Green As Integer
        Dim Blue As Integer

        Sub New(ByVal r As Integer, ByVal g As Integer, ByVal b As Integer)
            Red = r
            Green = g
            Blue = b
        End Sub

        Public Overrides Function ToString() As String
            Return String.Format(StringTable.GetString756(), Red, Green, Blue)
        End Function
    End Structure

    ''' <summary>
    ''' All three fields use the 0..255 scale expected by ColorConverter.HsvToRgb.
    ''' </summary>
    Public Structure HsvColor
        Dim Hue As Integer
        Dim Saturation As Integer
        Dim Value As Integer

        Sub New(ByVal h As Integer, ByVal s As Integer, ByVal v As Integer)
            Hue = h
            Saturation = s
            Value = v
        End Sub

        Public Overrides Function ToString() As String
            Return String.Format(StringTable.GetString756(), Hue, Saturation, Value)
        End Function
    End Structure

End Class

Partial Class ColorWheel
    Implements IDisposable

    ''' <summary>
    ''' Can only be called through IDisposable. It also disposes gfx, which is the Graphics a caller
    ''' passed most recently, so that caller must not use it afterwards.
    ''' </summary>
    Private Sub Dispose() Implements IDisposable.Dispose
        If wheelBitmap IsNot Nothing Then
            wheelBitmap.Dispose()
        End If
        If wheelRegion IsNot Nothing Then
            wheelRegion.Dispose()
        End If
        If sliderRegion IsNot Nothing Then
            sliderRegion.Dispose()
        End If
        If gfx IsNot Nothing Then
            gfx.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Without this, state stays in a Dragging value and later HandleMouse calls never hit-test
    ''' again.
    ''' </summary>
    Public Sub Reset()
        state = DragState.Idle
    End Sub

    ''' <summary>
    ''' Updates the markers and colors and redraws, but does not raise ColorChanged.
    ''' </summary>
    Public Sub SetColor(ByVal gr As Graphics, ByVal hsvValue As ColorConverter.HsvColor)
        gfx = gr
        hsv = hsvValue
        UpdateFromHsv(hsv)
        Draw()
    End Sub

    ''' <summary>
    ''' The RGB value passes through RgbToHsv, whose hue has only 256 steps.
    ''' </summary>
    Public Sub SetRgb(ByVal gr As Graphics, ByVal rgbValue As ColorConverter.RgbColor)
        gfx = gr
        hsv = ColorConverter.RgbToHsv(rgbValue)
        UpdateFromHsv(hsv)
        Draw()
    End Sub

    ''' <summary>
    ''' Handles each mouse point of one gesture. The first point is hit-tested against the wheel and
    ''' the slider, and the resulting mode holds until Reset. ColorChanged is raised and a redraw
    ''' happens on every call.
    ''' </summary>
    Public Sub HandleMouse(ByVal gr As Graphics, ByVal pt As Point)
        Dim angle As Integer
        Dim delta As Point
        Dim distance As Double
        Dim newBrightnessPoint As Point
        Dim newColorPoint As Point = colorPoint
        newBrightnessPoint = brightnessPoint
        gfx = gr

        ' Point.Empty (0,0) skips the hit test, leaving state Idle so the cases below change
        ' nothing.
        If state = DragState.Idle AndAlso Not pt.IsEmpty() Then
            If wheelRegion.IsVisible(pt) Then
                state = DragState.DragWheel
            ElseIf sliderRegion.IsVisible(pt) Then
                state = DragState.DragSlider
            Else
                state = DragState.Outside
            End If
        End If

        Select Case state
            Case DragState.DragSlider, DragState.DraggingSlider
                Dim sliderPoint As Point = pt
                ' Keeps the slider marker inside sliderMin..sliderMax.
                If sliderPoint.Y < sliderMin Then
                    sliderPoint.Y = sliderMin
                ElseIf sliderPoint.Y > sliderMax Then
                    sliderPoint.Y = sliderMax
                End If
                newBrightnessPoint = New Point(sliderX, sliderPoint.Y)
                ' The top of the slider gives the highest brightness. For example, sliderMax=200,
                ' y=150 and scale=2 give 100.
                brightness = CInt((sliderMax - sliderPoint.Y) * scale)
                hsv.Value = brightness
                rgb = ColorConverter.HsvToRgb(hsv)
            Case DragState.DragWheel, DragState.DraggingWheel
                newColorPoint = pt
                delta = New Point(pt.X - center.X, pt.Y - center.Y)
                angle = GetAngle(delta)
                ' Distance is measured in units of the radius, so 1 is the rim.
                distance = Math.Sqrt((delta.X * delta.X) + (delta.Y * delta.Y)) / radius

                ' The clamp applies only from the second point onward. The marker is then snapped
                ' to the rim at the same angle.
                If state = DragState.DraggingWheel AndAlso distance > 1 Then
                    distance = 1

                    newColorPoint = GetPoint(angle, radius, center)
                End If
                ' Converts degrees to the 0..255 hue scale; for example, 90 degrees becomes 63.75,
                ' which rounds to 64.
                hsv.Hue = CInt(angle * 255 / 360)
                hsv.Saturation = CInt(distance * 255)
                hsv.Value = brightness
                rgb = ColorConverter.HsvToRgb(hsv)
                ' The same hue and saturation at full value become the top color of the slider
                ' gradient.
                fullColor = ColorConverter.HsvComponentsToColor(hsv.Hue, hsv.Saturation, 255)
        End Select
        selectedColor = ColorConverter.HsvToColor(hsv)
        OnColorChanged(rgb, hsv)
        ' A first-point state moves to its dragging state. DraggingOutside matches no case above,
        ' so an outside gesture changes nothing until Reset.
        Select Case state
            Case DragState.DragSlider
                state = DragState.DraggingSlider
            Case DragState.DragWheel
                state = DragState.DraggingWheel
            Case DragState.Outside
                state = DragState.DraggingOutside
        End Select
        ' The marker positions are stored only after the event, so they are in place before Draw.
        colorPoint = newColorPoint
        brightnessPoint = newBrightnessPoint
        Draw()
    End Sub

    ''' <summary>
    ''' Inverts the slider mapping in HandleMouse, giving y = sliderMax - value / scale.
    ''' </summary>
    Private Function GetBrightnessPoint(ByVal value As Integer) As Point
        Return New Point(sliderX, CInt(sliderMax - value / scale))
    End Function

    ''' <summary>
    ''' Paints the wheel, then the swatch, then the slider, with the markers last so they stay on
    ''' top. It needs gfx and wheelBitmap to be set.
    ''' </summary>
    Private Sub Draw()
        Dim br As Brush = Nothing

        Try
            br = New SolidBrush(selectedColor)
            gfx.DrawImage(wheelBitmap, wheelRect)
            gfx.FillRectangle(br, selectedColorRect)
            DrawBrightnessSlider(fullColor)
            DrawMarker(colorPoint)
            DrawBrightnessMarker(brightnessPoint)
        Finally
            If br IsNot Nothing Then
                br.Dispose()
            End If
        End Try
    End Sub

    Private Sub UpdateFromHsv(ByVal value As ColorConverter.HsvColor)
        ' Hue is turned into degrees and saturation into a pixel distance from the center, the
        ' reverse of HandleMouse.
        colorPoint = GetPoint(value.Hue / 255 * 360, value.Saturation / 255 * radius, center)

        brightnessPoint = GetBrightnessPoint(value.Value)
        brightness = value.Value
        selectedColor = ColorConverter.HsvToColor(value)
        rgb = ColorConverter.HsvToRgb(value)
        fullColor = ColorConverter.HsvComponentsToColor(value.Hue, value.Saturation, 255)
    End Sub

    Private Sub DrawBrightnessSlider(ByVal topColor As Color)
        Dim br As LinearGradientBrush = Nothing

        Try
            ' The gradient goes from full brightness at the top to black at the bottom, matching
            ' the slider mapping.
            br = New LinearGradientBrush(sliderRect, topColor, Color.Black, LinearGradientMode.Vertical)
            gfx.FillRectangle(br, sliderRect)
        Finally
            If br IsNot Nothing Then
                br.Dispose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Screen Y grows downward, so the arctangent is negated to measure angles counterclockwise.
    ''' Example -10,-10: atan gives 45, negated to -45; adding 180 for negative X gives 135, which
    ''' is up and to the left. With X at 0, a point below the center is 270, and any other point,
    ''' the center included, is 90.
    ''' </summary>
    Private Function GetAngle(ByVal pt As Point) As Integer
        Dim angle As Integer

        If pt.X = 0 Then
            angle = If(pt.Y > 0, 270, 90)
        Else
            angle = CInt(-Math.Atan(pt.Y / pt.X) * DegreesPerRadian)
            If pt.X < 0 Then
                angle += 180
            End If
            angle = (angle + 360) Mod 360
        End If

        Return angle
    End Function

    ''' <summary>
    ''' The path runs through ColorCount rim points around radius,radius. The fill goes from white
    ''' at the center to a fully saturated hue at each rim point. The result is drawn once into a
    ''' bitmap that Draw later scales into wheelRect.
    ''' </summary>
    Private Sub CreateWheelBitmap()
        Dim gr As Graphics = Nothing
        Dim br As Drawing2D.PathGradientBrush = Nothing

        Try

            br = New Drawing2D.PathGradientBrush(GetPoints(radius, New Point(radius, radius)))

            br.CenterColor = Color.White
            br.CenterPoint = New PointF(radius, radius)
            br.SurroundColors = GetColors()
            wheelBitmap = New Bitmap(wheelRect.Width, wheelRect.Height, Imaging.PixelFormat.Format32bppArgb)
            gr = Graphics.FromImage(wheelBitmap)
            gr.FillEllipse(br, 0, 0, wheelRect.Width, wheelRect.Height)
        Finally
            If br IsNot Nothing Then
                br.Dispose()
            End If
            If gr IsNot Nothing Then
                gr.Dispose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Integer division spreads 256 hues over 1536 points, so each hue covers 6 neighboring points.
    ''' For example, i=6 gives 0 and i=7 gives 1.
    ''' </summary>
    Private Function GetColors() As Color()
        Dim colors(ColorCount - 1) As Color, i As Integer
        For i = 0 To ColorCount - 1
            colors(i) = ColorConverter.HsvComponentsToColor(((i * 255) \ ColorCount), 255, 255)
        Next
        Return colors
    End Function

    Private Function GetPoints(ByVal wheelRadius As Double, ByVal wheelCenter As Point) As Point()
        Dim i As Integer
        Dim points(ColorCount - 1) As Point
        ' ColorCount sets the length here and in GetColors, so the two arrays match.
        For i = 0 To ColorCount - 1
            ' The steps are 360/1536 = 0.234375 degrees apart.
            points(i) = GetPoint(i * 360 / ColorCount, wheelRadius, wheelCenter)
        Next
        Return points
    End Function

    ''' <summary>
    ''' Y is subtracted because screen Y grows downward. Example: 90 degrees, distance 10, origin
    ''' 50,50 gives 50,40.
    ''' </summary>
    Private Function GetPoint(ByVal degrees As Double, ByVal distance As Double, ByVal origin As Point) As Point
        Dim radians As Double = degrees / DegreesPerRadian
        Return New Point(CInt(origin.X + (Math.Floor(distance * Math.Cos(radians)))), CInt(origin.Y - (Math.Floor(distance * Math.Sin(radians)))))
    End Function

    ''' <summary>
    ''' An outline of 7 by 7 pixels, centered on pt.
    ''' </summary>
    Private Sub DrawMarker(ByVal pt As Point)
        gfx.DrawRectangle(Pens.Black, pt.X - 3, pt.Y - 3, 6, 6)
    End Sub

    Private Sub DrawBrightnessMarker(ByVal pt As Point)
        ' A line across the slider at the brightness, with its 7 pixel outline at pt.
        gfx.DrawLine(Pens.Black, sliderRect.Left, pt.Y, sliderRect.Right, pt.Y)
        DrawMarker(pt)
    End Sub

    ''' <summary>
    ''' Raised by HandleMouse only, never by SetColor or SetRgb.
    ''' </summary>
    Public Event ColorChanged As ColorChangedHandler

    Protected Overridable Sub OnColorChanged(ByVal rgbValue As ColorConverter.RgbColor, ByVal hsvValue As ColorConverter.HsvColor)
        Dim e As New ColorChangedEventArgs(rgbValue, hsvValue)
        RaiseEvent ColorChanged(Me, e)
    End Sub

    ''' <summary>
    ''' Reflects the last HandleMouse, SetColor or SetRgb call.
    ''' </summary>
    Public ReadOnly Property CurrentColor() As Color
        Get
            Return selectedColor
        End Get
    End Property

    Public Delegate Sub ColorChangedHandler(ByVal sender As Object, ByVal e As ColorChangedEventArgs)

    ''' <summary>
    ''' Each Drag value marks the first point of a gesture, and the matching Dragging value marks
    ''' every later point.
    ''' </summary>
    Public Enum DragState As Integer
        Idle = 0
        DragWheel = 1
        DraggingWheel = 2
        DragSlider = 3
        DraggingSlider = 4
        Outside = 5
        DraggingOutside = 6
    End Enum

    ''' <summary>
    ''' Replaced by the Graphics passed to each public call; Draw paints on it.
    ''' </summary>
    Private gfx As Graphics
    Private wheelRegion, sliderRegion As Region
    Private wheelBitmap As Bitmap
    Private state As DragState
    Private Const DegreesPerRadian As Double = 180 / Math.PI
    ''' <summary>
    ''' Sets the length of both the rim point array and the color array of the wheel gradient.
    ''' </summary>
    Private Const ColorCount As Integer = 1536
    Private center As Point
    Private radius As Integer
    Private wheelRect As Rectangle
    Private sliderRect As Rectangle
    Private selectedColorRect As Rectangle
    Private sliderX As Integer
    ''' <summary>
    ''' Converts slider pixels to brightness; HandleMouse and GetBrightnessPoint use it in opposite
    ''' directions.
    ''' </summary>
    Private scale As Double
    Private selectedColor, fullColor As Color
    Private rgb As ColorConverter.RgbColor
    Private hsv As ColorConverter.HsvColor
    Private colorPoint, brightnessPoint As Point
    Private brightness, sliderMin, sliderMax As Integer
End Class
