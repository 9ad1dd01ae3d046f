' Loads database tables into the shared typed dataset ds and writes changes back through the
' generated table adapters. Each load routine pairs a new adapter with the class connection dbc
' and fills the matching table in ds. Instance save routines connect through DBConn(). Shared
' routines build their own connection from DataManagerSettings through GetDBConnection, so they
' work without an instance. Battery and charger rows pass through a cleanup step that replaces
' nulls before their typed properties are read for the insert or update calls.
Imports JALNOTIA.Database.FastwareSQLTableAdapters

Partial Public Class FPCDatabaseHelper
#Region "Class variables"
#End Region

#Region "Load Tables"

    ''' <summary>
    ''' Every Load routine follows this pattern: a new adapter on the shared connection dbc fills
    ''' one typed table. A ConstraintException from Fill is rethrown as a plain Exception carrying
    ''' the RowError of row 0, so callers see text instead of the bare constraint failure. This one
    ''' reads the table by name through ds.Tables rather than the typed property; both reach the
    ''' same table.
    ''' </summary>
    Private Sub LoadBatterySummary()
        Dim daBatterySummary As New BatterySummaryTableAdapter
        daBatterySummary.Connection = dbc
        Try
            ' Fill opens dbc itself if it is closed and puts it back in its earlier state
            ' afterwards, so callers need not open the connection first.
            daBatterySummary.Fill(ds.BatterySummary)
        Catch exConstraint As System.Data.ConstraintException
            Throw New Exception("Constraint error: " & ds.Tables("BatterySummary").Rows(0).RowError)
        End Try
    End Sub

    Private Sub LoadCharger()
        Dim daCharger As New ChargerTableAdapter
        daCharger.Connection = dbc
        Try
            daCharger.Fill(ds.Charger)
        Catch exConstraint As System.Data.ConstraintException
            Throw New Exception("Constraint error: " & ds.Charger.Rows(0).RowError)
        End Try
    End Sub
    '******************************************************************************
    '
    '
    'The following routines can be used to pass a list of ID to be retrieved
    'and add to the existing table 
    '
    '******************************************************************************
    Private Sub LoadChargerID(ByVal ids As Collection)
        ' ids is a VB Collection, so its items are 1-based: item 1 seeds the table and items 2 to
        ' Count are merged in one at a time.
        Dim daCharger As New ChargerTableAdapter
        Dim singlePS As DataTable

        ' An empty collection is rejected before any query runs, with the message from the
        ' resource file.
        If ids.Count = 0 Then Throw New Exception(My.Resources.MSG_Exception_NoIDsSelected)

        daCharger.Connection = dbc
        ' FillByCID loads the rows for the first id straight into ds.Charger, so the loop below
        ' only handles the second id onward.
        daCharger.FillByCID(ds.Charger, ids.Item(1).ToString)
        With ds.Tables("Charger")
            Dim i As Integer = 2
            Do While i <= ids.Count
                Try
                    ' GetDataByCID returns a new standalone table for one id, which is then merged
                    ' into ds.Charger.
                    singlePS = daCharger.GetDataByCID(ids.Item(i).ToString)
                    i += 1
                    .Merge(singlePS)
                    ' Merged rows arrive in the Added state. AcceptChanges marks every row in the
                    ' table Unchanged, so a later Update does not try to insert these loaded rows
                    ' again.
                    .AcceptChanges()
                Catch ex As Exception
                    Throw New Exception("Charger ID " & ids.Item(i).ToString & " : " & ex.Message)
                End Try
            Loop
        End With
    End Sub

    Private Sub LoadChargerModel()
        Dim daChargerModel As New ChargerModelTableAdapter
        daChargerModel.Connection = dbc
        Try
            daChargerModel.Fill(ds.ChargerModel)
        Catch exConstraint As System.Data.ConstraintException
            Throw New Exception("Constraint error: " & ds.ChargerModel.Rows(0).RowError)
        End Try
    End Sub

    Private Sub LoadChargerSummary()
        Dim daChargerSummary As New ChargerSummaryTableAdapter
        daChargerSummary.Connection = dbc
        Try
            daChargerSummary.Fill(ds.ChargerSummary)
        Catch exConstraint As System.Data.ConstraintException
            Throw New Exception("Constraint error: " & ds.ChargerSummary.Rows(0).RowError)
        End Try
    End Sub

    Private Sub LoadDatabaseInfo()
        Dim daDBInfo As New DatabaseInfoTableAdapter
        daDBInfo.Connection = dbc
        Try
            daDBInfo.Fill(ds.DatabaseInfo)
        Catch exConstraint As System.Data.ConstraintException
            Throw New Exception("Constraint error: " & ds.DatabaseInfo.Rows(0).RowError)
        End Try
    End Sub

    Private Sub LoadExceptionCategory()

        Dim daExceptionCategory As New ExceptionCategoryTableAdapter
        daExceptionCategory.Connection = dbc
        Try
            daExceptionCategory.Fill(ds.ExceptionCategory)
        Catch exConstraint As System.Data.ConstraintException
            Throw New Exception("Constraint error: " & ds.ExceptionCategory.Rows(0).RowError)
        End Try
    End Sub

    Private Sub LoadExceptionLog()

        Dim daExceptionLog As New ExceptionLogTableAdapter
        daExceptionLog.Connection = dbc
        Try
            daExceptionLog.Fill(ds.ExceptionLog)
        Catch exConstraint As System.Data.ConstraintException
            Throw New Exception("Constraint error: " & ds.ExceptionLog.Rows(0).RowError)
        End Try
    End Sub
    ''' <summary>
    ''' A Date whose Ticks is 0 is the default (Nothing) value. If either bound is missing, the
    ''' whole log is loaded instead of a range. For example, passing Nothing for ed with any sd
    ''' loads every row.
    ''' </summary>
    Private Sub LoadExceptionLog(ByVal sd As Date, ByVal ed As Date)

        Dim daExceptionLog As New ExceptionLogTableAdapter
        If sd.Ticks = 0 Or ed.Ticks = 0 Then
            LoadExceptionLog()
            Exit Sub
        End If
        daExceptionLog.Connection = dbc
        Try
            ' FillByDateRange receives sd and ed unchanged. How the bounds are treated depends on
            ' the adapter's query.
            daExceptionLog.FillByDateRange(ds.ExceptionLog, sd, ed)
        Catch exConstraint As System.Data.ConstraintException
            Throw New Exception("Constraint error: " & ds.ExceptionLog.Rows(0).RowError)
        End Try
    End Sub

    Private Sub LoadExceptionParameter()

        Dim daExceptionParameter As New ExceptionParameterTableAdapter
        daExceptionParameter.Connection = dbc
        Try
            daExceptionParameter.Fill(ds.ExceptionParameter)
        Catch exConstraint As System.Data.ConstraintException
            Throw New Exception("Constraint error: " & ds.ExceptionParameter.Rows(0).RowError)
        End Try
    End Sub

    Private Sub LoadExceptionParmDef()

        Dim daExceptionParmDef As New ExceptionParmDefTableAdapter
        daExceptionParmDef.Connection = dbc
        Try
            daExceptionParmDef.Fill(ds.ExceptionParmDef)
        Catch exConstraint As System.Data.ConstraintException
            Throw New Exception("Constraint error: " & ds.ExceptionParmDef.Rows(0).RowError)
        End Try
    End Sub

    Private Sub LoadExceptionType()

        Dim daExceptionType As New ExceptionTypeTableAdapter
        daExceptionType.Connection = dbc
        Try
            daExceptionType.Fill(ds.ExceptionType)
        Catch exConstraint As System.Data.ConstraintException
            Throw New Exception("Constraint error: " & ds.ExceptionType.Rows(0).RowError)
        End Try
    End Sub

    Private Sub LoadLogAudit()

        Dim daLogAudit As New LogAuditTableAdapter
        daLogAudit.Connection = dbc
        Try
            daLogAudit.Fill(ds.LogAudit)
        Catch exConstraint As System.Data.ConstraintException
            Throw New Exception("Constraint error: " & ds.LogAudit.Rows(0).RowError)
        End Try
    End Sub

    Private Sub Loadlookupgrp()

        Dim daLookupGrp As New lookupgrpTableAdapter
        daLookupGrp.Connection = dbc
        Try
            daLookupGrp.Fill(ds.lookupgrp)
        Catch exConstraint As System.Data.ConstraintException
            Throw New Exception("Constraint error: " & ds.lookupgrp.Rows(0).RowError)
        End Try
    End Sub

    Private Sub LoadManufacturer()

        Dim daManufacturer As New ManufacturerTableAdapter
        daManufacturer.Connection = dbc
        Try
            daManufacturer.Fill(ds.Manufacturer)
        Catch exConstraint As System.Data.ConstraintException
            Throw New Exception("Constraint error: " & ds.Manufacturer.Rows(0).RowError)
        End Try
    End Sub

    Private Sub LoadMaxData()
        Dim daMaxData As New MaxDataExpTableAdapter
        daMaxData.Connection = dbc
        Try
            daMaxData.Fill(ds.MaxDataExp)
        Catch exConstraint As System.Data.ConstraintException
            Throw New Exception("Constraint error: " & ds.MaxDataExp.Rows(0).RowError)
        End Try
    End Sub

    ''' <summary>
    ''' Works like the ExceptionLog range overload: a default Date in either bound falls back to the
    ''' unfiltered LoadMaxData.
    ''' </summary>
    Private Sub LoadMaxData(ByVal sd As Date, ByVal ed As Date)
        Dim daMaxData As New MaxDataExpTableAdapter

        Try
            If sd.Ticks = 0 Or ed.Ticks = 0 Then
                ' The fallback sits inside this Try, but LoadMaxData() already turns a
                ' ConstraintException into a plain Exception. That exception therefore passes
                ' through this Catch without being handled here.
                LoadMaxData()
                Exit Sub
            End If
            daMaxData.Connection = dbc
            daMaxData.FillByDateRange(ds.MaxDataExp, sd, ed)
        Catch exConstraint As System.Data.ConstraintException
            Throw New Exception("Constraint error: " & ds.MaxDataExp.Rows(0).RowError)
        End Try
    End Sub
    ''' <summary>
    ''' This overload has no fallback for default dates; bin, sd and ed all go to FillByBinDateRange
    ''' as given.
    ''' </summary>
    Private Sub LoadMaxData(ByVal bin As String, ByVal sd As Date, ByVal ed As Date)
        Dim daMaxData As New MaxDataExpTableAdapter

        daMaxData.Connection = dbc

        Try

            daMaxData.FillByBinDateRange(ds.MaxDataExp, bin, sd, ed)

        Catch exConstraint As System.Data.ConstraintException
            Throw New Exception("Constraint error: " & ds.MaxDataExp.Rows(0).RowError)
        End Try
    End Sub

    Private Sub LoadSchedule()
        Dim daSchedule As New ScheduleTableAdapter
        daSchedule.Connection = dbc
        Try
            daSchedule.Fill(ds.Schedule)
        Catch exConstraint As System.Data.ConstraintException
            Throw New Exception("Constraint error: " & ds.Schedule.Rows(0).RowError)
        End Try
    End Sub

    Private Sub LoadShift()
        Dim daShift As New ShiftTableAdapter
        daShift.Connection = dbc
        Try
            daShift.Fill(ds.Shift)
        Catch exConstraint As System.Data.ConstraintException
            Throw New Exception("Constraint error: " & ds.Shift.Rows(0).RowError)
        End Try
    End Sub

    Private Sub LoadShiftBreak()
        Dim daShiftBreak As New ShiftBreakTableAdapter
        daShiftBreak.Connection = dbc
        Try
            daShiftBreak.Fill(ds.ShiftBreak)
        Catch exConstraint As System.Data.ConstraintException
            Throw New Exception("Constraint error: " & ds.ShiftBreak.Rows(0).RowError)
        End Try
    End Sub


    Private Sub LoadTermination()
        Dim da As New TERMINATIONTableAdapter
        da.Connection = dbc
        Try
            da.Fill(ds.TERMINATION)
        Catch exConstraint As System.Data.ConstraintException
            Throw New Exception("Constraint error: " & ds.TERMINATION.Rows(0).RowError)
        End Try
    End Sub

    Private Sub LoadDisplayTrucks()
        Dim da As New DisplayTrucksTableAdapter
        da.Connection = dbc
        Try
            da.Fill(ds.DisplayTrucks)
        Catch exConstraint As System.Data.ConstraintException
            Throw New Exception("Constraint error: " & ds.DisplayTrucks.Rows(0).RowError)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the count that FillByBin reports for the rows it loaded into ds.StartEndMaxData. It
    ''' is Public, unlike the other loaders, so outside callers can use the count.
    ''' </summary>
    Public Function LoadStartEndBatteryDates(ByVal bin As String) As Integer
        Dim da As New StartEndMaxDataTableAdapter
        da.Connection = dbc
        Try
            Return da.FillByBin(ds.StartEndMaxData, bin)
        Catch exConstraint As System.Data.ConstraintException
            Throw New Exception("Constraint error: " & ds.StartEndMaxData.Rows(0).RowError)
        End Try
    End Function
    
    ''' <summary>
    ''' Uses the same StartEndMaxData table and adapter as LoadStartEndBatteryDates, but selects by
    ''' charger id through FillByCid.
    ''' </summary>
    Public Function LoadStartEndChargerDates(ByVal cid As String) As Integer
        Dim da As New StartEndMaxDataTableAdapter
        da.Connection = dbc
        Try
            Return da.FillByCid(ds.StartEndMaxData, cid)
        Catch exConstraint As System.Data.ConstraintException
            Throw New Exception("Constraint error: " & ds.StartEndMaxData.Rows(0).RowError)
        End Try
    End Function
#End Region

#Region "Save Data"


#Region "Save Battery"
    ''' <summary>
    ''' Reading a typed column that holds DBNull raises a StrongTypingException. Nulls in the
    ''' columns listed here are therefore replaced with empty strings or 0 before SaveBatteryRow and
    ''' AddBatteryRow pass the properties as arguments. Columns not listed, such as bin, bsed and
    ''' the PL_ fields, must already hold values.
    ''' </summary>
    Private Sub BatteryFieldCleanup(ByVal dr As FastwareSQL.BatteryRow)
        If dr.IsbmnNull() Then dr.bmn = String.Empty
        If dr.IstagnameNull() Then dr.tagname = String.Empty
        If dr.IslongnameNull() Then dr.longname = String.Empty
        If dr.IsbahNull() Then dr.bah = 0
        If dr.IsbvNull() Then dr.bv = 0
        If dr.IsbsnNull() Then dr.bsn = String.Empty
        If dr.IsbmNull() Then dr.bm = 0
        ' InfoID is set to 1 on every call, even when the row already has a value, unlike
        ' ChargerFieldCleanup, which sets it only when it is null.
        dr.InfoID = 1
        If dr.IsScheduleIDNull() Then dr.ScheduleID = 0
        If dr.IslookupgrpNull() Then dr.lookupgrp = 0
        If dr.IsreportlvlNull() Then dr.reportlvl = 0
    End Sub

    ''' <summary>
    ''' Update sends each row of ds.MaxDataExp according to its RowState (insert, update or delete)
    ''' over the connection from DBConn() rather than dbc.
    ''' </summary>
    Public Sub UpdateMaxDataTable()
        Dim da As New MaxDataExpTableAdapter
        da.Connection = DBConn()
        da.Update(ds.MaxDataExp)
    End Sub


    Public Sub UpdateBatteryTable()
        Dim da As New BatteryTableAdapter
        da.Connection = DBConn()
        da.Update(ds.Battery)
    End Sub

    ''' <summary>
    ''' Sends the rows one at a time, so each Added or Modified row gets its own Update call.
    ''' Deleted and Unchanged rows match no Case and are skipped.
    ''' </summary>
    Public Sub AddMaxDataRows()
        Dim da As New MaxDataExpTableAdapter
        da.Connection = DBConn()

        For Each dr As FastwareSQL.MaxDataExpRow In ds.MaxDataExp
            ' An exception on one row is caught here and the loop moves on, so the remaining rows
            ' are still sent.
            Try
                Select Case dr.RowState
                    Case DataRowState.Added
                        da.Update(dr)


                    Case DataRowState.Modified
                        da.Update(dr)
                        
                End Select
            Catch ex As Exception
                
            End Try
        Next

    End Sub

    ''' <summary>
    ''' Cleanup runs first because every property read in the UpdateBattery call below would throw
    ''' on a null column. bin is the last argument and is not cleaned, so it must be set.
    ''' </summary>
    Public Sub SaveBatteryRow(ByVal dr As FastwareSQL.BatteryRow)
        Dim da As New BatteryTableAdapter
        da.Connection = DBConn()
        BatteryFieldCleanup(dr)
        With dr
            da.UpdateBattery(.bmn, .tagname, .longname, .bah, .bv, .bsn, .ScheduleID, .PL_Data, .PL_Data_Version, .PL_BatteryType, .PL_CableConfiguration, .PL_TruckName, .PL_TruckType, .PL_BluetoothMAC, .bin)
        End With
    End Sub

    Public Sub AddBatteryRow(ByVal br As FastwareSQL.BatteryRow)

        Dim da As New BatteryTableAdapter
        da.Connection = DBConn()
        Try
            ' ImportRow copies br, values and RowState included, into ds.Battery. Any error from
            ' the copy is caught and ignored, and the database insert still goes ahead.
            ds.Battery.ImportRow(br)
        Catch ex As Exception

        End Try
        ' Cleanup runs after the copy, so it changes br but not the copy already in ds.Battery.
        ' That copy keeps its original nulls and InfoID.
        BatteryFieldCleanup(br)
        Try
            With br
                ' Insert reads bsed, PL_Tag, PL_StartingCycles and PL_StartingAHRs, which the
                ' cleanup does not cover, so these must be non-null on br.
                da.Insert(.bin, .bsn, .bmn, .bv, .bah, .bm, .bsed, .lookupgrp, .reportlvl, .tagname, .longname, .InfoID, .ScheduleID, .PL_Data, .PL_Data_Version, .PL_BatteryType, .PL_CableConfiguration, .PL_TruckName, .PL_TruckType, .PL_Tag, .PL_BluetoothMAC, .PL_StartingCycles, .PL_StartingAHRs)
            End With
        Catch ex As Exception
            ' Adapter errors are rewrapped with a prefix, so only the message text survives, not
            ' the inner exception type.
            Throw New Exception("Add battery row : " & ex.Message)
        End Try


    End Sub

#End Region

#Region "Save Charger"
    ''' <summary>
    ''' Same purpose as BatteryFieldCleanup. Here InfoID is set only when it is null, so an existing
    ''' value is kept.
    ''' </summary>
    Private Sub ChargerFieldCleanup(ByVal dr As FastwareSQL.ChargerRow)
        If dr.IstagnameNull() Then dr.tagname = ""
        If dr.IslongnameNull() Then dr.longname = ""
        If dr.IslookupgrpNull() Then dr.lookupgrp = 0
        If dr.IsreportlvlNull() Then dr.reportlvl = 0
        If dr.IsInfoIDNull() Then dr.InfoID = 1
    End Sub

    Public Sub AddChargerRow(ByVal br As FastwareSQL.ChargerRow)

        Dim da As New ChargerTableAdapter
        da.Connection = DBConn()
        Try
            ' As in AddBatteryRow, the copy into ds.Charger happens before cleanup, and any
            ' failure of the copy is ignored.
            ds.Charger.ImportRow(br)
        Catch ex As Exception

        End Try
        ChargerFieldCleanup(br)
        Try
            With br
                ' cid, cfv, cmn and BluetoothAddress are not cleaned, so they must be set before
                ' this call.
                da.Insert(.cid, .cfv, .cmn, .lookupgrp, .reportlvl, .tagname, .longname, .InfoID, .BluetoothAddress)
            End With
        Catch ex As Exception
            Throw New Exception("Add charger row : " & ex.Message)
        End Try


    End Sub

    Public Sub SaveChargerRow(ByVal dr As FastwareSQL.ChargerRow)
        Dim da As New ChargerTableAdapter
        da.Connection = DBConn()

        ChargerFieldCleanup(dr)
        ' Only tagname, longname and cmn are written, with cid as the last argument. Other changed
        ' columns on the row are not sent by this call.
        da.UpdateCharger(dr.tagname, dr.longname, dr.cmn, dr.cid)
        
    End Sub
#End Region

#Region "SaveExceptionLog"
    ''' <summary>
    ''' The table is emptied with DeleteAll before Update, so the exceptions passed in replace the
    ''' whole log. Update only sends rows by RowState, so only rows in the Added state are inserted
    ''' here. Both run in one transaction on one open connection: if Update fails, the deleted rows
    ''' come back and the error reaches the caller.
    ''' </summary>
    Public Shared Sub SaveExceptionLog(ByVal stgs As Settings.DataManagerSettings, ByVal exceptions As FastwareSQL.ExceptionLogDataTable)
        Dim daExceptionLog As New ExceptionLogTableAdapter
        ' Shared, so it cannot use dbc or DBConn(). It builds a fresh connection from the
        ' settings, and nothing else in this class uses that connection.
        daExceptionLog.Connection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Try
            Using scope As New Transactions.TransactionScope
                ' The connection is opened inside the scope so that it enlists in the ambient
                ' transaction that the scope created.
                daExceptionLog.Connection.Open()
                daExceptionLog.DeleteAll()
                daExceptionLog.Update(exceptions)
                scope.Complete()
            End Using
        Catch ex As Exception
            Throw New Exception("Save exception log : " & ex.Message)
        Finally
            ' Runs on success and failure alike, so the connection opened above is always closed
            ' before the method returns or rethrows.
            daExceptionLog.Connection.Close()
        End Try

    End Sub

    Public Shared Sub ClearExceptionLogDateRange(ByVal stgs As Settings.DataManagerSettings, ByVal sd As Date, ByVal ed As Date)
        Dim sqlDeleteExceptionLog As New SqlClient.SqlCommand

        sqlDeleteExceptionLog.Connection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        ' Both bounds are set to midnight, and style 102 tells SQL Server to read the string as
        ' year, month, day. ed therefore reaches only the very start of its day: an entry later on
        ' the end day is kept, while one on the start day is deleted.
        sqlDeleteExceptionLog.CommandText = "DELETE FROM ExceptionLog WHERE ((excdate >= CONVERT(DATETIME, '" & _
               sd.ToString("yyyy-MM-dd") & " 00:00:00', 102)) AND " & _
               " (excdate <= CONVERT(DATETIME, '" & _
               ed.ToString("yyyy-MM-dd") & " 00:00:00', 102)))"

        sqlDeleteExceptionLog.Connection.Open()
        sqlDeleteExceptionLog.ExecuteNonQuery()
        sqlDeleteExceptionLog.Connection.Close()
    End Sub
    Public Shared Sub ClearExceptionLog(ByVal stgs As Settings.DataManagerSettings)
        Dim sqlDeleteExceptionLog As New SqlClient.SqlCommand

        sqlDeleteExceptionLog.Connection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        ' Deletes every row with no transaction, unlike SaveExceptionLog.
        sqlDeleteExceptionLog.CommandText = "DELETE FROM ExceptionLog "

        sqlDeleteExceptionLog.Connection.Open()
        sqlDeleteExceptionLog.ExecuteNonQuery()
        sqlDeleteExceptionLog.Connection.Close()
    End Sub

    Public Sub SaveExceptionParameters(ByVal parameters As FastwareSQL.ExceptionParameterDataTable)
        Dim daExceptionParameters As New ExceptionParameterTableAdapter

        daExceptionParameters.Connection = DBConn()
        ' Update inserts, updates or deletes each row of the caller's table by its RowState. On
        ' success the adapter accepts the changes, so a second call sends nothing.
        daExceptionParameters.Update(parameters)

    End Sub
#End Region

#Region "Save Schedules/Shifts/Breaks"

    ''' <summary>
    ''' Schedules, shifts and breaks are saved separately. A caller saving related rows chooses the
    ''' order of these calls.
    ''' </summary>
    Public Sub SaveSchedules(ByVal schedules As FastwareSQL.ScheduleDataTable)
        Dim d As New ScheduleTableAdapter
        d.Connection = DBConn()
        d.Update(schedules)

    End Sub

    Public Sub SaveShifts(ByVal shifts As FastwareSQL.ShiftDataTable)
        Dim d As New ShiftTableAdapter
        d.Connection = DBConn()
        d.Update(shifts)

    End Sub

    Public Sub SaveBreaks(ByVal breaks As FastwareSQL.ShiftBreakDataTable)
        Dim d As New ShiftBreakTableAdapter
        d.Connection = DBConn()
        d.Update(breaks)

    End Sub
#End Region
    ''' <summary>
    ''' Returns the earliest first-record date found among the given charger ids. The search starts
    ''' from Date.Now, so an empty list, or ids with no data, give back the current time.
    ''' </summary>
    Shared Function GetOldestChargerDataCID(ByVal stgs As Settings.DataManagerSettings, ByVal cList As List(Of String)) As Date
        Dim cid As String
        ' This local dbc hides the class field of the same name. The method is Shared and opens
        ' its own connection once for all of the queries.
        Dim dbc As SqlClient.SqlConnection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Dim oldestDate As Date = Date.Now
        Dim firstDate As Date
        Dim da As MaxDataExpTableAdapter

        Try
            dbc.Open()
            da = New MaxDataExpTableAdapter
            da.Connection = dbc
            For Each cid In cList
                firstDate = da.GetFirstRecordDate_CID(cid)
                ' A zero-tick date means no record was found for this id, and it is skipped. For
                ' example, if one id's first record is a day old and another id returns nothing,
                ' the day-old date is returned.
                If firstDate.Ticks > 0 AndAlso firstDate < oldestDate Then
                    oldestDate = firstDate
                End If
            Next
            dbc.Close()
        Catch ex As Exception
            ' Any failure returns Date.MinValue, which callers can tell apart from a real date or
            ' from the Date.Now default.
            Return Date.MinValue
        End Try
        Return oldestDate
    End Function

    ''' <summary>
    ''' Same search as GetOldestChargerDataCID, but each entry in cList is treated as a bin and
    ''' queried through GetFirstRecordDate_BIN_Charger. Empty lists, zero-tick dates and failures
    ''' are handled the same way.
    ''' </summary>
    Shared Function GetOldestChargerDataBIN(ByVal stgs As Settings.DataManagerSettings, ByVal cList As List(Of String)) As Date
        Dim bin As String
        Dim dbc As SqlClient.SqlConnection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Dim oldestDate As Date = Date.Now
        Dim firstDate As Date
        Dim da As MaxDataExpTableAdapter

        Try
            dbc.Open()
            da = New MaxDataExpTableAdapter
            da.Connection = dbc
            For Each bin In cList
                firstDate = da.GetFirstRecordDate_BIN_Charger(bin)
                If firstDate.Ticks > 0 AndAlso firstDate < oldestDate Then
                    oldestDate = firstDate
                End If
            Next
            dbc.Close()
        Catch ex As Exception
            Return Date.MinValue
        End Try
        Return oldestDate
    End Function
#End Region
End Class
