Imports System.Runtime.Serialization.Formatters.Binary
Imports JALNOTIA.Communications

' The SQL Server jobs, through the stand-in server named by SQLSERVER_STANDIN (.ci/run starts it).
' Each test gets a database of its own, dropped afterwards.
Public Class SqlServerTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets its own settings and database.
    ''' </summary>
    Private ReadOnly stgs As New DataManagerSettings
    ''' <summary>
    ''' The trailing "\" is needed because paths below are built by plain concatenation, for example
    ''' dir &amp; fn.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "jalnotia-sql") & "\"

    Public Sub New()
        Directory.CreateDirectory(dir)
        stgs.SQLDBServer = Environment.GetEnvironmentVariable("SQLSERVER_STANDIN")
        ' The GUID makes the database name unique to this test instance.
        stgs.SQLDBName = "T" & Guid.NewGuid().ToString("N")
        stgs.SQLUserName = DataManagerSettings.DEFAULT_SQLUSER
        stgs.SQLUserPassword = DataManagerSettings.DEFAULT_SQLPASSWORD
        stgs.SQLFilePath = dir
        ' If the create fails, the constructor's assertion fails the test before its body runs.
        Assert.True(FPCDatabaseHelper.CreateEmptyDatabase(dir, stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Runs after each test and drops its database. The result is ignored, so a failed drop
        ' does not fail the test.
        FPCDatabaseHelper.DeleteDatabase(stgs.SQLDBName, stgs)
    End Sub

    ' A charger log of two charges of BM00000042, one of BM00000077 and one record that fails its field check.
    Private Function MergeChargerLog() As MergeResults
        ' Naming the log after the database keeps files from different tests apart.
        Dim fn As String = stgs.SQLDBName & ".CLG"
        File.WriteAllLines(dir & fn, New String() {"A010CHG0000012031608093000000400020110", _
            ChargerLogTests.Rec("BM00000042", "031508221530", "0520", "C"), _
            ChargerLogTests.Rec("BM00000042", "031608014500", "0480", "3"), _
            ChargerLogTests.Rec("BM00000042", "031608060000", "05X0", "3"), _
            ChargerLogTests.Rec("BM00000077", "031608060000", "0300", "3")})
        Try
            ' Merge is given 1 as the count of new devices it may add. Finally deletes the log
            ' whether or not the merge throws.
            Return New ChargerLogV1(stgs, fn, dir).Merge(1)
        Finally
            File.Delete(dir & fn)
        End Try
    End Function

    <Fact>
    Public Sub CreatedDatabaseReportsItsStatus()
        ' A new database reports zero of everything in this exact format, which has two spaces
        ' between the counts.
        Assert.Equal(stgs.SQLDBName & " Batteries: 0  Chargers: 0  Records: 0", FPCDatabaseHelper.GetDatabaseStatus(stgs.SQLDBName, stgs))
        Assert.Equal(FPCDatabaseHelper.SQL_DATABASE_VERSION, FPCDatabaseHelper.GetDBInfoRow(stgs).Version)
        ' CreateEmptyDatabase leaves schedule 1 with one shift.
        Assert.Equal(1, FPCDatabaseHelper.GetWholeSchedule(stgs, 1).Shifts.Rows.Count)
    End Sub

    <Fact>
    Public Sub ChargerLogMergesAndReadsBack()
        Dim mr As MergeResults = MergeChargerLog()
        ' Four records are read: three are added, and the one with "05X0" amp hours fails its
        ' field check.
        Assert.Equal(New Object() {"CHG0000012", 4, 3, 1, 0}, New Object() {mr.DeviceName, mr.Records, mr.Added, mr.Failed, mr.Skipped})

        Dim ds As FastwareSQL = New FPCDatabaseHelper().CreateDataset(stgs)
        Assert.Equal(3, ds.MaxDataExp.Rows.Count)
        ' MaxDataExp rows are found by the same key as ChargerLogRecord2.Key, battery plus
        ' yyMMddHHmmss.
        Dim r As FastwareSQL.MaxDataExpRow = ds.MaxDataExp.FindByidx("BM00000042080315221530")
        ' The tct of 451 comes from 7:30:45, and pcv and mcv come from "372" and "441".
        Assert.Equal(New Object() {"CHG0000012", "C", New Date(2008, 3, 15, 22, 15, 30), 520, 7 * 60 + 31, 37.2, 44.1}, _
            New Object() {r.cid, r.rectype, r.cd, r.ahr, r.tct, r.pcv, r.mcv})
        Assert.NotNull(ds.Battery.FindBybin("BM00000077"))
        Assert.NotNull(ds.Charger.FindBycid("CHG0000012"))

        ' a battery row without a manufacturer is added with manufacturer 0
        Dim fc As New FPCDatabaseHelper
        Dim b As FastwareSQL.BatteryRow = fc.CreateDataset(stgs).Battery.NewBatteryRow
        ' Initialize runs before any column is set. The bm column is then nulled explicitly to
        ' test what AddBatteryRow stores in its place.
        b.Initialize()
        b.bin = "BM00000099"
        b.SetbmNull()
        fc.AddBatteryRow(b)
        Assert.Equal(0, FPCDatabaseHelper.GetBatteryRecord(stgs, "BM00000099").bm)

        ' the same log again adds nothing
        mr = MergeChargerLog()
        ' A second merge of the same file adds nothing: the three valid records count as skipped,
        ' and the failed one is not among them.
        Assert.Equal(New Object() {0, 3}, New Object() {mr.Added, mr.Skipped})
    End Sub

    <Fact>
    Public Sub PowerLoggerFileMergesItsEvents()
        Dim flg As New FastLinkData
        flg.Config.BatteryID = "PL00000501"
        flg.Config.BatteryCapacity = 750
        flg.Config.BatteryVoltage = 36
        flg.Config.ServiceEntryDate = New Date(2025, 3, 1)
        Dim t0 As New Date(2026, 12, 14, 6, 0, 0)
        ' given out of time order: the merge sorts them; the truck assignment adds no row
        For Each ev As Object() In New Object()() {New Object() {BDXrEvent.EventCode.CharEnd, 2, 510, 420, 330}, _
                New Object() {BDXrEvent.EventCode.Discharge, 1, 0, 480, 310}, New Object() {BDXrEvent.EventCode.AMD, 3, 600, 0, 0}}
            Dim e As New BDXrEvent
            ' The Object values are converted late-bound into the event's typed properties.
            e.EvCode = ev(0) : e.TransactionID = ev(1) : e.EvDateTime = t0.AddMinutes(ev(2)) : e.TruckID = "TRUCK7"
            e.Duration = TimeSpan.FromMinutes(ev(3)) : e.AmpHours = ev(4) : e.StartVolts = 38.5 : e.EndVolts = 36.1
            flg.EventLog.Enqueue(e)
        Next
        ' MakeFastLinkName gives a name that IsFastLinkFile accepts.
        Dim fn As String = DataManagerSettings.MakeFastLinkName("PL00000501", t0)
        Using s As Stream = File.Create(dir & fn)
            ' The merge is expected to read the file in this BinaryFormatter form.
            Call New BinaryFormatter().Serialize(s, flg)
        End Using

        Dim mr As MergeResults
        Try
            mr = New PowerLoggerMerge(stgs, fn, dir).Merge(1)
        Finally
            File.Delete(dir & fn)
        End Try
        ' Three events are read, but only two rows result, because the AMD event adds none.
        Assert.Equal(New Object() {"PL00000501", 3, 2, 0}, New Object() {mr.DeviceName, mr.Records, mr.Added, mr.Failed})

        ' The battery's bah is taken from the configured capacity of 750.
        Assert.Equal(750, FPCDatabaseHelper.GetBatteryRecord(stgs, "PL00000501").bah)
        Dim md As FastwareSQL.MaxDataExpDataTable = New FPCDatabaseHelper().CreateDataset(stgs).MaxDataExp
        ' An event's key needs only its transaction ID and the battery ID, so a bare event
        ' rebuilds it.
        Dim d As FastwareSQL.MaxDataExpRow = md.FindByidx(New BDXrEvent With {.TransactionID = 1}.Key("PL00000501"))
        ' For the discharge, cd is t0, tct is the 480-minute duration, ahr is 310 and ecv is
        ' EndVolts 36.1.
        Assert.Equal(New Object() {"D", t0, 480, 310, 36.1, False}, New Object() {d.rectype, d.cd, d.tct, d.ahr, d.ecv, d.cdata})
        Assert.Equal("C", md.FindByidx(New BDXrEvent With {.TransactionID = 2}.Key("PL00000501")).rectype)
    End Sub

    <Fact>
    Public Sub BackedUpDatabaseRestoresAfterDelete()
        MergeChargerLog()
        ' The backup is written under DefaultBackupFilesPath, so the restore reads it from there.
        Assert.True(FPCDatabaseHelper.BackupDatabase(stgs, stgs.SQLDBName, stgs.SQLDBName & ".bak"))
        Assert.True(FPCDatabaseHelper.DeleteDatabase(stgs.SQLDBName, stgs))

        FPCDatabaseHelper.RestoreDatabase(stgs.SQLDBName, DataManagerSettings.DefaultBackupFilesPath & "\" & stgs.SQLDBName & ".bak", stgs)
        ' The restored status matches the merged log: batteries 42 and 77, one charger and three
        ' records.
        Assert.Equal(stgs.SQLDBName & " Batteries: 2  Chargers: 1  Records: 3", FPCDatabaseHelper.GetDatabaseStatus(stgs.SQLDBName, stgs))
    End Sub

    <Fact>
    Public Sub DetachedDatabaseAttachesWithItsData()
        MergeChargerLog()
        Assert.True(FPCDatabaseHelper.DetachDatabase(stgs.SQLDBName, stgs))

        ' The .mdf stays in dir because SQLFilePath was set to dir when the database was created.
        Assert.True(FPCDatabaseHelper.AttachDatabase(dir & stgs.SQLDBName & ".mdf", stgs.SQLDBName, stgs))
        Assert.Equal(stgs.SQLDBName & " Batteries: 2  Chargers: 1  Records: 3", FPCDatabaseHelper.GetDatabaseStatus(stgs.SQLDBName, stgs))
    End Sub

    <Fact>
    Public Sub ShiftScheduleSavedReadsBack()
        ' Shift and break times are built as this fixed day plus hours, and the check compares the
        ' same Date values back.
        Dim day As New Date(1958, 1, 17)
        Dim fc As New FPCDatabaseHelper
        Dim ds As FastwareSQL = fc.CreateDataset(stgs)
        ' Schedule 2 has six workdays, and its one True flag is expected back as FinishFri.
        ds.Schedule.AddScheduleRow(2, "Two shifts", 6, False, False, False, False, True, False, False)
        ds.Shift.AddShiftRow(2, 2, 1, day.AddHours(6), day.AddHours(14), False)
        ds.Shift.AddShiftRow(3, 2, 2, day.AddHours(14), day.AddHours(22), True)
        ds.ShiftBreak.AddShiftBreakRow(1, 3, day.AddHours(18), day.AddHours(18.5), True, False)
        ' The rows are saved parent first: the shifts name schedule 2, and the break names shift
        ' 3.
        fc.SaveSchedules(ds.Schedule)
        fc.SaveShifts(ds.Shift)
        fc.SaveBreaks(ds.ShiftBreak)

        Dim ws As WholeSchedule = FPCDatabaseHelper.GetWholeSchedule(stgs, 2)
        Assert.Equal(New Object() {"Two shifts", 6, True}, New Object() {ws.Header.ScheduleName, ws.Header.Workdays, ws.Header.FinishFri})
        Assert.Equal(2, ws.Shifts.Rows.Count)
        ' The break runs from 18:00 to 18:30 inside shift 3, 14:00 to 22:00.
        Assert.Equal(day.AddHours(18.5), ws.Breaks(0).BreakEnd)
    End Sub

    <Fact>
    Public Sub ChargerInTwoDatabasesIsOneDeviceWithTwoChargerInstances()
        MergeChargerLog()
        Dim first As String = stgs.SQLDBName
        ' The second database reuses the first name plus "B", so one charger log fills both.
        stgs.SQLDBName = first & "B"
        Try
            Assert.True(FPCDatabaseHelper.CreateEmptyDatabase(dir, stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword))
            MergeChargerLog()
            ' A charger found in two databases comes back as one DeviceRecord, with the second
            ' database as its nextInstance.
            Dim charger As DeviceRecord = FPCDatabaseHelper.GetAllDevices(stgs).Cast(Of DeviceRecord)().Single(Function(d) d.ID = "CHG0000012")
            Assert.Equal(New Object() {True, True, Nothing}, New Object() {charger.IsCharger, charger.nextInstance.IsCharger, charger.nextInstance.nextInstance})
        Finally
            ' Finally drops the second database and restores the first name so that Dispose drops
            ' the right one.
            FPCDatabaseHelper.DeleteDatabase(stgs.SQLDBName, stgs)
            stgs.SQLDBName = first
        End Try
    End Sub

    <Fact>
    Public Sub ExceptionLogSavedReadsBackAndAFailedSaveKeepsIt()
        Dim d As New Date(2026, 12, 14, 6, 0, 0)
        Dim log As New FastwareSQL.ExceptionLogDataTable
        ' Both rows share every value except their IDs, times and keys.
        log.AddExceptionLogRow(1, d, d, 5, "k1", "BM00000042", "CHG0000012", False, d, "", 0)
        log.AddExceptionLogRow(2, d.AddHours(1), d, 5, "k2", "BM00000042", "CHG0000012", False, d, "", 0)
        FPCDatabaseHelper.SaveExceptionLog(stgs, log)

        ' a row read back and acknowledged is an update, which finds no row once the log is emptied
        Dim read As FastwareSQL.ExceptionLogDataTable = New FPCDatabaseHelper().CreateDataset(stgs).ExceptionLog
        Assert.Equal(2, read.Count)
        read.FindByexcid(1).excack = True
        Assert.ThrowsAny(Of Exception)(Sub() FPCDatabaseHelper.SaveExceptionLog(stgs, read))
        ' Both rows are still stored after the throw, so a failed save leaves the stored log
        ' unchanged.
        Assert.Equal(2, New FPCDatabaseHelper().CreateDataset(stgs).ExceptionLog.Count)
    End Sub

    <Fact>
    Public Sub BatteryMergedIntoAnotherTakesItsRecords()
        MergeChargerLog()
        ' Merges BM00000077 into BM00000042 inside this database.
        Assert.True(FPCDatabaseHelper.MergeBattery(stgs.SQLDBName, "BM00000077", "BM00000042", stgs))

        Assert.Equal(New List(Of String) From {"BM00000042"}, FPCDatabaseHelper.DbBatteries(stgs.SQLDBName, stgs))
        Dim ds As FastwareSQL = New FPCDatabaseHelper().CreateDataset(stgs)
        ' The record keeps its old key, but its bin now names the battery it was merged into.
        Assert.Equal("BM00000042", ds.MaxDataExp.FindByidx("BM00000077080316060000").bin)
        ' The merged-away battery's own row is removed.
        Assert.Null(ds.Battery.FindBybin("BM00000077"))
    End Sub
End Class
