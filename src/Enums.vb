Friend NotInheritable Class Enums
    Private Sub New()
    End Sub
#Region "Enum"
    Friend Enum Tier As Byte
        Low
        Normal
        High
        Critical
    End Enum
    Public Enum Alignment
        Left
        Center
        Right
        Justify
    End Enum
    ''' <summary>
    ''' None is 0. Descending and Ascending carry -1 and 1, the same signs a comparison result
    ''' uses for each order.
    ''' </summary>
    Public Enum SortDirection
        None
        Descending = -1
        Ascending = 1
    End Enum
    Friend Enum ViewMode
        Day
        Week
        Month
        Unknown
        UpToDate
        UpdateAvailable
    End Enum
    Friend Enum TimeScale As Integer
        Minutes
        Hours
        Days
        Weeks
        Months
        Quarters
        ''' <summary>
        ''' Years would be 6 by position anyway; the explicit value keeps it fixed if a member
        ''' is added above.
        ''' </summary>
        Years = 6
    End Enum
#End Region
End Class
