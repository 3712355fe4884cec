' Stand-in for the chart control's elements (not the framework's chart library): it keeps what the
' program's code sets on chart areas, axes, series, points, titles, legends and annotations, so that
' Chart.vb can draw them. Only the members that the program's code uses are here.
Imports System.Collections.ObjectModel

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>A collection whose items are also found by name.</summary>
    Public Class NamedCollection(Of T As NamedElement)
        Inherits Collection(Of T)

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                Dim found As T = Me.FirstOrDefault(Function(x) x.Name = name)
                If found Is Nothing Then Throw New ArgumentException("No chart element named " & name)
                Return found
            End Get
        End Property
    End Class

    Public MustInherit Class NamedElement
        Public Property Name As String = String.Empty
    End Class

    Public Class Grid
        Public Property LineColor As Color = Color.Empty
        Public Property Interval As Double
        Public Property IntervalType As DateTimeIntervalType
        Public Property Enabled As Boolean = True
    End Class

    Public Class LabelStyle
        Public Property Font As Font
        Public Property Format As String = String.Empty
        Public Property IsEndLabelVisible As Boolean = True
    End Class

    Public Class StripLine
        Public Property BackColor As Color = Color.Empty
        Public Property Font As Font
        Public Property IntervalOffset As Double
        Public Property StripWidth As Double
        Public Property Text As String = String.Empty
    End Class

    Public Class Axis
        Public Property IsLabelAutoFit As Boolean = True
        Public Property LabelAutoFitStyle As LabelAutoFitStyles
        Public Property LabelStyle As New LabelStyle
        Public Property LineColor As Color = Color.Black
        Public Property LineWidth As Integer = 1
        Public Property MajorGrid As New Grid
        Public Property MinorGrid As New Grid With {.Enabled = False}
        Public Property StripLines As New Collection(Of StripLine)
        Public Property TitleFont As Font
        Public Property TitleForeColor As Color = Color.Black
        Public Property IsStartedFromZero As Boolean = True
        Public Property IsMarginVisible As Boolean = True
        Public Property IsReversed As Boolean
        Public Property Interval As Double
        Public Property IntervalType As DateTimeIntervalType
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
    End Class

    Public Class Area3DStyle
        Public Property Inclination As Integer
        Public Property IsClustered As Boolean
        Public Property IsRightAngleAxes As Boolean
        Public Property Perspective As Integer
        Public Property Rotation As Integer
        Public Property WallWidth As Integer
    End Class

    Public Class ChartArea
        Inherits NamedElement
        Public Property AlignWithChartArea As String = String.Empty
        Public Property Area3DStyle As New Area3DStyle
        Public Property AxisX As New Axis
        Public Property AxisX2 As New Axis
        Public Property AxisY As New Axis
        Public Property AxisY2 As New Axis
        Public Property BackColor As Color = Color.White
        Public Property BackImageAlignment As ChartImageAlignmentStyle
        Public Property BackImageTransparentColor As Color
        Public Property BackImageWrapMode As ChartImageWrapMode
        Public Property BackSecondaryColor As Color
        Public Property BorderColor As Color = Color.Black
        Public Property BorderDashStyle As ChartDashStyle
        Public Property IsSameFontSizeForAllAxes As Boolean
        Public Property ShadowColor As Color
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double() = {0.0}
        Public Property Label As String = String.Empty
        Public Property AxisLabel As String = String.Empty
        Public Property Color As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public Property BackSecondaryColor As Color = Color.Empty
        Public Property BackHatchStyle As ChartHatchStyle
        Public Property MarkerStyle As MarkerStyle
        Public Property MarkerSize As Integer = 5
        Public Property MarkerColor As Color = Color.Empty
        Public Property Tag As Object
        Public Property ToolTip As String = String.Empty

        Public Sub New()
        End Sub

        Public Sub New(xValue As Double, yValue As Double)
            Me.XValue = xValue
            YValues = {yValue}
        End Sub

        Public Sub SetValueXY(xValue As Object, ParamArray yValue As Object())
            Me.XValue = If(TypeOf xValue Is String, 0.0, Convert.ToDouble(xValue))
            YValues = yValue.Select(Function(y) Convert.ToDouble(y)).ToArray()
        End Sub
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        ''' <summary>A point whose X is a text becomes its axis label.</summary>
        Public Function AddXY(xValue As Object, yValue As Object) As Integer
            Dim p As New DataPoint
            p.SetValueXY(xValue, yValue)
            If TypeOf xValue Is String Then p.AxisLabel = CStr(xValue)
            Add(p)
            Return Count - 1
        End Function
    End Class

    Public Class Series
        Inherits NamedElement
        Private ReadOnly properties As New Dictionary(Of String, String)
        Public Property ChartArea As String = String.Empty
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        Public Property Color As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public Property Font As Font
        Public Property Legend As String = String.Empty
        Public Property YValuesPerPoint As Integer = 1
        Public Property XValueType As ChartValueType
        Public Property YValueType As ChartValueType
        Public Property IsValueShownAsLabel As Boolean
        Public Property LabelFormat As String = String.Empty
        Public ReadOnly Property Points As New DataPointCollection

        ''' <summary>A custom property, by name.</summary>
        Default Public Property Item(name As String) As String
            Get
                Dim value As String = Nothing
                Return If(properties.TryGetValue(name, value), value, String.Empty)
            End Get
            Set(value As String)
                properties(name) = value
            End Set
        End Property

        ''' <summary>The custom properties as "Name=Value, Name=Value".</summary>
        Public Property CustomProperties As String
            Get
                Return String.Join(", ", properties.Select(Function(p) p.Key & "=" & p.Value))
            End Get
            Set(value As String)
                properties.Clear()
                For Each pair As String In value.Split(","c)
                    Dim parts As String() = pair.Split("="c)
                    If parts.Length = 2 Then properties(parts(0).Trim()) = parts(1).Trim()
                Next
            End Set
        End Property
    End Class

    Public Class Title
        Inherits NamedElement
        Public Property Alignment As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property DockedToChartArea As String = String.Empty
        Public Property Docking As Docking = Docking.Top
        Public Property Font As Font
        Public Property ForeColor As Color = Color.Black
        Public Property IsDockedInsideChartArea As Boolean = True
        Public Property Text As String = String.Empty
    End Class

    Public Class Legend
        Inherits NamedElement
        Public Property BackColor As Color
        Public Property Enabled As Boolean = True
        Public Property Font As Font
        Public Property IsTextAutoFit As Boolean = True
    End Class

    ''' <summary>An annotation placed with the mouse: BeginPlacement hands the next drag to it.</summary>
    Public MustInherit Class Annotation
        Friend Property Chart As Chart

        Public Sub BeginPlacement()
            Chart.BeginPlacement(Me)
        End Sub

        Public Sub EndPlacement()
            Chart.EndPlacement(Me)
        End Sub

        Friend MustOverride Sub Draw(g As Graphics)
    End Class

    ''' <summary>A freehand line: the points the mouse passed while placing it.</summary>
    Public Class PolylineAnnotation
        Inherits Annotation
        Public Property LineColor As Color = Color.Black
        Public Property LineWidth As Integer = 1
        Public Property ShadowOffset As Integer
        Public Property AllowPathEditing As Boolean
        Public Property AllowSelecting As Boolean
        Public Property AllowMoving As Boolean
        Public Property IsFreeDrawPlacement As Boolean
        ''' <summary>
        ''' The library keeps a polyline's shape as a GraphicsPath property; this stub holds a plain
        ''' list of points instead, drawn exactly as they are.
        ''' </summary>
        Public ReadOnly Property Path As New List(Of Point)

        ''' <summary>
        ''' Only LineColor and LineWidth change what is drawn here: a non-zero ShadowOffset draws no
        ''' shadow, and the Allow flags give no selecting, moving or path editing, unlike the
        ''' library's annotations.
        ''' </summary>
        Friend Overrides Sub Draw(g As Graphics)
            If Path.Count < 2 Then Return
            Using pen As New Pen(LineColor, LineWidth)
                g.DrawLines(pen, Path.ToArray())
            End Using
        End Sub
    End Class

    Public Class AnnotationCollection
        Inherits Collection(Of Annotation)
        Private ReadOnly owner As Chart

        Friend Sub New(owner As Chart)
            Me.owner = owner
        End Sub

        ''' <summary>
        ''' Only inserting and clearing set the owner or repaint here; removing or replacing a
        ''' single annotation does neither, whereas the library repaints the chart after any change
        ''' to its annotations.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As Annotation)
            item.Chart = owner
            MyBase.InsertItem(index, item)
            owner.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            owner.Invalidate()
        End Sub
    End Class
End Namespace
