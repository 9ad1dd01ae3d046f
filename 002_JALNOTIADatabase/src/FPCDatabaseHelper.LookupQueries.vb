Imports JALNOTIA.Database.FastwareSQL
Imports JALNOTIA.Database.FastwareSQLTableAdapters
Imports JALNOTIA.Common
Imports System.Data.SqlClient
Imports JALNOTIA.Settings
Imports System.IO
Imports System.Security.Principal
Imports System.Security.AccessControl
Imports System.Collections.Generic
Imports System.ComponentModel

Partial Public Class FPCDatabaseHelper

    ''' <summary>
    ''' Each lookup here builds its own connection from the settings' database name, server and
    ''' credentials, points a new table adapter at it, and closes it in Finally, so no connection
    ''' outlives a call. This one returns String.Empty rather than Nothing when the connection or
    ''' query fails, so callers always get a string back.
    ''' </summary>
    Public Shared Function GetManufacturerName(ByVal stgs As DataManagerSettings, ByVal id As Integer) As String
        Dim cn As SqlClient.SqlConnection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)

        Try
            cn.Open()
            Dim m_adapter As New FastwareSQLTableAdapters.ManufacturerTableAdapter()
            m_adapter.Connection = cn
            Return m_adapter.GetName(id)
        Catch ex As Exception
            ' Any failure, including a failed Open, ends here, and the Finally block still runs
            ' Close.
            Return String.Empty
        Finally
            cn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns every TERMINATION row, or Nothing on any failure, so callers must test for Nothing
    ''' before reading rows.
    ''' </summary>
    Public Shared Function GetTermination(ByVal stgs As DataManagerSettings) As FastwareSQL.TERMINATIONDataTable
        Dim cn As SqlClient.SqlConnection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Try
            cn.Open()
            Dim trmTable As FastwareSQL.TERMINATIONDataTable
            Dim trm_adapter As New FastwareSQLTableAdapters.TERMINATIONTableAdapter
            trm_adapter.Connection = cn
            trmTable = trm_adapter.GetData()
            Return trmTable
        Catch ex As Exception
            Return Nothing
        Finally
            cn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Filters the daily discharge summary by bin and by the start and end dates, which are passed
    ''' unchanged to the adapter query. On failure it returns Nothing, unlike the bin-only variant
    ''' below.
    ''' </summary>
    Public Shared Function GetDailyDischargeTimesByBinDate(ByVal stgs As DataManagerSettings, ByVal bin As String, ByVal StartDate As DateTime, ByVal EndDate As DateTime) As FastwareSQL.DailyDischargeSummaryDataTable
        Dim cn As SqlClient.SqlConnection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Try
            cn.Open()
            Dim summaryTable As FastwareSQL.DailyDischargeSummaryDataTable
            Dim summary_adapter As New FastwareSQLTableAdapters.DailyDischargeSummaryTableAdapter
            summary_adapter.Connection = cn
            summaryTable = summary_adapter.GetDataByBinDate(bin, StartDate, EndDate)
            Return summaryTable
        Catch ex As Exception
            Return Nothing
        Finally
            cn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Unlike the date-bounded variant, this one does not turn errors into Nothing. Any failure is
    ''' rethrown as a new Exception whose message starts with "Database: ", so callers have to catch
    ''' it.
    ''' </summary>
    Public Shared Function GetDailyDischargeTimesByBin(ByVal stgs As DataManagerSettings, ByVal bin As String) As FastwareSQL.DailyDischargeSummaryDataTable
        Dim cn As SqlClient.SqlConnection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Try
            cn.Open()
            Dim summaryTable As FastwareSQL.DailyDischargeSummaryDataTable
            Dim summary_adapter As New FastwareSQLTableAdapters.DailyDischargeSummaryTableAdapter
            summary_adapter.Connection = cn
            summaryTable = summary_adapter.GetDataByBin(bin)
            Return summaryTable
        Catch ex As Exception
            ' Only the message text is carried into the new exception, and the original is not
            ' attached as InnerException; the Finally block still closes the connection.
            Throw New Exception("Database: " + ex.Message)
        Finally
            cn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Has the same shape as the date-bounded discharge query but reads the idle summary table, and
    ''' returns Nothing on any failure.
    ''' </summary>
    Public Shared Function GetDailyIdleTimesByBinDate(ByVal stgs As DataManagerSettings, ByVal bin As String, ByVal StartDate As DateTime, ByVal EndDate As DateTime) As FastwareSQL.DailyIdleSummaryDataTable
        Dim cn As SqlClient.SqlConnection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Try
            cn.Open()
            Dim summaryTable As FastwareSQL.DailyIdleSummaryDataTable
            Dim summary_adapter As New FastwareSQLTableAdapters.DailyIdleSummaryTableAdapter
            summary_adapter.Connection = cn
            summaryTable = summary_adapter.GetDataByBinDate(bin, StartDate, EndDate)
            Return summaryTable
        Catch ex As Exception
            Return Nothing
        Finally
            cn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Loads the whole exception category table with no filter, and Nothing signals a failed load.
    ''' </summary>
    Public Shared Function GetExceptionCategories(ByVal stgs As DataManagerSettings) As FastwareSQL.ExceptionCategoryDataTable
        Dim cn As SqlClient.SqlConnection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Try
            cn.Open()
            Dim categoryTable As FastwareSQL.ExceptionCategoryDataTable
            Dim category_adapter As New FastwareSQLTableAdapters.ExceptionCategoryTableAdapter
            category_adapter.Connection = cn
            categoryTable = category_adapter.GetData()
            Return categoryTable
        Catch ex As Exception
            Return Nothing
        Finally
            cn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Loads every exception type row, and returns Nothing if the connection or query fails.
    ''' </summary>
    Public Shared Function GetExceptionTypes(ByVal stgs As DataManagerSettings) As FastwareSQL.ExceptionTypeDataTable
        Dim cn As SqlClient.SqlConnection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Try
            cn.Open()
            Dim typeTable As FastwareSQL.ExceptionTypeDataTable
            Dim type_adapter As New FastwareSQLTableAdapters.ExceptionTypeTableAdapter
            type_adapter.Connection = cn
            typeTable = type_adapter.GetData()
            Return typeTable
        Catch ex As Exception
            Return Nothing
        Finally
            cn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Loads all exception parameter definition rows unfiltered, and returns Nothing on any
    ''' failure.
    ''' </summary>
    Public Shared Function GetParameterDefinitions(ByVal stgs As DataManagerSettings) As FastwareSQL.ExceptionParmDefDataTable
        Dim cn As SqlClient.SqlConnection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Try
            cn.Open()
            Dim defTable As FastwareSQL.ExceptionParmDefDataTable
            Dim def_adapter As New FastwareSQLTableAdapters.ExceptionParmDefTableAdapter
            def_adapter.Connection = cn
            defTable = def_adapter.GetData()
            Return defTable
        Catch ex As Exception
            Return Nothing
        Finally
            cn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Loads all exception parameter value rows with no filtering, and returns Nothing on any
    ''' failure.
    ''' </summary>
    Public Shared Function GetParameterValues(ByVal stgs As DataManagerSettings) As FastwareSQL.ExceptionParameterDataTable
        Dim cn As SqlClient.SqlConnection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Try
            cn.Open()
            Dim valueTable As FastwareSQL.ExceptionParameterDataTable
            Dim value_adapter As New FastwareSQLTableAdapters.ExceptionParameterTableAdapter
            value_adapter.Connection = cn
            valueTable = value_adapter.GetData()
            Return valueTable
        Catch ex As Exception
            Return Nothing
        Finally
            cn.Close()
        End Try
    End Function


    ''' <summary>
    ''' Closes the connection by hand on both the success and failure paths instead of in Finally.
    ''' An empty result becomes Nothing, so callers see "not found" and "error" in the same way.
    ''' </summary>
    Public Shared Function GetTruckAsTable(ByVal stgs As Settings.DataManagerSettings, ByVal tid As String) As FastwareSQL.TruckDataTable
        Dim cn As SqlClient.SqlConnection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Dim tTable As New FastwareSQL.TruckDataTable
        Try
            cn.Open()
            Dim tAdapter As New FastwareSQLTableAdapters.TruckTableAdapter
            tAdapter.Connection = cn
            ' get data from SQL
            tTable = tAdapter.GetTruckRow(tid)
            cn.Close()
            ' validate data
            If tTable.Rows.Count = 0 Then
                Return Nothing
            End If
            Return tTable
        Catch ex As Exception
            cn.Close()
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Delegates to GetTruckAsTable, which opens and closes its own connection, and returns the
    ''' first row cast to TruckRow. If anything throws, the empty Catch lets execution reach End
    ''' Function, where VB returns the default value, Nothing.
    ''' </summary>
    Public Shared Function GetTruckRecord(ByVal stgs As Settings.DataManagerSettings, ByVal tid As String) As FastwareSQL.TruckRow
        Dim cn As SqlClient.SqlConnection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Try
            Dim truckTable As FastwareSQL.TruckDataTable = GetTruckAsTable(stgs, tid)
            If truckTable Is Nothing Then Return Nothing
            If truckTable.Rows.Count < 1 Then Return Nothing
            ' Only the first row is used when the id matches more than one.
            Return DirectCast(truckTable.Rows(0), TruckRow)
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Inserts one truck by passing nine of the row's column values to the adapter's Insert; the
    ''' TruckRow is only read and is not added to any table. True means the insert ran without an
    ''' exception, and False covers connection failures and constraint failures alike.
    ''' </summary>
    Public Shared Function SaveNewTruckRow(ByVal stgs As Settings.DataManagerSettings, ByVal trow As FastwareSQL.TruckRow) As Boolean
        Dim cn As SqlClient.SqlConnection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Dim tTable As New FastwareSQL.TruckDataTable
        Dim tAdapter As FastwareSQLTableAdapters.TruckTableAdapter
        Try
            cn.Open()
            tAdapter = New FastwareSQLTableAdapters.TruckTableAdapter
            tAdapter.Connection = cn

            ' The argument order must match the adapter's Insert signature, because the values are
            ' positional.
            tAdapter.Insert(trow.pl_truckID, trow.bmn, trow.trucksed, trow.lookupgrp, trow.reportlvl, trow.tagname, trow.longname, trow.InfoID, trow.ScheduleID)
            cn.Close()
            Return True
        Catch ex As Exception
            cn.Close()
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Looks up a battery by BIN and returns the first match, or Nothing when nothing matches or
    ''' the query fails. Like GetTruckAsTable, it closes the connection by hand on each path.
    ''' </summary>
    Public Shared Function GetBatteryRecord(ByVal stgs As Settings.DataManagerSettings, ByVal bin As String) As FastwareSQL.BatteryRow
        Dim cn As SqlClient.SqlConnection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Dim bTable As New FastwareSQL.BatteryDataTable
        Try
            cn.Open()
            Dim bAdapter As New FastwareSQLTableAdapters.BatteryTableAdapter
            bAdapter.Connection = cn
            ' get data from SQL
            bTable = bAdapter.GetDataByBIN(bin)
            cn.Close()
            ' validate data
            If bTable.Rows.Count = 0 Then
                Return Nothing
            End If
            Return DirectCast(bTable.Rows(0), BatteryRow)
        Catch ex As Exception
            cn.Close()
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns the full battery table, or Nothing on failure.
    ''' </summary>
    Public Shared Function GetBatteries(ByVal stgs As DataManagerSettings) As FastwareSQL.BatteryDataTable
        Dim cn As SqlClient.SqlConnection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Try
            cn.Open()
            Dim batteryTable As FastwareSQL.BatteryDataTable
            Dim battery_adapter As New FastwareSQLTableAdapters.BatteryTableAdapter
            battery_adapter.Connection = cn
            batteryTable = battery_adapter.GetData()
            Return batteryTable
        Catch ex As Exception
            Return Nothing
        Finally
            cn.Close()
        End Try
    End Function


    ''' <summary>
    ''' Assembles a schedule header, its shifts and the breaks of all those shifts into one
    ''' WholeSchedule. The result is Nothing if the schedule id is unknown, if the shift query
    ''' returns Nothing, or if any step throws. Finally closes the connection before the object is
    ''' built after the Try block.
    ''' </summary>
    Public Shared Function GetWholeSchedule(ByVal stgs As DataManagerSettings, ByVal id As Integer) As WholeSchedule
        Dim cn As SqlClient.SqlConnection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Dim dtSchedules As FastwareSQL.ScheduleDataTable = Nothing
        Dim rSchedule As FastwareSQL.ScheduleRow = Nothing
        Dim wholeSchedule As WholeSchedule = Nothing
        Dim dtShifts As FastwareSQL.ShiftDataTable = Nothing
        Dim dtBreaks As FastwareSQL.ShiftBreakDataTable = Nothing
        Dim dtBreaksPerShift As FastwareSQL.ShiftBreakDataTable = Nothing
        Try
            cn.Open()
            Dim tbScheds As New FastwareSQLTableAdapters.ScheduleTableAdapter
            tbScheds.Connection = cn
            ' get the recordset from tbl_Schedules, row=scheduleID
            dtSchedules = tbScheds.GetDataByScheduleID(id)
            ' if result is nothing or empty then return nothing
            If dtSchedules Is Nothing OrElse dtSchedules.Rows.Count < 1 Then
                ' wholeSchedule is still Nothing at this point, so an unknown id yields Nothing,
                ' and Finally still closes the connection.
                Return wholeSchedule
            End If
            ' get a row for future use
            rSchedule = DirectCast(dtSchedules.Rows(0), ScheduleRow)

            ' read the tbl_Shifts records for the given id
            Dim tbShift As New FastwareSQLTableAdapters.ShiftTableAdapter
            tbShift.Connection = cn
            ' get the recordset from tbl_Shifts, where scheduleId=rSchedule.ScheduleID
            dtShifts = tbShift.GetDataByScheduleID(rSchedule.ScheduleID)
            ' if result is nothing then return nothing
            If dtShifts Is Nothing OrElse dtShifts Is Nothing Then
                Return wholeSchedule
            End If
            ' read breaks for each shift in dtShifts
            Dim tbBreak As New FastwareSQLTableAdapters.ShiftBreakTableAdapter
            tbBreak.Connection = cn
            ' for each shift in this schedule,
            dtBreaks = New FastwareSQL.ShiftBreakDataTable
            ' Example: for shifts 10 and 11 with 3 and 0 breaks, shift 11 is skipped by the
            ' Continue For checks, and Breaks ends with 3 rows.
            For Each sr As FastwareSQL.ShiftRow In dtShifts.Rows
                ' add the breaks
                dtBreaksPerShift = tbBreak.GetDataByShiftID(sr.ShiftID)
                If dtBreaksPerShift Is Nothing Then Continue For
                If dtBreaksPerShift.Rows.Count = 0 Then Continue For
                For Each br As FastwareSQL.ShiftBreakRow In dtBreaksPerShift.Rows
                    dtBreaks.CopyRowToTable(br)
                Next
            Next
        Catch ex As Exception
            Return Nothing
        Finally
            cn.Close()
        End Try
        ' Reached only when the Try block finished without returning, so rSchedule, dtShifts and
        ' dtBreaks are all set.
        wholeSchedule = New WholeSchedule()
        wholeSchedule.Header = rSchedule
        wholeSchedule.Shifts = dtShifts
        wholeSchedule.Breaks = dtBreaks
        Return wholeSchedule
    End Function
    ''' <summary>
    ''' Returns every schedule row without the shifts and breaks that GetWholeSchedule attaches, or
    ''' Nothing on failure.
    ''' </summary>
    Public Shared Function GetSchedules(ByVal stgs As DataManagerSettings) As FastwareSQL.ScheduleDataTable
        Dim cn As SqlClient.SqlConnection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Try
            cn.Open()
            Dim scheduleTable As FastwareSQL.ScheduleDataTable
            Dim schedule_adapter As New FastwareSQLTableAdapters.ScheduleTableAdapter
            schedule_adapter.Connection = cn
            scheduleTable = schedule_adapter.GetData()
            Return scheduleTable
        Catch ex As Exception
            Return Nothing
        Finally
            cn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Returns the shifts of all schedules together, or Nothing on failure.
    ''' </summary>
    Public Shared Function GetShifts(ByVal stgs As DataManagerSettings) As FastwareSQL.ShiftDataTable
        Dim cn As SqlClient.SqlConnection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Try
            cn.Open()
            Dim shiftTable As FastwareSQL.ShiftDataTable
            Dim shift_adapter As New FastwareSQLTableAdapters.ShiftTableAdapter
            shift_adapter.Connection = cn
            shiftTable = shift_adapter.GetData()
            Return shiftTable
        Catch ex As Exception
            Return Nothing
        Finally
            cn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Returns the breaks of all shifts together, or Nothing on failure.
    ''' </summary>
    Public Shared Function GetShiftBreaks(ByVal stgs As DataManagerSettings) As FastwareSQL.ShiftBreakDataTable
        Dim cn As SqlClient.SqlConnection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Try
            cn.Open()
            Dim breakTable As FastwareSQL.ShiftBreakDataTable
            Dim break_adapter As New FastwareSQLTableAdapters.ShiftBreakTableAdapter
            break_adapter.Connection = cn
            breakTable = break_adapter.GetData()
            Return breakTable
        Catch ex As Exception
            Return Nothing
        Finally
            cn.Close()
        End Try
    End Function

    ' bluetooth devices

    Public Shared Function GetBluetoothDevices(ByVal stgs As DataManagerSettings) As FastwareSQL.BluetoothDevicesDataTable
        ' Returns the stored Bluetooth device table, or Nothing on failure. A table edited from
        ' this result can be handed back to StoreBluetoothDevices.
        Dim cn As SqlClient.SqlConnection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Try
            cn.Open()
            Dim devicesTable As FastwareSQL.BluetoothDevicesDataTable
            Dim devices_adapter As New FastwareSQLTableAdapters.BluetoothDevicesTableAdapter
            devices_adapter.Connection = cn
            devicesTable = devices_adapter.GetData()
            Return devicesTable
        Catch ex As Exception
            Return Nothing
        Finally
            cn.Close()
        End Try
    End Function


    ''' <summary>
    ''' The adapter's Update writes each row according to its RowState: added rows are inserted,
    ''' modified rows are updated, deleted rows are removed, and unchanged rows are left alone.
    ''' Returns False on any failure.
    ''' </summary>
    Public Shared Function StoreBluetoothDevices(ByVal stgs As DataManagerSettings, ByVal Devices As FastwareSQL.BluetoothDevicesDataTable) As Boolean
        Dim cn As SqlClient.SqlConnection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Try
            cn.Open()
            Dim devices_adapter As New FastwareSQLTableAdapters.BluetoothDevicesTableAdapter
            devices_adapter.Connection = cn
            devices_adapter.Update(Devices)
            Return True
        Catch ex As Exception
            Return False
        Finally
            cn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Replaces all stored auto-log groups and their device links with the given list. Both tables
    ''' are cleared first, then rebuilt in memory and written with Update. Group ids are positional:
    ''' 0 for the first group in the list, 1 for the next, and so on.
    ''' </summary>
    Public Shared Function StoreAutoLogGroups(ByVal stgs As DataManagerSettings, ByVal Groups As List(Of AutoLogGroup)) As Boolean
        Dim cn As SqlClient.SqlConnection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Try
            cn.Open()

            Dim groups_adapter As New FastwareSQLTableAdapters.AutoLogGroupTableAdapter
            Dim grpDev_adapter As New FastwareSQLTableAdapters.AutoLogGroupDevicesTableAdapter
            groups_adapter.Connection = cn
            grpDev_adapter.Connection = cn
            ' delete all
            groups_adapter.DeleteAll()
            grpDev_adapter.DeleteAll()

            Dim GroupsTable As New FastwareSQL.AutoLogGroupDataTable
            Dim GrpDevTable As New FastwareSQL.AutoLogGroupDevicesDataTable

            For Each grp As AutoLogGroup In Groups
                For Each dev As AutoLogGroup.Device In grp.Devices
                    ' Device rows are added before their group row, so GroupsTable.Count here
                    ' equals the id that group is about to receive. Example: for a first group
                    ' with devices 4 and 7, both device rows get group 0; the group row is then
                    ' added with id 0, and Count becomes 1 for the next group.
                    GrpDevTable.AddAutoLogGroupDevicesRow(GroupsTable.Count, dev.idx)
                Next
                ' CInt rounds TotalHours to whole hours, sending halves to the even number: 90
                ' minutes (1.5) becomes 2, 150 minutes (2.5) also becomes 2, and 20 minutes
                ' becomes 0.
                GroupsTable.AddAutoLogGroupRow(GroupsTable.Count, grp.Description, grp.Active, grp.StatusEmail, _
                  grp.LogEmail, grp.CollectionType, CInt(grp.CollectPeriod.TotalHours), grp.CollectDayOfWeek, _
                  grp.CollectTimeOfDay, CInt(grp.RetryPeriod.TotalHours), grp.RetryWhenConnected)
            Next

            ' Group rows are written before the device links that refer to them.
            groups_adapter.Update(GroupsTable)
            grpDev_adapter.Update(GrpDevTable)
            Return True
        Catch ex As Exception
            Return False
        Finally
            cn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Runs three statements against master: it switches the old database to single-user mode,
    ''' renames it, then reopens it under the new name. Failures are rethrown instead of returning
    ''' False.
    ''' </summary>
    Public Shared Function RenameDatabase(ByVal oldName As String, ByVal newName As String, ByVal stgs As DataManagerSettings) As Boolean
        Dim cn As SqlConnection = GetDBConnection("master", stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Dim cmd As SqlCommand
        ' Doubling ] keeps a name that contains ] inside the [ ] delimiters of the statements
        ' below.
        Dim safeOld As String = Replace(oldName, "]", "]]")
        Dim safeNew As String = Replace(newName, "]", "]]")
        Try
            cn.Open()
            cmd = New SqlCommand
            cmd.Connection = cn
            ' ROLLBACK IMMEDIATE rolls back and disconnects other sessions, so the rename is not
            ' blocked by anyone still using the database.
            cmd.CommandText = "ALTER DATABASE [" + safeOld + "] SET SINGLE_USER WITH ROLLBACK IMMEDIATE"
            cmd.ExecuteNonQuery()
            cmd.CommandText = "ALTER DATABASE [" & safeOld & "] MODIFY NAME = [" & safeNew & "]"
            cmd.ExecuteNonQuery()
            ' Restores multi-user access, addressing the database by its new name.
            cmd.CommandText = "ALTER DATABASE [" & safeNew & "] SET MULTI_USER"
            cmd.ExecuteNonQuery()
            cn.Close()
            ' Pooled connections may still refer to the old name, and clearing every pool makes
            ' later connections open afresh.
            SqlClient.SqlConnection.ClearAllPools()
            Return True
        Catch ex As Exception
            ' A failed rename leaves the database under its old name, so that one is opened to all users again.
            Try
                ' If Open itself failed, cmd is still Nothing here, and the resulting exception is
                ' absorbed by the empty Catch below.
                cmd.CommandText = "ALTER DATABASE [" & safeOld & "] SET MULTI_USER"
                cmd.ExecuteNonQuery()
            Catch
            End Try
            cn.Close()
            ' Only the original message is carried into the rethrown exception.
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Picks the database info row whose InfoID is 1. If GetDBInfo returns Nothing, reading t.Rows
    ''' throws and the empty Catch absorbs it, so both failure and absence fall through to Nothing.
    ''' </summary>
    Public Shared Function GetDBInfoRow(ByVal stgs As DataManagerSettings) As FastwareSQL.DatabaseInfoRow
        Try
            Dim t As FastwareSQL.DatabaseInfoDataTable = GetDBInfo(stgs.SQLDBName, stgs)
            For Each r As FastwareSQL.DatabaseInfoRow In t.Rows
                If r.InfoID = 1 Then Return r
            Next
        Catch ex As Exception

        End Try
        Return Nothing
    End Function
    Public Shared Function GetDBInfo(ByVal stgs As DataManagerSettings) As FastwareSQL.DatabaseInfoDataTable
        ' Queries the database named in the settings.
        Return GetDBInfo(stgs.SQLDBName, stgs)
    End Function

    ''' <summary>
    ''' Taking dbName separately lets the same info query run against any database on the configured
    ''' server, using the settings' credentials. Returns Nothing on failure.
    ''' </summary>
    Public Shared Function GetDBInfo(ByVal dbName As String, ByVal stgs As DataManagerSettings) As FastwareSQL.DatabaseInfoDataTable
        Dim cn As SqlClient.SqlConnection = GetDBConnection(dbName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Dim dbTable As FastwareSQL.DatabaseInfoDataTable
        Try
            cn.Open()

            Dim rAdapter As New FastwareSQLTableAdapters.DatabaseInfoTableAdapter
            rAdapter.Connection = cn
            dbTable = rAdapter.GetData
            Return dbTable
        Catch ex As Exception
            Return Nothing
        Finally
            cn.Close()
        End Try
    End Function

    Public Shared Function CompactDatabase(ByVal dbName As String, ByVal stgs As DataManagerSettings) As Boolean
        Dim cn As SqlClient.SqlConnection = GetDBConnection(dbName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Try
            Return False
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Resolves the well-known World SID to the account name the local system uses for it, instead
    ''' of relying on a fixed string. The returned rule grants that account full control with Allow.
    ''' </summary>
    Private Shared Function Get_FSA_Rule_Everyone() As System.Security.AccessControl.FileSystemAccessRule
        Dim everyone As SecurityIdentifier = New SecurityIdentifier(WellKnownSidType.WorldSid, Nothing)
        Dim NTAUser As NTAccount = DirectCast(everyone.Translate(GetType(System.Security.Principal.NTAccount)), NTAccount)
        Dim everyoneName As String = NTAUser.ToString()
        Return New FileSystemAccessRule(everyoneName, FileSystemRights.FullControl, AccessControlType.Allow)
    End Function

    ''' <summary>
    ''' Appends the full-control rule to the folder's ACL. Unlike AddFileAccessRule, it lets every
    ''' exception reach the caller.
    ''' </summary>
    Private Shared Sub AddFolderAccessRule(ByVal fn As String)
        Dim myFolderSecurity As DirectorySecurity = Directory.GetAccessControl(fn)
        myFolderSecurity.AddAccessRule(Get_FSA_Rule_Everyone())
        Directory.SetAccessControl(fn, myFolderSecurity)
    End Sub

    ''' <summary>
    ''' Missing rights to change the ACL and an unsupported platform are both ignored, so
    ''' AttachDatabase goes on to attempt the attach regardless.
    ''' </summary>
    Private Shared Sub AddFileAccessRule(ByVal fn As String)
        Try
            Dim myFileSeurity As FileSecurity = File.GetAccessControl(fn)
            myFileSeurity.AddAccessRule(Get_FSA_Rule_Everyone())
            File.SetAccessControl(fn, myFileSeurity)
        Catch ex As UnauthorizedAccessException

        Catch ex As PlatformNotSupportedException

        End Try
    End Sub

    ''' <summary>
    ''' Widens the file's ACL first, then attaches the file through master under the name dbn.
    ''' </summary>
    Public Shared Function AttachDatabase(ByVal fn As String, ByVal dbn As String, ByVal stgs As DataManagerSettings) As Boolean
        AddFileAccessRule(fn)
        Dim cn As SqlConnection = GetDBConnection("master", stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Dim cmd As SqlCommand
        Try
            cn.Open()
            cmd = New SqlCommand
            cmd.Connection = cn
            ' Doubled ] keeps the name inside its brackets, and the path sits in an N'' literal
            ' with its single quotes doubled.
            cmd.CommandText = "CREATE DATABASE [" & Replace(dbn, "]", "]]") & "] ON (FILENAME = N'" & Replace(fn, "'", "''") & "') FOR ATTACH"
            cmd.ExecuteNonQuery()
            cn.Close()
            ' Clears the pools after the attach, as RenameDatabase does, so later connections are
            ' opened afresh.
            SqlClient.SqlConnection.ClearAllPools()
            Return True
        Catch ex As Exception
            ' The error propagates with its message only, and no cleanup is attempted.
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
