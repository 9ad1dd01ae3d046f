Option Explicit On
Option Strict On

''' <summary>
''' Where a time of day falls in a schedule: outside every shift, at work in a shift, or in one of
''' its breaks.
''' </summary>
Public Enum EnumShiftState
    Off = 0
    Work = 1
    Break = 2
End Enum

Public Class WholeSchedule
    Public Header As FastwareSQL.ScheduleRow = Nothing      ' schedule Info
    Public Shifts As FastwareSQL.ShiftDataTable = Nothing   ' shift map array
    Public Breaks As FastwareSQL.ShiftBreakDataTable = Nothing

    ''' <summary>
    ''' time is in minutes after midnight. With no shift table loaded, every time of day is treated
    ''' as work, so callers always get a state back.
    ''' </summary>
    Public Function ShiftStatus(ByVal time As Integer) As EnumShiftState

        If Shifts Is Nothing Then
            Return EnumShiftState.Work
        Else

            For Each srw As FastwareSQL.ShiftRow In Shifts.Rows
                If CBool(FPCDatabaseHelper.IsTimeinShiftRange(time, FPCDatabaseHelper.NormalizeShiftTimeToMinutes(srw.ShiftStart), FPCDatabaseHelper.NormalizeShiftTimeToMinutes(srw.ShiftEnd))) Then
                    For Each brw As FastwareSQL.ShiftBreakRow In Breaks.Rows
                        If brw.ShiftID = srw.ShiftID AndAlso CBool(FPCDatabaseHelper.IsTimeinShiftRange(time, FPCDatabaseHelper.NormalizeShiftTimeToMinutes(brw.BreakStart), FPCDatabaseHelper.NormalizeShiftTimeToMinutes(brw.BreakEnd))) Then
                            Return EnumShiftState.Break
                        End If
                    Next
                    Return EnumShiftState.Work
                End If
            Next

        End If

        Return EnumShiftState.Off
    End Function

End Class
