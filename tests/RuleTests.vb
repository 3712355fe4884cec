''' <summary>The date and order rules the task views rest on.</summary>
Public Class RuleTests
    <Fact>
    Public Sub ShiftTaskDaysMovesBothDatesByADayEitherWay()
        ' The dates are stored as strings, so the assertions compare them through CDate.
        Dim t As New clsTask With {.StartDate = "2024-03-04", .EndDate = "2024-03-06"}
        Dim tasks As New List(Of clsTask) From {t}
        ' The GetString110 command moves both dates one day later, giving 5 and 7 March. The two
        ' GetString109 calls then move them two days earlier, giving 3 and 5 March.
        AppHelpers.MoveTask(tasks, t.ID, App.StringTable.GetString110())
        Assert.Equal({New Date(2024, 3, 5), New Date(2024, 3, 7)}, {CDate(t.StartDate), CDate(t.EndDate)})
        AppHelpers.MoveTask(tasks, t.ID, App.StringTable.GetString109())
        AppHelpers.MoveTask(tasks, t.ID, App.StringTable.GetString109())
        Assert.Equal({New Date(2024, 3, 3), New Date(2024, 3, 5)}, {CDate(t.StartDate), CDate(t.EndDate)})
    End Sub

    <Fact>
    Public Sub MoveTaskSwapsWithTheNearestOrderAndStopsAtTheEnds()
        ' a is the lowest order, b the highest and c is between them.
        Dim a As New clsTask With {.Order = 2}, b As New clsTask With {.Order = 9}, c As New clsTask With {.Order = 5}
        Dim tasks As New List(Of clsTask) From {a, b, c}
        ' GetString108 swaps a with the nearest higher order, which is c's 5 and not b's 9. The
        ' list keeps the order a, b, c, so only the Order values trade.
        AppHelpers.MoveTask(tasks, a.ID, App.StringTable.GetString108())
        Assert.Equal({5, 9, 2}, tasks.Select(Function(t) t.Order))
        ' b holds the highest order and c now holds the lowest, so both of these moves leave every
        ' value unchanged.
        AppHelpers.MoveTask(tasks, b.ID, App.StringTable.GetString108())
        Assert.Equal({5, 9, 2}, tasks.Select(Function(t) t.Order))
        AppHelpers.MoveTask(tasks, c.ID, App.StringTable.GetString107())
        Assert.Equal({5, 9, 2}, tasks.Select(Function(t) t.Order))
        ' An ID that no task has moves nothing.
        AppHelpers.MoveTask(tasks, "missing", App.StringTable.GetString108())
        Assert.Equal({5, 9, 2}, tasks.Select(Function(t) t.Order))
    End Sub

    <Fact>
    Public Sub AddDaysSafeCountsTheStartDayAndIgnoresOutOfRangeDurations()
        ' The duration counts the start day as day one. A duration of 3 ends on 2 February, and a
        ' duration of 1 ends on the start day.
        Dim start As New Date(2024, 1, 31)
        Assert.Equal(start, AppHelpers.AddDaysSafe(start, 1))
        Assert.Equal(New Date(2024, 2, 2), AppHelpers.AddDaysSafe(start, 3))
        Assert.Equal(start, AppHelpers.AddDaysSafe(start, 0))
        Assert.Equal(start, AppHelpers.AddDaysSafe(start, 4000))
    End Sub
End Class
