Imports System.Collections.Generic
Imports System.Reflection

Public Class ChargerLogTests

    ' One 119-character charge record: battery ID and serial (digits, as the first version wants), then the fixed battery fields, the
    ' charge start (MMDDYYHHMMSS), 07:30:45 of charge, mixing time 00:45, voltages 37.2 and 44.1,
    ' low electrolyte at the start, temperatures, SOC 20 to 95, 150 A, the amp hours, the five
    ' stage times (trickle 10, CC 150, CV 90, finish 45, equalize 0) and the termination code.
    Friend Shared Function Rec(ByVal bid As String, ByVal start As String, ByVal ahr As String, ByVal term As String) As String
        ' The arguments must keep their widths (bid 10, start 12, ahr 4, term 1) so the record
        ' stays 119 characters. Stage times are HHMM, so "0230" reads as 2 h 30 min, which is 150
        ' minutes.
        Return bid & "0012345678" & "0308ABCD" & "36" & "0750" & "07" & "080115" & "00123" & start & "073045" & "004500" _
            & "372" & "441" & "10" & "025041" & "020095" & "150" & ahr & "00100230013000450000" & term
    End Function

    ''' <summary>
    ''' Reads a private instance field by reflection. A misspelt name makes GetField return Nothing,
    ''' and the GetValue call then throws.
    ''' </summary>
    Private Shared Function Member(ByVal o As Object, ByVal name As String) As Object
        Return o.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(o)
    End Function

    <Fact>
    Public Sub LookupRecordReadsIdAndAOneLetterName()
        ' LookupData is not public, so it is built by reflection with nonPublic True. Its members
        ' are then called late-bound through Object.
        Dim rec As Object = Activator.CreateInstance(GetType(FPCDatabaseHelper).Assembly.GetType("JALNOTIA.Database.LookupData"), True)
        Assert.True(rec.ParseRecord("7,AB"))
        ' The second parse replaces the first, so only 5 and "A" are checked.
        Assert.True(rec.ParseRecord("5,A"))
        Assert.Equal(New Object() {5, "A"}, New Object() {rec.id, rec.name})
    End Sub

    <Fact>
    Public Sub ChargerLogFileReadsHeaderAndRecords()
        Dim dir As String = Path.GetTempPath()
        Dim fn As String = Guid.NewGuid().ToString("N") & ".txt"
        ' The lowercase "bm00000042" is expected back upper-cased. The blank line sits between
        ' records, and the record after it must still be read.
        File.WriteAllLines(dir & fn, New String() {"A010CHG0000012031608093000000100020110", _
            Rec("bm00000042", "031508221530", "0520", "C"), _
            Rec("BM00000042", "031608014500", "05X0", "3"), "", _
            Rec("BM00000077", "031608060000", "0300", "3")})
        Try
            ' The file path is dir & fn, which relies on GetTempPath ending with a directory
            ' separator.
            Dim log As New ChargerLogV1(New DataManagerSettings, fn, dir)
            Assert.True(log.IsValid)

            ' CInfo and Recs are private fields of ChargerLogV1, reached through Member.
            Dim hdr As ChargerHeader2 = Member(log, "CInfo")
            Assert.True(hdr.HeaderRecUsed)
            Assert.Equal("CHG0000012", hdr.Chargerid)
            Assert.Equal("Express Uni", hdr.Description)
            ' Records and Errors are the counts carried in the header string, not counts taken
            ' from the lines below it.
            Assert.Equal(2, hdr.Records)
            Assert.Equal(1, hdr.Errors)
            Assert.Equal(110, hdr.CutoffTemp)
            Assert.Equal(New Date(2008, 3, 16, 9, 30, 0), hdr.UploadDateTime())

            ' the record with a letter in its amp hours fails its field check and is dropped; the blank line ends nothing
            Dim recs As List(Of ChargerLogRecord2) = Member(log, "Recs")
            Assert.Equal(2, recs.Count)
            Dim r As ChargerLogRecord2 = recs(0)
            Assert.Equal("BM00000042", r.BattID)
            Assert.Equal(New Date(2008, 3, 15, 22, 15, 30), r.ChargeStart)
            ' Start 22:15:30 gives 22*60+15 minutes, and the 30 seconds push it to 16. In the same
            ' way, 7:30:45 of charge gives 451 minutes.
            Assert.Equal(22 * 60 + 16, r.ChargeStartTimeAfterMidnight)
            Assert.Equal(7 * 60 + 31, r.TotalChargeTime)
            ' The three digits "372" read as 37.2 V.
            Assert.Equal(37.2F, r.PreChargeVoltage)
            Assert.Equal(44.1F, r.MaxChargeVoltage)
            Assert.True(r.BattELevelStart)
            Assert.False(r.BattELevelFinish)
            Assert.Equal(20, r.BeginState)
            Assert.Equal(95, r.EndState)
            Assert.Equal(520, r.AmpHoursReturned)
            Assert.Equal(150, r.TimeSpentInStageCC)
            Assert.Equal(45, r.TimeSpentInStageFinish)
            ' The termination code "C" maps to index 12.
            Assert.Equal(12, r.idxReasonForTermination(r.ReasonForTermination))
            ' The key is the battery ID followed by the start as yyMMddHHmmss. For example,
            ' "031508221530" (MMDDYYHHMMSS) becomes 080315221530.
            Assert.Equal("BM00000042080315221530", r.Key)
            Assert.Equal("BM00000077080316060000", recs(1).Key)
            Assert.Equal(300, recs(1).AmpHoursReturned)
        Finally
            File.Delete(dir & fn)
        End Try
    End Sub

    <Fact>
    Public Sub FirstVersionClassesReadHeaderAndRecords()
        ' The first-version header takes a different four-character prefix but yields the same
        ' charger ID, count and cutoff.
        Dim hdr As New ChargerHeader("2014CHG0000012031608093000000100020110")
        Assert.True(hdr.HeaderRecUsed)
        Assert.Equal("CHG0000012", hdr.Chargerid)
        Assert.Equal(2, hdr.Records)
        Assert.Equal(110, hdr.CutoffTemp)

        Dim fmt As New ChargerLogFormat
        ' The first version's records need a ChargerLogFormat and a battery ID of digits.
        Dim later As New ChargerLogRecord(Rec("0000000042", "031608014500", "0300", "3"), fmt)
        Dim earlier As New ChargerLogRecord(Rec("0000000042", "031508221530", "0520", "C"), fmt)
        Assert.False(New ChargerLogRecord(Rec("0000000042", "031608060000", "05X0", "3"), fmt).IsValid)

        ' The log starts with the later charge, so only SortRecords can put the earlier one first.
        Dim bl As New ChargerBatteryLog(later, hdr.Chargerid)
        bl.AddRecord(earlier)
        bl.SortRecords()
        ' Assert.Same checks that the log keeps the record instances it was given rather than
        ' copies of them.
        Assert.Same(later, bl.GetLastCharge())
        Dim r As ChargerLogRecord = bl.GetFirstCharge()
        Assert.Same(earlier, r)
        Assert.Equal(New Date(2008, 3, 15, 22, 15, 30), r.ChargeStart)
        Assert.Equal(7 * 60 + 31, r.TotalChargeTime)
        Assert.Equal(45, r.MixingTime)
        Assert.Equal(37.2F, r.PreChargeVoltage)
        Assert.Equal(44.1F, r.MaxChargeVoltage)
        Assert.Equal(520, r.AmpHoursReturned)
        Assert.Equal(90, r.TimeSpentInStageCV)
        ' Unlike ChargerLogRecord2, the first version keeps the termination code as the raw
        ' letter.
        Assert.Equal("C", r.ReasonForTermination)
        Assert.Equal("0000000042080315221530", r.Key)
    End Sub
End Class
