' Moves data from an old FASTWare dataset into a newly built SQL Server database, trims MaxData
' rows for one bin by date, writes audit and info rows, and builds daily, weekly and
' finish/equalize summaries from MaxDataExp rows. For an upgrade, UpgradePCDatabase rebuilds the
' target database and then calls PCMoveData, which copies each old table through a Move* helper
' into an in-memory FastwareSQL dataset and saves it with a table adapter. For reports,
' GetExceptionMaxData loads MaxDataExp rows, MakeExceptionDailySummary groups them by day and bin,
' and MakeExceptionWeeklySummary groups those daily rows by Monday-based week. AddAuditRecord and
' UpdateDatabaseInfo save the shared ds dataset through DBConn.
Imports CommLib.Logging
Imports CommLib.Conversions
Imports System.Data.SqlClient
Imports JALNOTIA.Settings
Imports JALNOTIA.Reporting

Partial Public Class FPCDatabaseHelper

    ''' <summary>
    ''' Deletes one bin's MaxData rows either outside the date range (Outside True) or inside it
    ''' (Outside False); returns False if anything throws.
    ''' </summary>
    Public Shared Function TrimBatteryData(ByVal dbn As String, ByVal bin As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal Outside As Boolean, ByVal stgs As DataManagerSettings) As Boolean
        ' Connects to master and switches with USE, so dbn names the database to trim rather than
        ' the connection's own database.
        Dim SQLM As SqlConnection = GetDBConnection("master", stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Dim cmd As SqlCommand
        Dim EndDateStr As String
        Dim StartDateStr As String
        Try
            SQLM.Open()
            cmd = New SqlCommand
            cmd.Connection = SQLM
            StartDateStr = StartDate.ToString("yyyy-MM-dd")
            ' The end date becomes the last second of that day, so a range ending on day D takes
            ' in rows stamped late on D.
            EndDateStr = EndDate.ToString("yyyy-MM-dd") & " 23:59:59"
            If Outside Then
                ' Any ] in dbn is doubled so the name stays inside the bracketed identifier.
                cmd.CommandText = "USE [" & dbn.Replace("]", "]]") & "] delete from MaxData where bin=@bin and ((cd < @StartDate) or (cd > @EndDate))"
            Else
                ' This branch uses cd < @EndDate, so a row stamped exactly at the end second
                ' stays, while the Outside branch removes only rows after it.
                cmd.CommandText = "USE [" & dbn.Replace("]", "]]") & "] delete from MaxData where bin=@bin and ((cd >= @StartDate) and (cd < @EndDate))"
            End If
            ' A Nothing bin becomes an empty string, so only rows whose bin is empty match.
            cmd.Parameters.AddWithValue("@bin", If(bin, String.Empty))
            cmd.Parameters.AddWithValue("@StartDate", StartDateStr)
            cmd.Parameters.AddWithValue("@EndDate", EndDateStr)
            cmd.ExecuteNonQuery()
            SQLM.Close()
        Catch ex As Exception
            Return False
        Finally
            ' Runs even after the Close in the Try; closing an already closed SqlConnection does
            ' nothing.
            SQLM.Close()
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Sets appday to the calendar day of cd, with the time cut to midnight, for every row in the
    ''' table.
    ''' </summary>
    Private Sub UpdateAppDay(ByVal tbl As FastwareSQL.MaxDataExpDataTable)
        For Each mr As FastwareSQL.MaxDataExpRow In tbl.Rows
            mr.appday = New Date(mr.cd.Year, mr.cd.Month, mr.cd.Day, 0, 0, 0)
        Next
    End Sub


    ''' <summary>
    ''' Copies MaxData, Charger, Battery and DatabaseInfo from the old dataset into the new database
    ''' in that order, all over one open connection; any exception returns False, and tables saved
    ''' before the failure stay saved.
    ''' </summary>
    Private Function PCMoveData(ByVal PDADB As String, ByVal SQLDB As String, ByVal dbs As String, ByVal dbu As String, ByVal dbp As String) As Boolean

        Dim dbh As New FASTWareDBHelper
        Dim localDB As FastwareSQL
        Dim PDA As FASTWareDB
        Dim SQLC As SqlConnection = Nothing

        localDB = New FastwareSQL

        Try
            ' CreateDataset is called with False as its second argument.
            PDA = dbh.CreateDataset(PDADB, False)    'create dataset with old database
            SQLC = GetDBConnection(SQLDB, dbs, dbu, dbp)
            SQLC.Open()
            ' The return value of each Move* call is ignored; MoveChargerTable and
            ' MoveBatteryTable report failure by throwing, which the Catch turns into False.
            MoveMaxDataTable(PDA.MaxData, localDB.MaxDataExp)
            UpdateAppDay(localDB.MaxDataExp)
            Dim mdta As New FastwareSQLTableAdapters.MaxDataExpTableAdapter
            mdta.Connection = SQLC
            mdta.Update(localDB.MaxDataExp)
            MoveChargerTable(PDA.Charger, localDB.Charger)
            Dim cha As New FastwareSQLTableAdapters.ChargerTableAdapter
            cha.Connection = SQLC
            cha.Update(localDB.Charger)
            MoveBatteryTable(PDA.Battery, localDB.Battery)
            Dim bta As New FastwareSQLTableAdapters.BatteryTableAdapter
            bta.Connection = SQLC
            bta.Update(localDB.Battery)
            MoveInfoTable(PDA.Tables("DatabaseInfo"), localDB.DatabaseInfo)
            Dim dbinfota As New FastwareSQLTableAdapters.DatabaseInfoTableAdapter
            dbinfota.Connection = SQLC
            dbinfota.Update(localDB.DatabaseInfo)

        Catch ex As Exception
            Return False
        Finally
            If SQLC IsNot Nothing Then SQLC.Close()
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Copies rows by column position, so src must not have more columns than dest;
    ''' FinishAfterShift is forced to False on each new row, and the first error returns False,
    ''' keeping rows already added.
    ''' </summary>
    Private Function UpgradeShiftTable(ByVal src As DataTable, ByVal dest As FastwareSQL.ShiftDataTable) As Boolean

        Dim newRow As FastwareSQL.ShiftRow
        Dim ColCount As Integer
        Try
            For Each sRow As DataRow In src.Rows
                newRow = dest.NewRow
                For ColCount = 0 To src.Columns.Count - 1
                    newRow(ColCount) = sRow.Item(ColCount)
                Next
                newRow.FinishAfterShift = False
                dest.Rows.Add(newRow)
            Next
        Catch ex As Exception
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Copies every row by column position; a src with more columns than dest, or values dest can't
    ''' store, ends the copy with False, keeping rows already added.
    ''' </summary>
    Private Function MoveTable(ByVal src As DataTable, ByVal dest As DataTable) As Boolean

        Dim newRow As DataRow
        Dim ColCount As Integer

        Try
            For Each sRow As DataRow In src.Rows
                newRow = dest.NewRow
                For ColCount = 0 To src.Columns.Count - 1
                    newRow(ColCount) = sRow(ColCount)
                Next
                dest.Rows.Add(newRow)
            Next
        Catch ex As Exception
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Copies only the first six columns by position, then sets the newer columns to defaults, and
    ''' stamps the current SQL_DATABASE_VERSION.
    ''' </summary>
    Private Function MoveInfoTable(ByVal src As DataTable, ByVal dest As FastwareSQL.DatabaseInfoDataTable) As Boolean

        Dim newRow As FastwareSQL.DatabaseInfoRow
        Dim ColCount As Integer

        Try
            For Each sRow As DataRow In src.Rows
                newRow = dest.NewDatabaseInfoRow
                For ColCount = 0 To 5
                    newRow.Item(ColCount) = sRow.Item(ColCount)
                Next
                ' The data start date defaults to the database's creation date.
                newRow.DataStartDate = newRow.DateCreated
                newRow.DataSources = "ALL"
                newRow.UseExclusionList = False
                newRow.UseInclusionList = False
                newRow.Version = SQL_DATABASE_VERSION
                dest.Rows.Add(newRow)
            Next
        Catch ex As Exception
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Copies MaxData rows field by field; a field that throws, as typed-row properties do when the
    ''' value is DBNull, keeps the value Initialize gave it. Only idx, rectype, cdata, bdata, bin,
    ''' cid and cd are required: if any of them fails, the row is skipped. Always returns True.
    ''' </summary>
    Private Function MoveMaxDataTable(ByVal src As FASTWareDB.MaxDataDataTable, ByVal dest As FastwareSQL.MaxDataExpDataTable) As Boolean

        Dim smRow As FASTWareDB.MaxDataRow
        Dim MaxID As Integer = 0
        Dim localRow As FastwareSQL.MaxDataExpRow


        For Each smRow In src.Rows
            MaxID += 1
            localRow = dest.NewMaxDataExpRow
            ' Fills defaults first, so optional fields skipped below still have values.
            localRow.Initialize()
            Try
                ' A failure on any of these four fields reaches the outer Catch and skips the row.
                localRow.idx = smRow.idx
                localRow.rectype = smRow.rectype
                localRow.cdata = smRow.cdata
                localRow.bdata = smRow.bdata
                Try
                    localRow.transid = smRow.transid
                Catch ex As Exception

                End Try
                Try
                    ' bin, cid and cd form one group: if any of them fails the whole row is
                    ' skipped, because cd is needed for appday and bin for the summaries.
                    localRow.bin = smRow.bin
                    localRow.cid = smRow.cid
                    localRow.cd = smRow.cd
                Catch ex As Exception
                    Continue For
                End Try
                Try
                    localRow.bccn = smRow.bccn
                Catch ex As Exception

                End Try
                Try
                    localRow.cst = smRow.cst
                Catch ex As Exception

                End Try
                Try
                    localRow.tct = smRow.tct
                Catch ex As Exception

                End Try
                Try
                    localRow.pcv = smRow.pcv
                Catch ex As Exception

                End Try
                Try
                    localRow.ecv = smRow.ecv
                Catch ex As Exception

                End Try
                Try
                    localRow.mcv = smRow.mcv
                Catch ex As Exception

                End Try
                Try
                    localRow.bvmax = smRow.bvmax
                    localRow.bvmaxd = smRow.bvmaxd
                    localRow.bvmaxt = smRow.bvmaxt
                Catch ex As Exception

                End Try
                Try
                    localRow.bvmin = smRow.bvmin
                    localRow.bvmind = smRow.bvmind
                    localRow.bvmint = smRow.bvmint
                Catch ex As Exception

                End Try
                Try
                    localRow.bellow = smRow.bellow
                    localRow.eellow = smRow.eellow
                Catch ex As Exception

                End Try
                Try
                    localRow.btb = smRow.btb
                    localRow.bte = smRow.bte
                Catch ex As Exception

                End Try
                Try
                    localRow.btmax = smRow.btmax
                    localRow.btmaxd = smRow.btmaxd
                    localRow.btmaxt = smRow.btmaxt
                Catch ex As Exception

                End Try
                Try
                    localRow.btmin = smRow.btmin
                    localRow.btmind = smRow.btmind
                    localRow.btmint = smRow.btmint
                Catch ex As Exception

                End Try
                Try
                    localRow.bsc = smRow.bsc
                Catch ex As Exception

                End Try
                Try
                    localRow.esc = smRow.esc
                Catch ex As Exception

                End Try
                Try
                    localRow.mca = smRow.mca
                Catch ex As Exception

                End Try
                Try
                    ' ahr alone is set to 0 explicitly on failure, rather than relying on the
                    ' Initialize default.
                    localRow.ahr = smRow.ahr
                Catch ex As Exception
                    localRow.ahr = 0
                End Try
                Try
                    localRow.timetk = smRow.timetk
                    localRow.timecc = smRow.timecc
                    localRow.timecv = smRow.timecv
                    localRow.timefin = smRow.timefin
                    localRow.timeeq = smRow.timeeq
                Catch ex As Exception

                End Try
                Try
                    localRow.rct = smRow.rct
                Catch ex As Exception

                End Try
                ' Stores the day of cd without time; AddToDailySummary groups rows by this value.
                localRow.appday = New Date(localRow.cd.Year, localRow.cd.Month, localRow.cd.Day)

                dest.AddMaxDataExpRow(localRow)
            Catch ex As Exception
                Continue For
            End Try

        Next


        Return True

    End Function
    ''' <summary>
    ''' Copies each Battery row, taking only non-null fields and leaving the rest at Initialize
    ''' defaults; an error is rethrown with dest's table name in front of the message.
    ''' </summary>
    Private Function MoveBatteryTable(ByVal src As FASTWareDB.BatteryDataTable, ByVal dest As FastwareSQL.BatteryDataTable) As Boolean


        Dim SMRow As FASTWareDB.BatteryRow
        Dim LocalRow As FastwareSQL.BatteryRow

        Try
            For Each SMRow In src.Rows
                LocalRow = dest.NewBatteryRow
                LocalRow.Initialize()
                If SMRow.IsbahNull = False Then
                    LocalRow.bah = SMRow.bah
                End If
                If SMRow.IsbinNull = False Then
                    LocalRow.bin = SMRow.bin
                End If
                If SMRow.IsbmNull = False Then
                    LocalRow.bm = SMRow.bm
                End If
                If SMRow.IsbmnNull = False Then
                    LocalRow.bmn = SMRow.bmn
                End If
                If SMRow.IsbsedNull = False Then
                    LocalRow.bsed = SMRow.bsed
                End If
                If SMRow.IsbsnNull = False Then
                    LocalRow.bsn = SMRow.bsn
                End If
                If SMRow.IsbvNull = False Then
                    LocalRow.bv = SMRow.bv
                End If
                If SMRow.IslongnameNull = False Then
                    LocalRow.longname = SMRow.longname
                End If
                If SMRow.IslookupgrpNull = False Then
                    LocalRow.lookupgrp = SMRow.lookupgrp
                End If
                If SMRow.IsreportlvlNull = False Then
                    LocalRow.reportlvl = SMRow.reportlvl
                End If
                If SMRow.IstagnameNull = False Then
                    LocalRow.tagname = SMRow.tagname
                End If

                dest.AddBatteryRow(LocalRow)

            Next
        Catch ex As Exception
            ' DataTable.ToString returns the table name, which tells the caller which copy failed.
            Throw New Exception(dest.ToString & ": " & ex.Message)
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Copies each Charger row the same way as MoveBatteryTable, except that cid is copied without
    ''' a null check, so a row with a null cid throws and ends the copy.
    ''' </summary>
    Private Function MoveChargerTable(ByVal src As FASTWareDB.ChargerDataTable, ByVal dest As FastwareSQL.ChargerDataTable) As Boolean

        Dim sRow As FASTWareDB.ChargerRow
        Dim dRow As FastwareSQL.ChargerRow

        Try
            For Each sRow In src.Rows
                dRow = dest.NewChargerRow
                dRow.Initialize()
                dRow.cid = sRow.cid
                If sRow.IscfvNull = False Then
                    dRow.cfv = sRow.cfv
                End If
                If sRow.IscmnNull = False Then
                    dRow.cmn = sRow.cmn
                End If
                If sRow.IslongnameNull = False Then
                    dRow.longname = sRow.longname
                End If
                If sRow.IslookupgrpNull = False Then
                    dRow.lookupgrp = sRow.lookupgrp
                End If
                If sRow.IsreportlvlNull = False Then
                    dRow.reportlvl = sRow.reportlvl
                End If
                If sRow.IstagnameNull = False Then
                    dRow.tagname = sRow.tagname
                End If
                dest.AddChargerRow(dRow)
            Next
        Catch ex As Exception
            Throw New Exception(dest.ToString & ": " & ex.Message)
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Always throws the unsupported-function message.
    ''' </summary>
    Public Function UpgradePDADatabase(ByVal olddb As String, ByVal dbName As String, ByVal dbPath As String, ByVal dbServer As String, ByVal dbUser As String, ByVal dbPwd As String) As Boolean

        Throw New Exception(My.Resources.MSG_UnsupportedFunction)

    End Function

    ''' <summary>
    ''' Rebuilds dbName from scratch and fills it from olddb: delete, create, tables, default data,
    ''' then the data copy; the first step that returns False stops with False.
    ''' </summary>
    Public Function UpgradePCDatabase(ByVal olddb As String, ByVal dbName As String, ByVal dbPath As String, ByVal dbServer As String, ByVal dbUser As String, ByVal dbPwd As String) As Boolean

        Try
            ' The result of the delete is not checked.
            DeleteDatabase(dbName, dbServer, dbUser, dbPwd)
            If CreateDatabase(dbPath, dbName, dbServer, dbUser, dbPwd) = False Then Return False
            If CreateTables(dbName, dbServer, dbUser, dbPwd) = False Then Return False
            If LoadDefaultData(GetDBConnection(dbName, dbServer, dbUser, dbPwd)) = False Then Return False
            If PCMoveData(olddb, dbName, dbServer, dbUser, dbPwd) = False Then Return False
        Catch ex As Exception
            ' Only the message of the original exception is kept in the new one.
            Throw New Exception(ex.Message)
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Adds one LogAudit row built from the merge results to ds and saves it; FirmwareVersion is
    ''' left empty and the upload date is the merge date.
    ''' </summary>
    Public Sub AddAuditRecord(ByVal mr As MergeResults)

        Dim logta As New FastwareSQLTableAdapters.LogAuditTableAdapter


        logta.Connection = DBConn()
        Dim outrow As FastwareSQL.LogAuditRow = ds.LogAudit.NewLogAuditRow
        outrow.FileName = mr.FileName
        outrow.DateMerged = mr.MergeDate
        outrow.Records = mr.Records
        outrow.RecordsAdded = mr.Added
        outrow.ChargerID = mr.DeviceName
        outrow.FirmwareVersion = ""
        outrow.DateUploaded = mr.MergeDate
        ds.LogAudit.AddLogAuditRow(outrow)
        ' Update saves every pending change in ds.LogAudit, not just the row added here.
        logta.Update(ds.LogAudit)

    End Sub

    ''' <summary>
    ''' Saves pending changes in ds.DatabaseInfo; the caller edits those rows first.
    ''' </summary>
    Public Sub UpdateDatabaseInfo()
        Dim dbinfota As New FastwareSQLTableAdapters.DatabaseInfoTableAdapter

        dbinfota.Connection = DBConn()
        dbinfota.Update(ds.DatabaseInfo)
    End Sub

    ''' <summary>
    ''' Adds one MaxDataExp record to the summary row for its appday and bin, creating the row if
    ''' none exists; a record that runs past midnight is also added to the next day's row, so at
    ''' most two days get the record.
    ''' </summary>
    Private Shared Sub AddToDailySummary(ByVal maxrec As FastwareSQL.MaxDataExpRow, ByVal minPlugIn As Integer, ByRef sumTable As FastwareSQL.ReportDataDataTable)

        Dim sumrow As FastwareSQL.ReportDataRow
        Dim rowFound As Boolean = False
        Dim midNight As Boolean = False
        Dim appDay As Date = maxrec.appday

        Do
            'First find an existing row in the summary table and add data to that row
            For Each sumrow In sumTable.Rows
                ' Rows are found by a linear scan, so each call costs time in proportion to the
                ' rows already in sumTable.
                If appDay = sumrow.appDay And maxrec.bin = sumrow.bin Then
                    sumrow.AddData(maxrec, minPlugIn)
                    rowFound = True
                    Exit For
                End If
            Next

            'Next add a new row to the summary table and add data
            If rowFound = False Then
                ' After a new row is added, Continue Do rescans, which finds that row and adds the
                ' data to it.
                If sumTable.AddDailyRow(appDay, maxrec.bin) = False Then
                    Throw New Exception("Error adding daily summary row")
                End If
                Continue Do
            End If

            ' Set on the second pass, so the loop never goes past the day after appday.
            If midNight = True Then
                Exit Do
            End If
            If RecordSpansMidnight(maxrec) = False Then Exit Do
            rowFound = False
            ' Example: cst 1380 and tct 120 add to 1500, over 1440, so the record goes to both
            ' appday and appday plus one, and AddData decides what share each day gets.
            appDay = appDay.AddDays(1)
            midNight = True
        Loop

    End Sub

    Private Shared Function RecordSpansMidnight(ByVal maxRec As FastwareSQL.MaxDataExpRow) As Boolean
        ' True when cst plus tct is over 1440, the number of minutes in 24 hours.
        If maxRec.cst + maxRec.tct > 1440 Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Builds a new helper with an empty dataset, loads one bin's MaxDataExp rows between sd and
    ''' ed, and returns that table; any failure returns Nothing, so callers must check for it.
    ''' </summary>
    Public Shared Function GetExceptionMaxData(ByVal stgs As Settings.DataManagerSettings, ByVal sd As Date, ByVal ed As Date, ByVal bin As String) As FastwareSQL.MaxDataExpDataTable

        Dim fdb As FPCDatabaseHelper

        Try
            fdb = New FPCDatabaseHelper
            'Create an empty dataset
            fdb.CreateDatasetEmpty(stgs)
            'Retrieve maxdata records and return them to the calling 
            'procedure.
            fdb.GetMaxData(bin, sd, ed)
            Return fdb.DataSet.MaxDataExp
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Passes each row of the given bin to the finish/equalize summary table; rows for other bins
    ''' are ignored.
    ''' </summary>
    Public Shared Function MakeExceptionFinEQSummary(ByVal md As FastwareSQL.MaxDataExpDataTable, ByVal bin As String) As FastwareSQL.DailyFinEqSummaryDataTable

        Dim rtv As New FastwareSQL.DailyFinEqSummaryDataTable
        Try
            For Each rw As FastwareSQL.MaxDataExpRow In md.Rows
                If bin = rw.bin Then rtv.AddData(rw)
            Next
        Catch ex As Exception
            ' Throw on its own rethrows and keeps the original stack trace.
            Throw
        End Try
        Return rtv
    End Function

    ''' <summary>
    ''' Builds daily summary rows for one bin by passing each matching row through
    ''' AddToDailySummary, which also splits records that run past midnight.
    ''' </summary>
    Public Shared Function MakeExceptionDailySummary(ByVal md As FastwareSQL.MaxDataExpDataTable, ByVal bin As String, ByVal minPlugInTime As Integer) As FastwareSQL.ReportDataDataTable

        Dim rtval As New FastwareSQL.ReportDataDataTable

        Try
            For Each rw As FastwareSQL.MaxDataExpRow In md.Rows
                If bin = rw.bin Then
                    AddToDailySummary(rw, minPlugInTime, rtval)
                End If
            Next
        Catch ex As Exception
            Throw
        End Try
        Return rtval

    End Function

    ''' <summary>
    ''' Groups one bin's daily rows into weeks starting on Monday, adding each weekly row to rtv
    ''' when a day outside the current week arrives and the last one after the loop. Days are taken
    ''' in table order, so daily rows that are not sorted by appDay can give more than one row for
    ''' the same week.
    ''' </summary>
    Public Shared Function MakeExceptionWeeklySummary(ByVal sumData As FastwareSQL.ReportDataDataTable, ByVal bin As String) As FastwareSQL.ReportDataDataTable

        Dim rtv As New FastwareSQL.ReportDataDataTable
        Dim cRow As FastwareSQL.ReportDataRow = Nothing
        ' Zero ticks marks that no week has started yet.
        Dim rDate As New Date(0)

        For Each dRow As FastwareSQL.ReportDataRow In sumData.Rows
            If bin = dRow.bin Then
                If rDate.Ticks = 0 Then
                    'first entry
                    cRow = NewWeeklySummaryRow(rtv, dRow)
                    rDate = StartOfWeek(dRow.appDay)
                End If

                ' On the first entry rDate is the Monday of that same day's week, so this test
                ' passes and no empty row is added.
                If SameWeek(rDate, dRow.appDay) = False Then
                    rtv.AddReportDataRow(cRow)
                    cRow = NewWeeklySummaryRow(rtv, dRow)
                    rDate = StartOfWeek(dRow.appDay)
                End If

                AddDailyDataToWeekly(cRow, dRow)
            End If

        Next
        ' cRow is Nothing only when no row matched bin, leaving rtv empty.
        If cRow IsNot Nothing Then rtv.AddReportDataRow(cRow)
        Return rtv

    End Function

    ''' <summary>
    ''' Creates a detached row, not yet added to tbl, whose appDay is the Monday of dRow's week;
    ''' returns Nothing if setup throws.
    ''' </summary>
    Private Shared Function NewWeeklySummaryRow(ByVal tbl As FastwareSQL.ReportDataDataTable, ByVal dRow As FastwareSQL.ReportDataRow) As FastwareSQL.ReportDataRow

        Dim rtv As FastwareSQL.ReportDataRow

        Try
            rtv = tbl.NewReportDataRow
            rtv.InitializeRow(dRow.appDay, dRow.bin)
            ' Overrides the day given to InitializeRow so the weekly row is keyed by its Monday.
            rtv.appDay = StartOfWeek(dRow.appDay)
            rtv.bin = dRow.bin

            Return rtv
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Adds the daily charge, discharge and idle totals to the weekly row; an exception, such as a
    ''' null field, is swallowed, leaving whatever sums were already added.
    ''' </summary>
    Private Shared Sub AddDailyDataToWeekly(ByRef wRow As FastwareSQL.ReportDataRow, ByVal dRow As FastwareSQL.ReportDataRow)

        Try
            With wRow
                .chargeMins += dRow.chargeMins
                .dischargeAHR += dRow.dischargeAHR
                .dischargeMins += dRow.dischargeMins
                .idleMins += dRow.idleMins
                .chargeAHR += dRow.chargeAHR
            End With
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' True when curDate is 0 to 6 days after weekStart; TotalDays counts the time of day, so 6.5
    ''' days is outside the week.
    ''' </summary>
    Private Shared Function SameWeek(ByVal weekStart As Date, ByVal curDate As Date) As Boolean

        Dim ts As TimeSpan
        ts = curDate.Subtract(weekStart)
        ' Example: with a Monday start, the next Sunday is 6 days on and stays in the week; the
        ' next Monday is 7 days on and starts a new one.
        If ts.TotalDays > 6 Or ts.TotalDays < 0 Then Return False
        Return True

    End Function

    ''' <summary>
    ''' Steps back one day at a time until Monday, keeping the time of day; a Monday comes back
    ''' unchanged and a Thursday goes back three days.
    ''' </summary>
    Private Shared Function StartOfWeek(ByVal cd As Date) As Date

        Dim t As New TimeSpan(1, 0, 0, 0)
        Do Until cd.DayOfWeek = DayOfWeek.Monday
            cd = cd.Subtract(t)
        Loop
        Return cd
    End Function

End Class
