Imports System.Collections
Imports JALNOTIA.Settings
Imports JALNOTIA.Communications

''' <summary>
''' Holds a device log's file-name parts and its merge counters. The public constructor fills path
''' and name only when DataManagerSettings.IsChargerFile accepts the file name.
''' </summary>
Public Class DeviceLogBase

    ''' <summary>
    ''' ChargerLogBase.IsValid reports False, and ignores writes, while this stays empty.
    ''' </summary>
    Protected FullName As String = ""
    Protected path As String = ""
    Protected name As String = ""
    Protected valid As Boolean = False
    Protected records As Integer = 0
    Protected merged As Integer = 0
    Protected skipped As Integer = 0
    Public results As New List(Of String)

    ''' <summary>
    ''' The parameterless constructor lets derived classes be built without the file-name check or
    ''' parsing.
    ''' </summary>
    Protected Sub New()
    End Sub

    Public Sub New(ByVal fn As String)
        ' A name that is not accepted as a charger file leaves path and name empty.
        If Not (DataManagerSettings.IsChargerFile(fn)) Then Return
        ' The last backslash splits the directory from the file. For "C:\logs\a.txt", n = 7, so
        ' path becomes "C:\logs\" (with the separator) and name becomes "a.txt" (length 13 - 7 - 1
        ' = 5).
        Dim n As Integer = fn.LastIndexOf("\")

        ' Load fields from file name
        If n = -1 Then
            name = fn
        Else
            path = fn.Substring(0, n + 1)
            name = fn.Substring(n + 1, fn.Length - n - 1)
        End If
    End Sub

    ''' <summary>
    ''' Keeps add and skip tallies for one ID, and both start at zero.
    ''' </summary>
    Public Class clsRecStatus
        Public ID As String

        Public add As Integer
        Public skipped As Integer

        Public Sub New(ByVal idv As String)
            ID = idv
            add = 0
            skipped = 0
        End Sub
    End Class

End Class


''' <summary>
''' Adds charger, firmware and battery fields to the base log. Only IsValid carries logic; the other
''' members are plain storage.
''' </summary>
Public Class ChargerLogBase : Inherits DeviceLogBase


    Public ChargerID As String
    Private FirmwareVers As String
    Private ProtocolVers As String
    Private MN As Integer
    Public BatteryIDs As Collection
    Private fc, lc As Date
    Private invaliddt As Date
    Private invalidts As TimeSpan

    Public BatteryFirstCharge As ArrayList
    Public BatteryLastCharge As ArrayList

    Public CInfo As ChargerHeader2

    ''' <summary>
    ''' The stored valid flag is reported only once FullName is non-empty. Before that, the getter
    ''' returns False and the setter drops the value.
    ''' </summary>
    Public Property IsValid() As Boolean
        Get
            If String.IsNullOrEmpty(FullName) Then Return False
            If FullName = "" Then Return False
            Return valid
        End Get
        Set(ByVal value As Boolean)
            If String.IsNullOrEmpty(FullName) Or FullName = "" Then Return

            valid = value
        End Set
    End Property
End Class

''' <summary>
''' Parses a charger text log when constructed: the header goes into CInfo and the data lines into
''' Recs. Merge later turns these into charger, battery and MaxDataExp rows and writes an audit
''' record. The counters recCnt, addCnt, failCnt and skipCnt are shared between the decode and the
''' merge.
''' </summary>
Public Class ChargerLogV1

    Private appSettings As DataManagerSettings = Nothing
    Private fileName As String = ""
    Private filePath As String = ""
    Private statusMsg As String = ""
    Private bin As String = ""
    Private valid As Boolean = False

    Private Const EXC_PREFIX As String = "Charger Log merge "

    Private Recs As List(Of ChargerLogRecord2)

    Private CInfo As ChargerHeader2 = Nothing

    Private recCnt As Integer = 0
    Private addCnt As Integer = 0
    Private failCnt As Integer = 0
    Private skipCnt As Integer = 0

    ''' <summary>
    ''' The constructor reads and parses the whole file at once, so a missing or unreadable file
    ''' makes the constructor throw.
    ''' </summary>
    Public Sub New(ByVal stgs As DataManagerSettings, ByVal fn As String, ByVal path As String)
        appSettings = stgs

        fileName = fn
        filePath = path

        ' DecodeFile either returns True or throws, so a constructed instance reports IsValid as
        ' True.
        valid = DecodeFile() ' returns true if readable
    End Sub

    Public ReadOnly Property IsValid() As Boolean
        Get
            Return valid
        End Get
    End Property
    ''' <summary>
    ''' The first line is handed to ChargerHeader2. If the header does not use it (HeaderRecUsed is
    ''' False), the same line is also stored as a data record. Each later line becomes a
    ''' ChargerLogRecord2: invalid records are counted in failCnt, and lines that raise
    ''' ArgumentException are dropped without being counted.
    ''' </summary>
    Private Function DecodeFile() As Boolean

        Dim ir As System.IO.StreamReader
        Try
            ir = System.IO.File.OpenText(filePath & fileName)

        Catch ex As Exception
            ' Only the message is kept, so callers see a plain Exception whatever the open failure
            ' was.
            Throw New Exception(ex.Message)
        End Try

        ' format is different for PL and M2- need format object?
        ' first get array with records


        Recs = New List(Of ChargerLogRecord2)

        Dim CLF As New ChargerLogFormat2()
        Dim lstr As String = ir.ReadLine

        CInfo = New ChargerHeader2()
        ' An empty file leaves Recs empty and CInfo freshly constructed, and recCnt ends at 0.
        If lstr Is Nothing Then
            ' check for multiple ID lines in header,


        Else

            ' Only update the charger object ID if the first record is not  ID update
            CInfo.LoadFromHeader(lstr)
            Dim first As Boolean = False

            If Not CInfo.HeaderRecUsed Then
                ' add header as data record
                Dim cr As New ChargerLogRecord2(lstr, CLF)
                Recs.Add(cr)

            End If

            lstr = ir.ReadLine  ' get next line up or exit if none

            ' process body- the main reason for this whole file!
            If lstr IsNot Nothing And Not CInfo.HeaderRecUsed Then
                ' The flag is set only when the header line was kept as data and at least one more
                ' line follows.
                first = True ' flag first battery record after header rec
            End If

            ' EOF, s/b number of batt IDs
            While lstr IsNot Nothing ' last line nothing
                Try

                    Dim lrec As New ChargerLogRecord2(lstr, CLF)
                    If lrec.IsValid Then
                        Recs.Add(lrec)
                        ' UpdateChargerID hard-coded to check for PL firmware via BattID
                        ' for PL, put first battery after hdr in CINFO.chargerid
                        If first Then CInfo.UpdateChargerID(lrec.BattID) : first = False

                    Else
                        failCnt += 1  'if record not OK, then drop it
                    End If

                Catch ex As ArgumentException
                    ' drop current record if bad data

                End Try
                lstr = ir.ReadLine
            End While

        End If
        ' recCnt counts kept plus invalid records. For example, 7 kept, 2 invalid and 1
        ' ArgumentException line give recCnt = 9.
        recCnt = Recs.Count + failCnt
        ir.Close()

        Return True

    End Function

    ' Add records to database
    ' 1/30/08 change MaxCurrent to integer and round off to integer
    ' update if battery ID does not exist
    ' 8/13 3.1 Added code to support battery records either before or after header rec. Variable parsing based on charger FW version
    Public Function Merge(ByVal MaxDevicesToAdd As Integer) As MergeResults

        ' Created before any check, so the audit record carries the file name, path and device
        ' kind.
        Dim mr As New MergeResults(fileName, filePath, "Charger")
        statusMsg = fileName & " merge"
        If appSettings Is Nothing And Not IsValid Then
            statusMsg &= " no valid file"
            Throw New Exception("Charger Log merge object not ready")
        End If


        Dim currfc As FPCDatabaseHelper
        Dim mydb As FastwareSQL
        ' A database open failure is rethrown after its text is appended to statusMsg; nothing is
        ' written and no audit record is made.
        Try
            currfc = New FPCDatabaseHelper
            mydb = currfc.CreateDataset(appSettings)

        Catch ex As Exception
            statusMsg &= ex.Message
            Throw New Exception("Charger Log merge  cannot open database : " & ex.Message)

            ' In case of a failure, we need to halt all forward progress
        End Try
        Dim tb As Collections.Hashtable
        ' With no records, the merge jumps to Xit: no charger lookup happens, and an audit record
        ' with zero counts is still written.
        If Recs.Count < 1 Then GoTo Xit

        ' Remembers battery IDs already handled in this merge, so each ID is looked up or created
        ' at most once.
        tb = New Hashtable(Recs.Count)

        ' get charger
        Dim charger As FastwareSQL.ChargerRow = mydb.Charger.FindBycid(CInfo.Chargerid)
        ' An unknown charger needs a free device slot. When MaxDevicesToAdd is 0 or less, the
        ' merge throws before any row is added.
        If charger Is Nothing Then
            If MaxDevicesToAdd <= 0 Then Throw New Exception("Licensed device count exceeded")
            With CInfo ' CInfo must be valid or we cannot get here!
                charger = mydb.Charger.NewChargerRow
                charger.Initialize()

                charger.cfv = .FirmwareVersion
                charger.cid = .Chargerid
                charger.cmn = 0

            End With
            currfc.AddChargerRow(charger)
            ' MaxDevicesToAdd is passed ByVal, so this decrement affects only the rest of this
            ' call.
            MaxDevicesToAdd -= 1

        End If


        ' For each record, the battery row is made to exist first, then a MaxDataExp row is added
        ' unless one with the same Key already exists. Any exception counts the record as failed
        ' and moves on to the next.
        For Each lrec As ChargerLogRecord2 In Recs

            Try
                If Not tb.Contains(lrec.BattID) Then
                    ' Get battery for each 
                    Dim battery As FastwareSQL.BatteryRow = mydb.Battery.FindBybin(lrec.BattID)
                    If battery Is Nothing Then
                        battery = mydb.Battery.NewBatteryRow
                        battery.Initialize()
                        With lrec
                            battery.bsn = .BattSN
                            battery.bin = .BattID
                            battery.bm = .BattMfg
                            battery.bmn = .BattMN
                            battery.bah = .BattAmp
                            battery.bsed = .BattSvcEntry
                            battery.bv = CInt(.BattVolt)
                            battery.UpdatePowerLoggerFields(Nothing)

                        End With
                        Try
                            ' A failed add is ignored, and the ID is still recorded in tb below,
                            ' so it is not retried for later records.
                            currfc.AddBatteryRow(battery)
                        Catch ex As Exception
                            ' ignore, it's already there
                        End Try
                    End If
                    tb.Add(lrec.BattID, lrec.BattID)
                End If

                ' Append new record
                Dim cld As FastwareSQL.MaxDataExpRow = mydb.MaxDataExp.FindByidx(lrec.Key)
                ' An existing idx counts as skipped, so merging the same file again adds nothing
                ' and skips every stored record.
                If cld Is Nothing Then
                    cld = mydb.MaxDataExp.NewMaxDataExpRow
                    cld.Initialize()

                    With lrec
                        cld.ahr = .AmpHoursReturned
                        ' Keeps only the calendar day of the charge start. A start at 3:20 PM
                        ' gives that same day at 00:00.
                        cld.appday = New Date(.ChargeStart.Year, .ChargeStart.Month, .ChargeStart.Day, 0, 0, 0)
                        cld.bccn = CInt(.BattCCN)
                        ' The row is marked as charger-sourced: bdata False, cdata True, rectype
                        ' "C".
                        cld.bdata = False  ' from charger
                        cld.bin = .BattID
                        cld.bsc = .BeginState
                        cld.btb = .BattTempStart
                        cld.bte = .BattTempFinish
                        cld.cd = .ChargeStart
                        cld.cdata = True
                        cld.cid = CInfo.Chargerid
                        cld.cst = .ChargeStartTimeAfterMidnight
                        ' End and max charge voltage (mcv below) are both derived from
                        ' MaxChargeVoltage.
                        cld.ecv = ChargerHelper.GetVoltage(.MaxChargeVoltage)
                        cld.eellow = False
                        cld.esc = .EndState
                        cld.idx = .Key
                        cld.mca = CInt(.MaxAmps)
                        cld.mcv = ChargerHelper.GetVoltage(.MaxChargeVoltage)
                        cld.pcv = ChargerHelper.GetVoltage(.PreChargeVoltage)
                        cld.rct = .idxReasonForTermination(.ReasonForTermination)
                        cld.rectype = "C"
                        cld.tct = .TotalChargeTime
                        cld.timecc = .TimeSpentInStageCC
                        cld.timecv = .TimeSpentInStageCV
                        cld.timeeq = .TimeSpentInStageEqualization
                        cld.timefin = .TimeSpentInStageFinish
                        cld.timetk = .TimeSpentInStageTrickle
                        cld.transid = 0
                        cld.mixtime = 0
                    End With
                    ' The row goes into the in-memory table only; UpdateMaxDataTable writes the
                    ' batch below.
                    mydb.MaxDataExp.AddMaxDataExpRow(cld)
                    addCnt += 1
                Else
                    skipCnt += 1
                End If
            Catch ex As Exception
                failCnt += 1

            End Try
        Next

        ' The database update and error scan run only when at least one row was added.
        If addCnt > 0 Then

            Try
                currfc.UpdateMaxDataTable()
            Catch ex As Exception
                statusMsg &= ex.Message
                ' An update failure throws, so no audit record is written for this merge.
                Throw New Exception(EXC_PREFIX & "cannot update database : " & ex.Message)
            End Try

            For Each rws As FastwareSQL.MaxDataExpRow In mydb.MaxDataExp.Rows

                ' Rows the update marked with errors count as failures and are listed in mr.Errors
                ' with their date, type and error text.
                If rws.HasErrors Then
                    failCnt += 1
                    mr.Errors.Add(New MergeResults.ErrorRecord(rws.cd, rws.rectype, rws.RowError), Nothing, Nothing, Nothing)
                End If
            Next
            ' Adds are recomputed from the totals. With recCnt 9, failCnt 3 (2 invalid plus 1 row
            ' error) and skipCnt 1, addCnt becomes 5.
            addCnt = recCnt - failCnt - skipCnt
        End If

' Reached both after a normal merge and from the empty-record jump.
Xit:
        ' sMsg ignores the file name, so the status becomes, for example, "9 Recs. Added: 5
        ' Skipped: 1  Failed: 3".
        statusMsg = sMsg(fileName, recCnt, addCnt, failCnt, skipCnt)
        mr.Records = recCnt
        mr.Added = addCnt
        mr.Failed = failCnt
        mr.Skipped = skipCnt
        mr.Status = statusMsg
        mr.DeviceName = CInfo.Chargerid

        ' Write the results
        currfc.AddAuditRecord(mr)


        Return mr


    End Function
    Private Function sMsg(ByVal fn As String, ByVal rc As Integer, ByVal ac As Integer, ByVal fc As Integer, ByVal sc As Integer) As String
        Return rc.ToString & " Recs. Added: " & ac.ToString & "  Skipped: " & sc.ToString _
        & "  Failed: " & fc.ToString
    End Function

    ''' <summary>
    ''' After Merge returns, this holds the count summary. If a step threw, it holds the file name,
    ''' " merge" and the appended error text instead.
    ''' </summary>
    Public ReadOnly Property Status() As String
        Get

            Return statusMsg
        End Get
    End Property


End Class ' ChargerLogV1
