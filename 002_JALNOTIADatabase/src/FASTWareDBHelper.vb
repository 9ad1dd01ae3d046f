' Loads the tables of a Jet database file into a single FASTWareDB dataset held by the class, and
' derives per-day and per-bin summary tables from the MaxData records. Every CreateDataset variant
' first calls PCDB.MakeDBCurrent, then points dbc at the file and runs a chosen set of Load
' methods. Some variants narrow MaxData and ExceptionLog to a date range, or Battery or Charger to
' a list of IDs. CreateDailySummary groups MaxData into DailySummary rows and then calls
' CreateDailyMaxMin, which uses the class-level totals and DailyMaxMinSummary trackers to build
' one DailyMaxMin row per bin. The Save methods write edited rows back through a fresh connection
' to the file named in the most recent CreateDataset call.
Imports System.Data.OleDb

Public Class FASTWareDBHelper
    ''' <summary>
    ''' Created once per helper. Every CreateDataset variant fills this same instance and returns
    ''' it, so all callers of one helper share the same tables.
    ''' </summary>
    Private ds As New FASTWareDB
    ''' <summary>
    ''' Set by each CreateDataset variant before any Load method runs. Every Load method hands it to
    ''' its table adapter, so loading before a CreateDataset call has no connection to use.
    ''' </summary>
    Private dbc As OleDbConnection
    ''' <summary>
    ''' Remembered by DBConn(dbname) so that the parameterless DBConn, and through it every Save
    ''' method, targets the most recently loaded file. It stays empty until the first CreateDataset
    ''' call.
    ''' </summary>
    Private databasename As String = ""

#Region " Summary variables "
    ''' <summary>
    ''' Running totals for the bin that CreateDailyMaxMin is currently processing. InitMaxMin zeroes
    ''' them at the start of each bin, and FinishMaxMin reads them to fill the bin's DailyMaxMin
    ''' row.
    ''' </summary>
    Private AHRCharge As Int32 = 0
    Private AHRDischarge As Int32 = 0
    Private TimeCharge As Int32 = 0
    Private TimeDischarge As Int32 = 0
    Private ChargeDays As Int32 = 0
    Private DischargeDays As Int32 = 0
    Private IdleDays As Int32 = 0
    Private ActiveDays As Int32 = 0
    Private PlugIns As Int32 = 0

    ''' <summary>
    ''' There is one tracker per measure and direction. For each bin, InitMaxMin seeds it with the
    ''' bin's first day, CreateDailyMaxMin feeds it every summary day through CheckRecord, and
    ''' FinishMaxMin reads LimVal, LimDate and LimCount. The charge-time and plug-in minimums are
    ''' built with MinimumWithZero instead of Minimum.
    ''' </summary>
    Private MaxAHRCharge As New DailyMaxMinSummary(DailyMaxMinSummary.CompareDirection.Maximum)
    Private MinAHRCharge As New DailyMaxMinSummary(DailyMaxMinSummary.CompareDirection.Minimum)
    Private MaxTimeCharge As New DailyMaxMinSummary(DailyMaxMinSummary.CompareDirection.Maximum)
    Private MinTimeCharge As New DailyMaxMinSummary(DailyMaxMinSummary.CompareDirection.MinimumWithZero)
    Private MaxAHRDischarge As New DailyMaxMinSummary(DailyMaxMinSummary.CompareDirection.Maximum)
    Private MinAHRDischarge As New DailyMaxMinSummary(DailyMaxMinSummary.CompareDirection.Minimum)
    Private MaxTimeDischarge As New DailyMaxMinSummary(DailyMaxMinSummary.CompareDirection.Maximum)
    Private MinTimeDischarge As New DailyMaxMinSummary(DailyMaxMinSummary.CompareDirection.Minimum)
    Private MaxPlugIns As New DailyMaxMinSummary(DailyMaxMinSummary.CompareDirection.Maximum)
    Private MinPlugIns As New DailyMaxMinSummary(DailyMaxMinSummary.CompareDirection.MinimumWithZero)
    Private MaxTemperature As New DailyMaxMinSummary(DailyMaxMinSummary.CompareDirection.Maximum)
    Private MinTemperature As New DailyMaxMinSummary(DailyMaxMinSummary.CompareDirection.Minimum)
    Private MaxVoltage As New DailyMaxMinSummary(DailyMaxMinSummary.CompareDirection.Maximum)
    Private MinVoltage As New DailyMaxMinSummary(DailyMaxMinSummary.CompareDirection.Minimum)
#End Region

#Region " Database Connections "
    ''' <summary>
    ''' Records the file name as a side effect, which the parameterless overload and the Save
    ''' methods depend on. It returns a new connection that has not been opened.
    ''' </summary>
    Private Function DBConn(ByVal dbname As String) As OleDbConnection
        databasename = dbname
        Return New OleDbConnection("Provider= Microsoft.Jet.OLEDB.4.0;Data Source=" & dbname)
    End Function
    ''' <summary>
    ''' Builds a separate connection object on each call, pointed at whichever file DBConn(dbname)
    ''' last recorded.
    ''' </summary>
    Private Function DBConn() As OleDbConnection
        Return New OleDbConnection("Provider= Microsoft.Jet.OLEDB.4.0;Data Source=" & databasename)
    End Function
#End Region

#Region " Data Loading "
    ''' <summary>
    ''' Full load of every table. The structure update must succeed first, and CreateDailySummary
    ''' runs only after MaxData has been loaded, because it reads that table. When createSummary is
    ''' True, the summaries are also written back to the file, replacing what was stored there.
    ''' Tables filled before a failure stay in ds, and only the inner exception's message is carried
    ''' in the new exception.
    ''' </summary>
    Public Function CreateDataset(ByVal dbname As String, ByVal createSummary As Boolean) As FASTWareDB

        ' A False result aborts the call before dbc is reassigned or any table is touched.
        If Not PCDB.MakeDBCurrent(dbname) Then
            Throw New Exception("Could not update database structure")
        End If

        ' Open the database that we will be loading
        dbc = DBConn(dbname)

        Try
            ' Attemt to load all tables
            LoadBattery()
            LoadCharger()
            LoadChargerModel()
            LoadDatabaseInfo()
            LoadExceptionCategory()
            LoadExceptionLog()
            LoadExceptionParameter()
            LoadExceptionParmDef()
            LoadExceptionType()
            LoadLogAudit()
            Loadlookupgrp()
            LoadManufacturer()
            LoadMaxData()
            LoadSchedule()
            LoadShift()
            LoadShiftBreak()
            ' This step must stay after LoadMaxData, since the summary is built entirely from the
            ' MaxData rows already in ds.
            If createSummary Then CreateDailySummary()
            ' Uses a second connection built from databasename, which the DBConn(dbname) call
            ' above has just set. SaveSummaryToDatabase opens that connection itself.
            If createSummary Then SaveSummaryToDatabase(DBConn(), ds.DailyMaxMin, ds.DailySummary)
            LoadTermination()
        Catch ex As Exception
            Throw New Exception("Could not create dataset : " & ex.Message)
        End Try

        Return ds
    End Function

    ''' <summary>
    ''' Defaults createSummary to True, so this overload both computes the summaries and overwrites
    ''' the stored summary tables.
    ''' </summary>
    Public Function CreateDataset(ByVal dbname As String) As FASTWareDB
        Return CreateDataset(dbname, True)
    End Function

    ''' <summary>
    ''' Loads only Battery, DatabaseInfo, LogAudit and MaxData. No summary is computed, and the
    ''' other tables keep whatever they already held in ds.
    ''' </summary>
    Public Function CreateDatasetFastLink(ByVal dbname As String) As FASTWareDB
        If Not PCDB.MakeDBCurrent(dbname) Then
            Throw New Exception("Could not update database structure")
        End If

        ' Open the database that we will be loading
        dbc = DBConn(dbname)

        Try
            ' Attemt to load all tables
            LoadBattery()
            LoadDatabaseInfo()
            LoadLogAudit()
            LoadMaxData()
        Catch ex As Exception
            Throw New Exception("Could not create dataset : " & ex.Message)
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' If either date has zero ticks, for example a default Date passed for ed, the call falls back
    ''' to the full CreateDataset. That path also writes the summaries to the file, whereas the
    ''' ranged path below only computes them in memory. Because Or does not short-circuit, both tick
    ''' checks are always evaluated.
    ''' </summary>
    Public Function CreateDatasetDateRange(ByVal dbname As String, ByVal sd As DateTime, ByVal ed As Date) As FASTWareDB
        If sd.Ticks = 0 Or ed.Ticks = 0 Then Return CreateDataset(dbname)

        If Not PCDB.MakeDBCurrent(dbname) Then
            Throw New Exception("Could not update database structure")
        End If

        ' Open the database that we will be loading
        dbc = DBConn(dbname)

        Try
            ' Attemt to load all tables
            LoadBattery()
            LoadCharger()
            LoadChargerModel()
            LoadDatabaseInfo()
            LoadExceptionCategory()
            ' Exception log entries are restricted to the range. Exception parameters and
            ' definitions are still loaded in full.
            LoadExceptionLog(sd, ed)
            LoadExceptionParameter()
            LoadExceptionParmDef()
            LoadExceptionType()
            LoadLogAudit()
            Loadlookupgrp()
            LoadManufacturer()
            ' The summary below is built from these ranged MaxData rows only, so its days and
            ' per-bin extremes cover just sd through ed.
            LoadMaxData(sd, ed)
            LoadSchedule()
            LoadShift()
            LoadShiftBreak()
            ' The summary is computed into ds but not saved to the file, unlike the full
            ' CreateDataset.
            CreateDailySummary()
            LoadTermination()
        Catch ex As Exception
            Throw New Exception("Could not create dataset : " & ex.Message)
        End Try

        Return ds
    End Function

    ''' <summary>
    ''' Same sequence as the ranged load, but Battery holds only the bins in idList. MaxData is
    ''' still filtered by date alone, not by those bins. An empty idList raises "No IDs selected",
    ''' which reaches the caller wrapped as "Could not create dataset".
    ''' </summary>
    Public Function CreateDatasetBin(ByVal dbname As String, ByVal idList As Collection, ByVal sd As DateTime, ByVal ed As Date) As FASTWareDB


        If Not PCDB.MakeDBCurrent(dbname) Then
            Throw New Exception("Could not update database structure")
        End If

        ' Open the database that we will be loading
        dbc = DBConn(dbname)

        Try
            ' Attemt to load all tables
            LoadBatteryBin(idList)
            LoadCharger()
            LoadChargerModel()
            LoadDatabaseInfo()
            LoadExceptionCategory()
            LoadExceptionLog(sd, ed)
            LoadExceptionParameter()
            LoadExceptionParmDef()
            LoadExceptionType()
            LoadLogAudit()
            Loadlookupgrp()
            LoadManufacturer()
            LoadMaxData(sd, ed)
            LoadSchedule()
            LoadShift()
            LoadShiftBreak()
            CreateDailySummary()
            LoadTermination()
        Catch ex As Exception
            Throw New Exception("Could not create dataset : " & ex.Message)
        End Try

        Return ds
    End Function

    ''' <summary>
    ''' Same as CreateDatasetBin, except that Battery rows are selected by the serial numbers in
    ''' idList.
    ''' </summary>
    Public Function CreateDatasetBsn(ByVal dbname As String, ByVal idList As Collection, ByVal sd As DateTime, ByVal ed As Date) As FASTWareDB


        If Not PCDB.MakeDBCurrent(dbname) Then
            Throw New Exception("Could not update database structure")
        End If

        ' Open the database that we will be loading
        dbc = DBConn(dbname)

        Try
            ' Attemt to load all tables
            LoadBatteryBsn(idList)
            LoadCharger()
            LoadChargerModel()
            LoadDatabaseInfo()
            LoadExceptionCategory()
            LoadExceptionLog(sd, ed)
            LoadExceptionParameter()
            LoadExceptionParmDef()
            LoadExceptionType()
            LoadLogAudit()
            Loadlookupgrp()
            LoadManufacturer()
            LoadMaxData(sd, ed)
            LoadSchedule()
            LoadShift()
            LoadShiftBreak()
            CreateDailySummary()
            LoadTermination()
        Catch ex As Exception
            Throw New Exception("Could not create dataset : " & ex.Message)
        End Try

        Return ds
    End Function

    ''' <summary>
    ''' Battery is loaded in full, while Charger holds only the IDs in idList. MaxData and
    ''' ExceptionLog are filtered by date only.
    ''' </summary>
    Public Function CreateDatasetCID(ByVal dbname As String, ByVal idList As Collection, ByVal sd As DateTime, ByVal ed As Date) As FASTWareDB

        If Not PCDB.MakeDBCurrent(dbname) Then
            Throw New Exception("Could not update database structure")
        End If

        ' Open the database that we will be loading
        dbc = DBConn(dbname)

        Try
            ' Attemt to load all tables
            LoadBattery()
            LoadChargerID(idList)
            LoadChargerModel()
            LoadDatabaseInfo()
            LoadExceptionCategory()
            LoadExceptionLog(sd, ed)
            LoadExceptionParameter()
            LoadExceptionParmDef()
            LoadExceptionType()
            LoadLogAudit()
            Loadlookupgrp()
            LoadManufacturer()
            LoadMaxData(sd, ed)
            LoadSchedule()
            LoadShift()
            LoadShiftBreak()
            CreateDailySummary()
            LoadTermination()
        Catch ex As Exception
            Throw New Exception("Could not create dataset : " & ex.Message)
        End Try

        Return ds
    End Function
#End Region

#Region " Summary Functions "
    ''' <summary>
    ''' Walks MaxData sorted by bin and then idx. Each run of consecutive records that share a bin
    ''' and calendar day becomes one DailySummary row. Accumulators gather that run's totals and
    ''' extremes and are flushed whenever the bin or the day changes, so a day that reappears later
    ''' in idx order for the same bin produces a second row.
    ''' </summary>
    Private Sub CreateDailySummary()
        Dim lastBin As String
        Dim curday, lastday As DateTime

        ' Daily Summary variables
        Dim AHRTotal As Int32 = 0
        Dim AHRDisTotal As Int32 = 0
        Dim ChargeTime As Int32 = 0
        Dim DisTime As Int32 = 0
        Dim maxval As Int32 = 0
        ' The value 999 is a sentinel for "no minimum seen yet". If a day has no qualifying
        ' reading, 999 itself is written as that day's MinSOC, MinTemp or MinVoltage.
        Dim minval As Int32 = 999
        Dim maxtemp As Int32 = 0
        Dim mintemp As Int32 = 999
        Dim maxV As Single = 0
        Dim minV As Single = 999
        Dim idlTime As Int32 = 0

        Dim newsum As FASTWareDB.DailySummaryRow = Nothing
        Dim newtbl As FASTWareDB.DailySummaryDataTable
        Dim dv As DataView
        Dim PluginTotal As Int32 = 0
        lastBin = ""

        Try
            ' Define table I am going to write to
            newtbl = ds.Tables("DailySummary")

            ' Strip down the data to work with
            dv = New DataView(ds.Tables("MaxData"))
        Catch ex As Exception
            Throw New Exception("Cannot create summary table : " & ex.Message)
        End Try

        ' With no MaxData rows the method returns before CreateDailyMaxMin, so DailyMaxMin is left
        ' unchanged.
        If ds.Tables("MaxData").Rows.Count = 0 Then
            Exit Sub
        End If

        Try
            ' Set up the filter
            dv.Sort = "bin , idx"

            ' Dump everything except what has already been committed (from merge, not database save)
            dv.RowStateFilter = DataViewRowState.OriginalRows
        Catch ex As Exception
            Throw New Exception("Cannot access data : " & ex.Message)
        End Try

        ' The count can be zero even when the table has rows, for example when every row is still
        ' in the Added state.
        If dv.Count = 0 Then
            Exit Sub
        End If

        Try
            Dim firstPass As Boolean
            firstPass = True
            Dim i As Int32
            For i = 0 To dv.Count - 1
                Dim r As DataRow = dv(i).Row
                Dim m As FASTWareDB.MaxDataRow = r
                ' Truncates the timestamp to midnight, so readings at 14:35 and 02:10 on the same
                ' date fall into the same group.
                curday = New DateTime(m.cd.Year, m.cd.Month, m.cd.Day)
                ' On the first row this test is true, because lastBin starts empty and lastday
                ' starts at its default. firstPass stops an empty group from being written.
                If lastBin <> m.bin Or lastday <> curday Then
                    If firstPass Then
                        firstPass = False
                    Else
                        ' Writes the group that just ended, using lastBin and lastday rather than
                        ' the current row's values.
                        newsum = newtbl.NewDailySummaryRow
                        With newsum
                            .bin = lastBin
                            .cd = lastday
                            .AHRTotal = AHRTotal
                            .PlugInTotal = PluginTotal
                            .DischargeAHRTotal = AHRDisTotal
                            .DischargeTime = DisTime
                            .ChargeTime = ChargeTime
                            .IdleTime = idlTime
                            .MaxSOC = maxval
                            .MinSOC = minval
                            .MaxVoltage = maxV
                            .MinVoltage = minV
                            .MaxTemp = maxtemp
                            .MinTemp = mintemp
                        End With
                        newtbl.AddDailySummaryRow(newsum)
                        ' Resets every accumulator to its declared starting value before the
                        ' current row is counted.
                        PluginTotal = 0
                        AHRTotal = 0
                        AHRDisTotal = 0
                        DisTime = 0
                        ChargeTime = 0
                        idlTime = 0
                        maxtemp = 0
                        mintemp = 999
                        maxV = 0
                        minV = 999
                        maxval = 0
                        minval = 999
                    End If
                End If
                lastBin = m.bin
                lastday = New DateTime(m.cd.Year, m.cd.Month, m.cd.Day)
                ' Records with any other rectype add nothing here. They can still affect
                ' temperatures and voltages through the bdata block below.
                Select Case m.rectype
                    Case "C"
                        ' Every charge record counts as one plug-in, so three "C" records in a day
                        ' give a PlugInTotal of 3.
                        AHRTotal = m.ahr + AHRTotal
                        ' Only the minutes that fall on the record's start day are credited. See
                        ' TimeToday.
                        ChargeTime = ChargeTime + TimeToday(m)
                        PluginTotal = PluginTotal + 1
                        With m
                            ' get the highest voltage
                            Try
                                ' Each field read has its own Try because a typed row raises an
                                ' exception when a null column is read. A null pcv skips only this
                                ' comparison, not the rest of the record.
                                If .pcv > maxV Then maxV = .pcv
                            Catch ex As Exception
                            End Try
                            Try
                                If .ecv > maxV Then maxV = .ecv
                            Catch ex As Exception
                            End Try
                            ' get the lowest nonzero voltage
                            Try
                                ' Zero readings are excluded so that an empty value does not
                                ' become the day's minimum voltage.
                                If .pcv > 0 And .pcv < minV Then minV = .pcv
                            Catch ex As Exception
                            End Try
                            Try
                                If .ecv > 0 And .ecv < minV Then minV = .ecv
                            Catch ex As Exception
                            End Try
                            ' if the max temp is not set, then set max and min temps here
                            Try
                                If .btb > maxtemp Then maxtemp = .btb
                            Catch ex As Exception
                            End Try
                            Try
                                If .bte > maxtemp Then maxtemp = .bte
                            Catch ex As Exception
                            End Try
                            Try
                                ' As with voltage, zero start or end temperatures never lower the
                                ' minimum.
                                If .btb > 0 And .btb < mintemp Then mintemp = .btb
                            Catch ex As Exception
                            End Try
                            Try
                                If .bte > 0 And .bte < mintemp Then mintemp = .bte
                            Catch ex As Exception
                            End Try
                            ' get the max and min State of Charge
                            ' if either of the records have valid btemp, set max and min SOC
                            Try
                                ' SOC counts only when both temperatures are at most 140. If
                                ' either temperature is null, the outer Catch skips all four SOC
                                ' comparisons for this record.
                                If .btb <= 140 And .bte <= 140 Then
                                    Try
                                        If .bsc > maxval Then maxval = .bsc
                                    Catch ex As Exception
                                    End Try
                                    Try
                                        If .esc > maxval Then maxval = .esc
                                    Catch ex As Exception
                                    End Try
                                    Try
                                        If .bsc < minval Then minval = .bsc
                                    Catch ex As Exception
                                    End Try
                                    Try
                                        If .esc < minval Then minval = .esc
                                    Catch ex As Exception
                                    End Try
                                End If
                            Catch ex As Exception
                            End Try
                        End With
                    Case "D"
                        ' ahr is subtracted, so a discharge record stored as -25 raises the day's
                        ' discharge total by 25.
                        AHRDisTotal = AHRDisTotal - m.ahr
                        DisTime = DisTime + TimeToday(m)
                    ' Idle records contribute only time, never amp-hours or plug-ins.
                    Case "I"
                        idlTime = idlTime + TimeToday(m)
                End Select
                ' Switch to EFS stuff
                With m
                    ' This applies to records of every rectype. Unlike the charge branch, btmin
                    ' and bvmin are not screened for zero, so a zero here can become the day's
                    ' minimum.
                    If .bdata = True Then
                        Try
                            If .btmax > maxtemp Then maxtemp = .btmax
                        Catch ex As Exception
                        End Try
                        Try
                            If .btmin < mintemp Then mintemp = .btmin
                        Catch ex As Exception
                        End Try

                        Try
                            If .bvmax > maxV Then maxV = .bvmax
                        Catch ex As Exception
                        End Try
                        Try
                            If .bvmin < minV Then minV = .bvmin
                        Catch ex As Exception
                        End Try
                    End If
                End With
            Next

            ' The loop flushes only when a group changes, so the final group has to be written
            ' here.
            newsum = newtbl.NewDailySummaryRow
            With newsum
                .bin = lastBin
                .cd = lastday
                .AHRTotal = AHRTotal
                .PlugInTotal = PluginTotal
                .DischargeAHRTotal = AHRDisTotal
                .DischargeTime = DisTime
                .ChargeTime = ChargeTime
                .IdleTime = idlTime
                .MaxSOC = maxval
                .MinSOC = minval
                .MaxVoltage = maxV
                .MinVoltage = minV
                .MaxTemp = maxtemp
                .MinTemp = mintemp
            End With
            newtbl.AddDailySummaryRow(newsum)
            ' Marks the new summary rows as Unchanged. SaveSummaryToDatabase inserts them with
            ' explicit Insert calls, so it does not rely on their row state.
            newtbl.AcceptChanges()
        Catch ex As Exception
            Throw New Exception("Cannot add Summary data : " & ex.Message)
        End Try

        ' Reached only when at least one summary row was added, so CreateDailyMaxMin always has at
        ' least one row to start from.
        CreateDailyMaxMin()
    End Sub

    ''' <summary>
    ''' Returns the minutes of a record that fall on its start day, treating cst as the start minute
    ''' and tct as the length. For example, cst 1380 and tct 120 gives t = 1500, so 1440 - 1380 =
    ''' 60. With cst 600 and tct 90 the result stays 90. Minutes past midnight are not credited to
    ''' the next day.
    ''' </summary>
    Private Function TimeToday(ByVal dr As FASTWareDB.MaxDataRow) As Int32
        ' the max number of minutes is 1440 (60*24)
        Dim numMins As Int32 = dr.tct
        Dim t As Int32 = dr.cst + dr.tct
        If t > 1440 Then
            numMins = 1440 - dr.cst
        End If
        Return numMins
    End Function

    ''' <summary>
    ''' Replaces both stored summary tables with the in-memory ones. All rows are deleted first and
    ''' then each row is inserted on the opened connection. No transaction surrounds these steps, so
    ''' an exception part way through leaves only the rows inserted up to that point.
    ''' </summary>
    Private Sub SaveSummaryToDatabase(ByVal dbc As OleDbConnection, ByVal newmm As FASTWareDB.DailyMaxMinDataTable, ByVal news As FASTWareDB.DailySummaryDataTable)
        Dim ta As New FASTWareDBTableAdapters.DailyMaxMinTableAdapter
        Dim dr As FASTWareDB.DailyMaxMinRow
        Dim rc As New FASTWareDBTableAdapters.DailySummaryTableAdapter
        Dim rcr As FASTWareDB.DailySummaryRow
        Dim cmd As OleDbCommand

        Try
            dbc.Open()
            ' Jet SQL accepts the "DELETE * FROM" form. Both deletes reuse one command object by
            ' changing its CommandText.
            cmd = New OleDbCommand("DELETE * FROM DailyMaxMin;", dbc)
            cmd.ExecuteNonQuery()
            cmd.CommandText = "DELETE * FROM DailySummary;"
            cmd.ExecuteNonQuery()
            ' Pointing the adapters at the connection opened above makes every Insert run against
            ' the file that was just cleared.
            ta.Connection = dbc
            rc.Connection = dbc

            ' Inserts one stored row per bin, passing the columns in the order the adapter's
            ' Insert expects.
            For Each dr In newmm.Rows
                With dr
                    ta.Insert(.bin, .MaxPlugInDate, .MaxAHRDate, .MaxDischargeAHRDate, .MaxPlugIns, .MaxAHR, .MaxDischargeAHR, .TotalChargeDays, .TotalDischargeDays, .TotalIdleDays, .TotalDays, .AverageAHR, .AverageDischargeAHR, .AveragePlugIns, .MinAHR, .MinDischargeAHR, .MinPlugIns, .MinAHRDate, .MinDischargeAHRDate, .MinPlugInDate, .MaxAHRDayCount, .MinAHRDayCount, .MaxDischargeAHRDayCount, .MinDischargeAHRDayCount, .MaxPlugInDayCount, .MinPlugInDayCount, .MinIdleTime, .MaxIdleTime, .MaxVoltage, .MaxVoltageDate, .MaxVoltageDayCount, .MinVoltage, .MinVoltageDate, .MinVoltageDayCount, .MaxTemperature, .MaxTemperatureDate, .MaxTemperatureDayCount, .MinTemperature, .MinTemperatureDate, .MinTemperatureDayCount)
                End With
            Next

            ' Inserts one stored row per bin and day from the freshly built DailySummary table.
            For Each rcr In news.Rows
                With rcr
                    rc.Insert(.bin, .cd, .AHRTotal, .PlugInTotal, .DischargeAHRTotal, .ChargeTime, .DischargeTime, .IdleTime, .MaxTemp, .MinTemp, .MaxVoltage, .MinVoltage, .MaxSOC, .MinSOC)
                End With
            Next
        Catch ex As Exception
            Throw New Exception("Cannot save summary : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the running totals and seeds each charge, discharge, plug-in, temperature and
    ''' voltage tracker with the first summary day of a bin.
    ''' </summary>
    Private Sub InitMaxMin(ByVal sumRow As FASTWareDB.DailySummaryRow)
        ' These totals must be cleared so that averages and day counts cover only the bin being
        ' started, not the previous one.
        ChargeDays = 0
        DischargeDays = 0
        IdleDays = 0
        PlugIns = 0
        AHRCharge = 0
        AHRDischarge = 0
        TimeCharge = 0
        TimeDischarge = 0

        With sumRow
            MaxAHRCharge.Init(.AHRTotal, .cd)
            MinAHRCharge.Init(.AHRTotal, .cd)
            MaxAHRDischarge.Init(.DischargeAHRTotal, .cd)
            MinAHRDischarge.Init(.DischargeAHRTotal, .cd)
            MaxTimeCharge.Init(.ChargeTime, .cd)
            MinTimeCharge.Init(.ChargeTime, .cd)
            MaxTimeDischarge.Init(.DischargeTime, .cd)
            MinTimeDischarge.Init(.DischargeTime, .cd)
            MaxPlugIns.Init(.PlugInTotal, .cd)
            MinPlugIns.Init(.PlugInTotal, .cd)
            MaxTemperature.Init(.MaxTemp, .cd)
            MinTemperature.Init(.MinTemp, .cd)
            MaxVoltage.Init(.MaxVoltage, .cd)
            MinVoltage.Init(.MinVoltage, .cd)
        End With
    End Sub

    ''' <summary>
    ''' Builds the DailyMaxMin row for curBin from the class-level totals and trackers. It has to
    ''' run before InitMaxMin reseeds them for the next bin.
    ''' </summary>
    Private Sub FinishMaxMin(ByVal mmtbl As FASTWareDB.DailyMaxMinDataTable, ByVal curBin As String)
        Dim dr As FASTWareDB.DailyMaxMinRow

        Try
            dr = mmtbl.NewDailyMaxMinRow
            With dr
                .bin = curBin

                .MaxPlugInDate = MaxPlugIns.LimDate
                .MaxAHRDate = MaxAHRCharge.LimDate
                .MaxDischargeAHRDate = MaxAHRDischarge.LimDate
                .MaxPlugIns = MaxPlugIns.LimVal
                .MaxAHR = MaxAHRCharge.LimVal
                .MaxDischargeAHR = MaxAHRDischarge.LimVal

                .TotalChargeDays = ChargeDays
                .TotalDischargeDays = DischargeDays
                ' The idle-day count, total-day count and the idle-time extremes are written as
                ' constant zeros.
                .TotalIdleDays = 0
                .TotalDays = 0

                Try
                    ' VB's / operator yields a Double, so 250 amp-hours over 3 days gives 83.33,
                    ' which rounds to 83. With zero ChargeDays the result is Infinity or NaN,
                    ' Convert.ToInt32 throws, and the Catch stores 0.
                    .AverageAHR = Convert.ToInt32(AHRCharge / ChargeDays)
                Catch ex As Exception
                    .AverageAHR = 0
                End Try
                Try
                    ' DischargeDays counts only days whose discharge total was above zero, so days
                    ' with no discharge do not dilute the average.
                    .AverageDischargeAHR = Convert.ToInt32(AHRDischarge / DischargeDays)
                Catch ex As Exception
                    .AverageDischargeAHR = 0
                End Try
                Try
                    ' This is the mean plug-ins per charging day. With zero ChargeDays the Catch
                    ' stores 0.
                    .AveragePlugIns = Convert.ToInt32(PlugIns / ChargeDays)
                Catch ex As Exception
                    .AveragePlugIns = 0
                End Try
                Try
                    .AveragePlugIns = Convert.ToInt32(PlugIns / ChargeDays)
                Catch ex As Exception
                    .AveragePlugIns = 0
                End Try


                .MinAHR = MinAHRCharge.LimVal
                .MinDischargeAHR = MinAHRDischarge.LimVal
                .MinPlugIns = MinPlugIns.LimVal
                .MinAHRDate = MinAHRCharge.LimDate
                .MinDischargeAHRDate = MinAHRDischarge.LimDate
                .MinPlugInDate = MinPlugIns.LimDate

                .MaxAHRDayCount = MaxAHRCharge.LimCount
                .MinAHRDayCount = MinAHRCharge.LimCount
                .MaxDischargeAHRDayCount = MaxAHRDischarge.LimCount
                .MinDischargeAHRDayCount = MinAHRDischarge.LimCount
                .MaxPlugInDayCount = MaxPlugIns.LimCount
                .MinPlugInDayCount = MinPlugIns.LimCount

                .MinIdleTime = 0
                .MaxIdleTime = 0

                .MaxVoltageDayCount = MaxVoltage.LimCount
                .MaxVoltageDate = MaxVoltage.LimDate
                .MaxVoltage = MaxVoltage.LimVal
                .MinVoltageDayCount = MinVoltage.LimCount
                .MinVoltageDate = MinVoltage.LimDate
                .MinVoltage = MinVoltage.LimVal

                .MaxTemperatureDayCount = MaxTemperature.LimCount
                .MaxTemperatureDate = MaxTemperature.LimDate
                .MaxTemperature = MaxTemperature.LimVal
                .MinTemperatureDayCount = MinTemperature.LimCount
                .MinTemperatureDate = MinTemperature.LimDate
                .MinTemperature = MinTemperature.LimVal
            End With
            ' Any exception while building or adding the row is swallowed, so that bin simply ends
            ' up with no DailyMaxMin row.
            mmtbl.AddDailyMaxMinRow(dr)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reads DailySummary in table order, which CreateDailySummary produced grouped by bin. Each
    ''' bin's rows are therefore contiguous, and a change of bin marks where one DailyMaxMin row
    ''' ends and the next begins.
    ''' </summary>
    Private Sub CreateDailyMaxMin()
        Dim lastBin As String
        Dim dr As FASTWareDB.DailyMaxMinRow = Nothing
        Dim mmtbl As FASTWareDB.DailyMaxMinDataTable
        Dim lastDay As New DateTime(0)
        Dim sumtbl As FASTWareDB.DailySummaryDataTable
        Dim FirstPass As Boolean = True

        lastBin = ""
        Try
            ' Use the new summary table
            sumtbl = ds.Tables("DailySummary")
            mmtbl = ds.Tables("DailyMaxMin")

            For Each r As FASTWareDB.DailySummaryRow In sumtbl
                ' The first row seeds the trackers and totals. It is also accumulated below, like
                ' every later row.
                If FirstPass Then
                    InitMaxMin(r)
                    lastBin = r.bin
                    FirstPass = False
                Else
                    ' When the bin changes, the previous bin's row is written before the trackers
                    ' are reseeded with this row.
                    If lastBin <> r.bin Then
                        FinishMaxMin(mmtbl, lastBin)
                        InitMaxMin(r)
                        lastBin = r.bin
                    End If
                End If
                With r
                    ' Totals include the seeding row, so a bin with a single day still gets its
                    ' own amp-hours and plug-ins.
                    AHRCharge = AHRCharge + .AHRTotal
                    AHRDischarge = AHRDischarge + .DischargeAHRTotal
                    ' compute the days
                    If .AHRTotal > 0 Then ChargeDays = ChargeDays + 1
                    If .DischargeAHRTotal > 0 Then DischargeDays = DischargeDays + 1
                    ' compute the time
                    TimeCharge = TimeCharge + .ChargeTime
                    TimeDischarge = TimeDischarge + .DischargeTime
                    PlugIns = PlugIns + .PlugInTotal
                    MaxAHRCharge.CheckRecord(.AHRTotal, .cd)
                    MinAHRCharge.CheckRecord(.AHRTotal, .cd)
                    MaxAHRDischarge.CheckRecord(.DischargeAHRTotal, .cd)
                    MinAHRDischarge.CheckRecord(.DischargeAHRTotal, .cd)
                    MaxTimeCharge.CheckRecord(.ChargeTime, .cd)
                    MinTimeCharge.CheckRecord(.ChargeTime, .cd)
                    MaxTimeDischarge.CheckRecord(.DischargeTime, .cd)
                    MinTimeDischarge.CheckRecord(.DischargeTime, .cd)
                    MaxPlugIns.CheckRecord(.PlugInTotal, .cd)
                    MinPlugIns.CheckRecord(.PlugInTotal, .cd)
                    MaxTemperature.CheckRecord(.MaxTemp, .cd)
                    MinTemperature.CheckRecord(.MinTemp, .cd)
                    MaxVoltage.CheckRecord(.MaxVoltage, .cd)
                    MinVoltage.CheckRecord(.MinVoltage, .cd)
                End With
            Next
            ' The last bin has no following change of bin to trigger its row, so it is finished
            ' here.
            FinishMaxMin(mmtbl, lastBin)
            ' Marks the new DailyMaxMin rows as Unchanged, matching what is done for DailySummary.
            mmtbl.AcceptChanges()
        Catch ex As Exception
            ' We failed to create the dailymaxmin table
        End Try
    End Sub

#End Region

#Region " Data Loading "
    ''' <summary>
    ''' Fills Battery through the shared dbc. The adapter opens and closes the connection itself
    ''' when it is not already open.
    ''' </summary>
    Private Sub LoadBattery()
        Dim tableProvider As New FASTWareDBTableAdapters.BatteryTableAdapter

        tableProvider.Connection = dbc
        tableProvider.Fill(ds.Tables("Battery"))
    End Sub

    ''' <summary>
    ''' Loads Battery rows for a 1-based Collection of bins. The first ID fills the table directly,
    ''' and each later ID is fetched into its own table and merged in. An empty Collection raises
    ''' "No IDs selected" before any query runs.
    ''' </summary>
    Private Sub LoadBatteryBin(ByVal ids As Collection)
        Dim tableProvider As New FASTWareDBTableAdapters.BatteryTableAdapter
        Dim lds As DataTable
        Dim i As Int32

        If ids.Count = 0 Then
            Throw New Exception("No IDs selected")
        End If
        tableProvider.Connection = dbc
        tableProvider.FillByBin(ds.Tables("Battery"), ids(1).ToString)
        Dim dt As DataTable = ds.Tables("Battery")
        i = 2
        While i <= ids.Count
            Try
                lds = tableProvider.GetDataByBin(ids(i).ToString)
                i = i + 1
                dt.Merge(lds)
                ' Accepting after each merge keeps the merged rows in the Unchanged state, like
                ' rows filled directly.
                dt.AcceptChanges()
            Catch ex As Exception
                Throw New Exception("Battery ID " & ids(i).ToString & " : " & ex.Message)
            End Try
        End While
    End Sub

    ''' <summary>
    ''' Same pattern as LoadBatteryBin, but it selects by serial number through FillByBsn and
    ''' GetDataByBsn.
    ''' </summary>
    Private Sub LoadBatteryBsn(ByVal ids As Collection)
        Dim tableProvider As New FASTWareDBTableAdapters.BatteryTableAdapter
        Dim lds As DataTable
        Dim i As Int32

        If ids.Count = 0 Then
            Throw New Exception("No IDs selected")
        End If
        tableProvider.Connection = dbc
        tableProvider.FillByBsn(ds.Tables("Battery"), ids(1).ToString)
        Dim dt As DataTable = ds.Tables("Battery")
        i = 2
        While i <= ids.Count
            Try
                lds = tableProvider.GetDataByBsn(ids(i).ToString)
                i = i + 1
                dt.Merge(lds)
                dt.AcceptChanges()
            Catch ex As Exception
                Throw New Exception("Battery SN " & ids(i).ToString & " : " & ex.Message)
            End Try
        End While
    End Sub


    Private Sub LoadCharger()
        Dim tableProvider As New FASTWareDBTableAdapters.ChargerTableAdapter

        tableProvider.Connection = dbc
        tableProvider.Fill(ds.Tables("Charger"))
    End Sub

    ''' <summary>
    ''' Same merge pattern, applied to Charger rows selected by charger ID.
    ''' </summary>
    Private Sub LoadChargerID(ByVal ids As Collection)
        Dim tableProvider As New FASTWareDBTableAdapters.ChargerTableAdapter
        Dim lds As DataTable
        Dim i As Int32

        If ids.Count = 0 Then
            Throw New Exception("No IDs selected")
        End If
        tableProvider.Connection = dbc
        tableProvider.FillByCid(ds.Tables("Charger"), ids(1).ToString)
        Dim dt As DataTable = ds.Tables("Charger")
        i = 2
        While i <= ids.Count
            Try
                lds = tableProvider.GetDataByCid(ids(i).ToString)
                i = i + 1
                dt.Merge(lds)
                dt.AcceptChanges()
            Catch ex As Exception
                Throw New Exception("Charger ID " & ids(i).ToString & " : " & ex.Message)
            End Try
        End While
    End Sub

    Private Sub LoadChargerModel()
        Dim tableProvider As New FASTWareDBTableAdapters.ChargerModelTableAdapter

        tableProvider.Connection = dbc
        tableProvider.Fill(ds.Tables("ChargerModel"))
    End Sub

    ''' <summary>
    ''' Fills through the typed DatabaseInfo property. SaveDatabaseInfo later pushes that table's
    ''' changes back.
    ''' </summary>
    Private Sub LoadDatabaseInfo()
        Dim tableProvider As New FASTWareDBTableAdapters.DatabaseInfoTableAdapter

        tableProvider.Connection = dbc
        tableProvider.Fill(ds.DatabaseInfo)
    End Sub

    ''' <summary>
    ''' A failed fill is rethrown only when the table has row errors, with the first errored row's
    ''' RowError as the message. Any other fill exception is swallowed, and loading continues with
    ''' whatever rows arrived.
    ''' </summary>
    Private Sub LoadExceptionCategory()
        Dim tableProvider As New FASTWareDBTableAdapters.ExceptionCategoryTableAdapter
        Dim t As DataTable = ds.Tables("ExceptionCategory")

        tableProvider.Connection = dbc
        Try

            tableProvider.Fill(t)
        Catch ex As Exception
            If t.HasErrors Then
                For Each myRow As DataRow In t.Rows
                    If myRow.HasErrors Then
                        Throw New Exception("DB Error in " & t.TableName & ":" & myRow.RowError)
                    End If
                Next
            End If
        End Try
    End Sub

    Private Sub LoadExceptionLog()
        Dim tableProvider As New FASTWareDBTableAdapters.ExceptionLogTableAdapter

        tableProvider.Connection = dbc
        tableProvider.Fill(ds.Tables("ExceptionLog"))
    End Sub

    ''' <summary>
    ''' Either date having zero ticks, not only both, switches to the unfiltered load.
    ''' </summary>
    Private Sub LoadExceptionLog(ByVal sd As DateTime, ByVal ed As Date)
        Dim tableProvider As New FASTWareDBTableAdapters.ExceptionLogTableAdapter

        ' if both dates are zero, it is a fill alls
        If sd.Ticks = 0 Or ed.Ticks = 0 Then
            LoadExceptionLog()
            Exit Sub
        End If

        tableProvider.Connection = dbc
        ' The day after ed becomes the upper bound, so records from later in the end day, such as
        ' 17:00 when ed is the 5th, still fall before the bound of the 6th.
        Dim nextDay As DateTime = ed.AddDays(1)
        tableProvider.FillByDateRange(ds.Tables("ExceptionLog"), sd, nextDay)
    End Sub

    Private Sub LoadExceptionParameter()
        Dim tableProvider As New FASTWareDBTableAdapters.ExceptionParameterTableAdapter

        tableProvider.Connection = dbc
        tableProvider.Fill(ds.Tables("ExceptionParameter"))
    End Sub

    Private Sub LoadExceptionParmDef()
        Dim tableProvider As New FASTWareDBTableAdapters.ExceptionParmDefTableAdapter

        tableProvider.Connection = dbc
        tableProvider.Fill(ds.Tables("ExceptionParmDef"))
    End Sub

    Private Sub LoadExceptionType()
        Dim tableProvider As New FASTWareDBTableAdapters.ExceptionTypeTableAdapter

        tableProvider.Connection = dbc
        tableProvider.Fill(ds.Tables("ExceptionType"))
    End Sub

    Private Sub LoadLogAudit()
        Dim tableProvider As New FASTWareDBTableAdapters.LogAuditTableAdapter

        tableProvider.Connection = dbc
        tableProvider.Fill(ds.Tables("LogAudit"))
    End Sub

    Private Sub Loadlookupgrp()
        Dim tableProvider As New FASTWareDBTableAdapters.lookupgrpTableAdapter

        tableProvider.Connection = dbc
        tableProvider.Fill(ds.Tables("lookupgrp"))
    End Sub

    Private Sub LoadManufacturer()
        Dim tableProvider As New FASTWareDBTableAdapters.ManufacturerTableAdapter

        tableProvider.Connection = dbc
        tableProvider.Fill(ds.Tables("Manufacturer"))
    End Sub

    Private Sub LoadMaxData()
        Dim tableProvider As New FASTWareDBTableAdapters.MaxDataTableAdapter

        tableProvider.Connection = dbc
        tableProvider.Fill(ds.Tables("MaxData"))
    End Sub

    ''' <summary>
    ''' Same rule as the ranged LoadExceptionLog: either zero date loads everything, and otherwise
    ''' the upper bound is the day after ed.
    ''' </summary>
    Private Sub LoadMaxData(ByVal sd As DateTime, ByVal ed As Date)
        ' if both dates are zero, it is a fill alls
        If sd.Ticks = 0 Or ed.Ticks = 0 Then
            LoadMaxData()
            Exit Sub
        End If

        Dim tableProvider As New FASTWareDBTableAdapters.MaxDataTableAdapter

        tableProvider.Connection = dbc
        Dim nextDay As DateTime = ed.AddDays(1)
        tableProvider.FillByDateRange(ds.Tables("MaxData"), sd, nextDay)
    End Sub

    Private Sub LoadSchedule()
        Dim tableProvider As New FASTWareDBTableAdapters.ScheduleTableAdapter

        tableProvider.Connection = dbc
        tableProvider.Fill(ds.Tables("Schedule"))
    End Sub

    Private Sub LoadShift()
        Dim tableProvider As New FASTWareDBTableAdapters.ShiftTableAdapter

        tableProvider.Connection = dbc
        tableProvider.Fill(ds.Tables("Shift"))
    End Sub

    Private Sub LoadShiftBreak()
        Dim tableProvider As New FASTWareDBTableAdapters.ShiftBreakTableAdapter

        tableProvider.Connection = dbc
        tableProvider.Fill(ds.Tables("ShiftBreak"))
    End Sub

    Private Sub LoadTermination()
        Dim tableProvider As New FASTWareDBTableAdapters.TERMINATIONTableAdapter

        tableProvider.Connection = dbc
        tableProvider.Fill(ds.Tables("TERMINATION"))
    End Sub
#End Region

#Region " Data Saving "
    ''' <summary>
    ''' Null columns are replaced with empty strings or zeros before the update, because reading a
    ''' null typed column raises an exception. These defaults are written into the caller's row
    ''' itself. The update sets the name, description, capacity, voltage and serial fields of the
    ''' battery identified by bin, in the file named by the last CreateDataset call.
    ''' </summary>
    Public Sub SaveBatteryRow(ByVal dr As FASTWareDB.BatteryRow)
        Dim ta As New FASTWareDBTableAdapters.BatteryTableAdapter

        ta.Connection = DBConn()
        If dr.IstagnameNull Then
            dr.tagname = ""
        End If
        If dr.IslongnameNull Then
            dr.longname = ""
        End If
        If dr.IsbahNull Then
            dr.bah = 0
        End If
        If dr.IsbvNull Then
            dr.bv = 0
        End If
        If dr.IsbsnNull Then
            dr.bsn = ""
        End If
        If dr.IsbmnNull Then
            dr.bm = 0  ' make default 0 if not set
        End If
        ta.UpdateBatteryNameDesc( _
                dr.tagname, _
                dr.longname, _
                dr.bah, _
                dr.bv, _
                dr.bsn, _
                dr.bin)
    End Sub

    ''' <summary>
    ''' Nulls in the name fields are defaulted to empty strings, and then the names of the charger
    ''' identified by cid are updated.
    ''' </summary>
    Public Sub SaveChargerRow(ByVal dr As FASTWareDB.ChargerRow)
        Dim ta As New FASTWareDBTableAdapters.ChargerTableAdapter

        ta.Connection = DBConn()
        If dr.IstagnameNull Then
            dr.tagname = ""
        End If
        If dr.IslongnameNull Then
            dr.longname = ""
        End If
        ta.UpdateChargerNameDesc(dr.tagname, dr.longname, dr.cid)
    End Sub

    ''' <summary>
    ''' Sends the pending inserts, updates and deletes of the in-memory DatabaseInfo table to the
    ''' last loaded file.
    ''' </summary>
    Public Sub SaveDatabaseInfo()
        Dim ta As New FASTWareDBTableAdapters.DatabaseInfoTableAdapter

        ta.Connection = DBConn()
        ta.Update(ds.DatabaseInfo)
    End Sub

    ' Use this function to get a new row in the LogAudit table
    ' ** Do Not load data into this row as it will alter the database each time it is loaded
    ' and this is a discontinued table** 10/13/2010
    Public Function NewLogAuditRow() As FASTWareDB.LogAuditRow
        ' The new ID is one more than the largest LogID currently loaded, so LogIDs 3, 7 and 5
        ' yield 8, and an empty table yields 1. The row is not added to the table, so calling this
        ' twice before adding a row returns the same ID both times.
        Dim dr As FASTWareDB.LogAuditRow
        Dim maxID As Int32 = 0

        ' Get the max use of the log
        For Each dr In ds.LogAudit
            If dr.LogID > maxID Then
                maxID = dr.LogID
            End If
        Next

        ' create a new ID
        maxID = maxID + 1

        ' Define a new row for the LogAudit table
        dr = ds.LogAudit.NewLogAuditRow
        dr.LogID = maxID
        Return dr
    End Function

    ''' <summary>
    ''' Inserts straight into the database and does not add the row to ds.LogAudit. NewLogAuditRow
    ''' keeps computing IDs from the rows that were loaded.
    ''' </summary>
    Public Sub SaveLogAudit(ByVal dr As FASTWareDB.LogAuditRow)
        Dim ta As New FASTWareDBTableAdapters.LogAuditTableAdapter

        ta.Connection = DBConn()
        ta.Insert(dr.LogID, dr.FileName, dr.DateMerged, dr.ChargerID, dr.FirmwareVersion, dr.DateUploaded, dr.Records, dr.RecordsAdded)
    End Sub

#End Region


End Class
