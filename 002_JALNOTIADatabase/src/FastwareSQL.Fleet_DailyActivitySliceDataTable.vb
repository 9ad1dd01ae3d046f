' Holds per-truck, per-day activity rows cut into fixed 15-minute slices of the day. Both
' FindRecord overloads scan every row for a matching truck, day and slice start, returning Nothing
' when none match. AddDay fills a whole day with idle slices and returns the requested one.
Partial Class FastwareSQL
    Partial Class Fleet_DailyActivitySliceDataTable
        Public Shared SLICE_DURATION As Integer = 15
        Public Shared Function ToSlice(ByVal timeMins As Integer) As Integer
            ' Rounds down to the start of the slice, so 100 minutes gives 100 - 10 = 90.
            Return timeMins - (timeMins Mod 15)
        End Function
        Public Function FindRecord(ByVal data As MaxDataExpRow) As Fleet_DailyActivitySliceRow
            ' Any cst inside a slice maps to that slice's row.
            Dim slice As Integer = ToSlice(data.cst)
            For Each Item As Fleet_DailyActivitySliceRow In Me.Rows
                If (Item.TruckID = data.pl_truckID And Item.AppDay = data.appday AndAlso slice = Item.StartTime) Then
                    Return Item
                End If
            Next
            Return Nothing
        End Function
        Public Function FindRecord(ByVal truck As String, ByVal day As Date, ByVal slicestart As Integer) As Fleet_DailyActivitySliceRow
            For Each Item As Fleet_DailyActivitySliceRow In Me.Rows
                If (Item.TruckID = truck And Item.AppDay = day AndAlso slicestart = Item.StartTime) Then
                    Return Item
                End If
            Next
            Return Nothing
        End Function
        Public Function AddDay(ByVal trk As String, ByVal ad As Date, ByVal sliceToReturn As Integer) As Fleet_DailyActivitySliceRow
            Dim index As Integer = 0
            Dim thisrow As Fleet_DailyActivitySliceRow = Nothing
            Try
                ' With a 15-minute slice this adds 96 rows, starting at 0, 15, and so on up to
                ' 1425.
                While index < (1440)
                    Dim dr As Fleet_DailyActivitySliceRow = Me.NewFleet_DailyActivitySliceRow
                    dr.Initialize()
                    dr.TruckID = trk
                    dr.AppDay = ad
                    dr.StartTime = index
                    dr.DurIdle = SLICE_DURATION
                    ' Only an exact slice start is matched; any other value leaves thisrow as
                    ' Nothing.
                    If index = sliceToReturn Then thisrow = dr
                    Me.AddFleet_DailyActivitySliceRow(dr)
                    index += SLICE_DURATION
                End While
            Catch ex As Exception

            End Try
            ' An exception ends the loop early, and the rows added before it stay in the table.
            Return thisrow
        End Function
    End Class
End Class
