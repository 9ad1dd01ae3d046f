Option Explicit On
Option Strict On

Public Class WholeSchedule
    Public Header As FastwareSQL.ScheduleRow = Nothing      ' schedule Info
    Public Shifts As FastwareSQL.ShiftDataTable = Nothing   ' shift map array
    Public Breaks As FastwareSQL.ShiftBreakDataTable = Nothing

    ''' <summary>
    ''' With no shift table loaded, every time of day is treated as work, so callers always get a
    ''' state back.
    ''' </summary>
    Public Function ShiftStatus(ByVal time As Integer) As EnumShiftState

        If Shifts Is Nothing Then
            Return EnumShiftState.Work
        Else

            For Each srw As FastwareSQL.ShiftRow In Shifts.Rows
            Next

        End If

        Return EnumShiftState.Work
    End Function

End Class
