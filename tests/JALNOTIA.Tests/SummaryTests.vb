''' <summary>
''' Checks three behaviours through their public results: how a daily summary keeps its extreme
''' value, which shift state a minute of the day falls into, and how the exception log picks a new
''' id and refuses a repeated entry.
''' </summary>
Public Class SummaryTests

    <Fact>
    Public Sub DailyMaxMinKeepsTheExtremeOfItsDirection()
        Dim d1 As New Date(2026, 1, 5)
        Dim d2 As New Date(2026, 1, 6)
        Dim d3 As New Date(2026, 1, 7)
        Dim max As New DailyMaxMinSummary(DailyMaxMinSummary.CompareDirection.Maximum)
        Dim min As New DailyMaxMinSummary(DailyMaxMinSummary.CompareDirection.Minimum)
        Dim minz As New DailyMaxMinSummary(DailyMaxMinSummary.CompareDirection.MinimumWithZero)
        ' All three summaries see the same readings: 40 at the start, 0 and 70 on the second day,
        ' and 20 and 70 on the third.
        For Each s As DailyMaxMinSummary In New DailyMaxMinSummary() {max, min, minz}
            s.Init(40, d1)
            s.CheckRecord(0, d2)
            s.CheckRecord(70, d2)
            s.CheckRecord(20, d3)
            s.CheckRecord(70, d3)
        Next
        ' The second 70 does not move the date but raises the count to 2, so a tie keeps its first
        ' date.
        Assert.Equal(New Object() {70, d2, 2}, New Object() {max.LimVal, max.LimDate, max.LimCount})
        ' Minimum passes over the 0 and takes 20, while MinimumWithZero takes the 0.
        Assert.Equal(New Object() {20, d3, 1}, New Object() {min.LimVal, min.LimDate, min.LimCount})
        Assert.Equal(New Object() {0, d2, 1}, New Object() {minz.LimVal, minz.LimDate, minz.LimCount})
    End Sub

    <Fact>
    Public Sub ShiftStatusTellsWorkBreakAndOff()
        ' shift times are kept on 17 Jan 1958; the night shift runs into the next day
        Dim day As New Date(1958, 1, 17)
        Dim ws As New WholeSchedule
        ws.Shifts = New FastwareSQL.ShiftDataTable
        ws.Breaks = New FastwareSQL.ShiftBreakDataTable
        ws.Shifts.AddShiftRow(1, 1, 1, day.AddHours(6), day.AddHours(14), False)
        ws.Shifts.AddShiftRow(2, 1, 2, day.AddHours(22), day.AddHours(30), False)
        ws.Breaks.AddShiftBreakRow(1, 1, day.AddHours(10), day.AddHours(10.5), False, False)
        ws.Breaks.AddShiftBreakRow(2, 2, day.AddHours(26), day.AddHours(26.5), True, False)

        ' ShiftStatus takes minutes after midnight, so 480 is 08:00, which falls inside the 06:00
        ' to 14:00 shift.
        Assert.Equal(EnumShiftState.Work, ws.ShiftStatus(8 * 60))
        Assert.Equal(EnumShiftState.Break, ws.ShiftStatus(10 * 60 + 15))
        Assert.Equal(EnumShiftState.Off, ws.ShiftStatus(16 * 60))
        ' Minute 60 is 01:00, which counts as Work because the night shift runs from 22:00 to
        ' 06:00 the next day.
        Assert.Equal(EnumShiftState.Work, ws.ShiftStatus(60))
        Assert.Equal(EnumShiftState.Break, ws.ShiftStatus(2 * 60 + 10))
    End Sub

    <Fact>
    Public Sub ExceptionLogRowTakesAFreeIdAndSkipsARepeat()
        ' ids 1 and 3 are in use, as after a removed row; the new row must not take 3 again
        Dim d As New Date(2026, 12, 14, 6, 0, 0)
        Dim log As New FastwareSQL.ExceptionLogDataTable
        log.AddExceptionLogRow(1, d, d, 5, "k1", "BM00000042", "CHG0000012", False, d, "", 0)
        log.AddExceptionLogRow(3, d.AddHours(1), d, 5, "k2", "BM00000042", "CHG0000012", False, d, "", 0)
        ' With ids 1 and 3 in use, the new row gets id 4, one above the highest.
        Assert.True(log.CheckThenAddExceptionLogRow(d.AddHours(2), d, 5, "k3", "BM00000042", "CHG0000012", False, d, "", 0))
        Assert.NotNull(log.FindByexcid(4))
        ' Values matching row 1 are refused and return False.
        Assert.False(log.CheckThenAddExceptionLogRow(d, d, 5, "k1", "BM00000042", "CHG0000012", False, d, "", 0))
    End Sub
End Class
