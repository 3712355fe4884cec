' Stand-in for the chart control's enumerations (not the framework's chart library): only the
' members that the program's code names.
Namespace System.Windows.Forms.DataVisualization.Charting
    ''' <summary>
    ''' Members here are numbered from zero in the order shown, so their integer values differ from
    ''' the library's, where Column is not the first chart type.
    ''' </summary>
    Public Enum SeriesChartType
        Column
        RangeBar
        Pie
        Doughnut
    End Enum
    Public Enum ChartElementType
        [Nothing]
        DataPoint
        LegendItem
        StripLines
        PlottingArea
    End Enum
    Public Enum ChartHatchStyle
        None
        Percent25
    End Enum
    Public Enum ChartDashStyle
        NotSet
        Solid
    End Enum
    Public Enum Docking
        Top
        Bottom
    End Enum
    <Flags>
    Public Enum LabelAutoFitStyles
        None = 0
        StaggeredLabels = 4
        LabelsAngleStep30 = 32
        WordWrap = 256
    End Enum
    Public Enum ChartImageAlignmentStyle
        Center
    End Enum
    Public Enum ChartImageWrapMode
        Unscaled
    End Enum
    Public Enum ChartImageFormat
        Jpeg
        Png
        Bmp
        Tiff
        Gif
        Emf
    End Enum
    <Flags>
    Public Enum AntiAliasingStyles
        None = 0
        All = 3
    End Enum
    Public Enum TextAntiAliasingQuality
        Normal
        High
    End Enum
    Public Enum ChartValueType
        Auto
        [String]
        [Date]
    End Enum
    Public Enum DateTimeIntervalType
        Auto
        Days
    End Enum
    Public Enum MarkerStyle
        None
        Diamond
    End Enum
End Namespace
