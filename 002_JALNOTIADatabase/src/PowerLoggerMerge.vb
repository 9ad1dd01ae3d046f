Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO
Imports JALNOTIA.Settings
Imports JALNOTIA.Communications
Imports JALNOTIA.Utilities


''' <summary>
''' Merges one battery module file. It deserializes the file, updates or creates the battery row,
''' turns each event into a MaxDataExp row, and stamps truck IDs from AMD events onto earlier rows.
''' It then writes the batch and an audit record.
''' </summary>
Public Class PowerLoggerMerge

    Private appSettings As DataManagerSettings = Nothing
    Private fileName As String = ""
    Private filePath As String = ""
    Private statusMsg As String = ""
    ''' <summary>
    ''' Set from the file's BatteryID during Merge, so DeviceID stays empty until a file has been
    ''' loaded.
    ''' </summary>
    Private bin As String = ""

    Private Const EXC_PREFIX As String = "Battery Module merge "

    Public ReadOnly Property DeviceID() As String
        Get
            Return bin
        End Get
    End Property

    ''' <summary>
    ''' Only stores its arguments; the file is not touched until Merge.
    ''' </summary>
    Public Sub New(ByVal stgs As DataManagerSettings, ByVal fn As String, ByVal path As String)

        appSettings = stgs
        fileName = fn
        filePath = path
    End Sub

    Public Function Merge(ByVal MaxDevicesToAdd As Integer) As MergeResults

        Dim mr As New MergeResults(fileName, filePath, "Battery Module")
        statusMsg = fileName & " merge"
        If appSettings Is Nothing Or fileName = "" Then
            statusMsg &= " no file name"
            Throw New Exception("Battery Module merge object not ready")
        End If
        Dim logs As New FastLinkData

        Try

            Dim formatter As New BinaryFormatter()
            ' The binder limits which types the BinaryFormatter may create. Any other type aborts
            ' the read with a SerializationException, which the catch below rethrows with the
            ' merge prefix.
            formatter.Binder = New LogFileBinder()
            ' FileMode.Open requires the file to exist already.
            Using dataStream As Stream = File.Open(filePath & fileName, FileMode.Open)
                logs = DirectCast(formatter.Deserialize(dataStream), FastLinkData)
            End Using

        Catch ex As Exception

            statusMsg &= ex.Message
            Throw New Exception("Battery Module merge Error loading battery module data : " & ex.Message)

        End Try

        ' Get info off the monitor and populate the object

        logs.SortEvents() ' do this now instead of later for each more efficient
        ' The loop below consumes EventLog in queue order, and both cTruck and tr depend on that
        ' order.
        bin = logs.Config.BatteryID ' used for key lookup- change when bin  when change to sn used

        Dim currfc As FPCDatabaseHelper
        Dim mydb As FastwareSQL

        Try
            currfc = New FPCDatabaseHelper
            mydb = currfc.CreateDataset(appSettings)

        Catch ex As Exception

            statusMsg &= ex.Message
            Throw New Exception("Battery Module merge  cannot open database : " & ex.Message)

        End Try

        Dim battFound As Boolean = False

        ' Battery rows are scanned linearly for a matching bin. The first match is refreshed from
        ' the module's config, saved at once, and ends the scan.
        Try
            ' Find the FC record that we are re-reading
            For Each battery As FastwareSQL.BatteryRow In mydb.Battery.Rows
                If battery.bin = logs.Config.BatteryID Then
                    With logs.Config

                        battery.bah = .BatteryCapacity
                        battery.bmn = .BatteryModelNumber
                        battery.bm = .BatteryManufacturerID
                        battery.bsed = .ServiceEntryDate.ToString("MMddyy")
                        battery.bsn = .SerialNumber
                        battery.bv = .BatteryVoltage

                        battery.UpdatePowerLoggerFields(logs.Config)

                    End With
                    Try
                        currfc.SaveBatteryRow(battery)
                    Catch ex As Exception
                        statusMsg &= ex.Message
                        Throw New Exception(EXC_PREFIX & ex.Message)
                    End Try
                    battFound = True
                    Exit For
                End If
            Next

        Catch ex As Exception
            ' Any failure while updating or saving the matched battery returns results that mark
            ' every event as failed. No audit record is written.
            mr.Records = logs.EventLog.Count
            mr.Failed = mr.Records
            mr.Status = ex.Message
            Return mr
        End Try
        ' A new battery is created only when none matched and a device slot remains; otherwise the
        ' merge throws.
        If Not battFound Then
            Dim battery As FastwareSQL.BatteryRow = Nothing
            Try
                If MaxDevicesToAdd <= 0 Then Throw New Exception("Battery Module merge device count exceeded ")
                ' Add a battery if not found
                battery = mydb.Battery.NewBatteryRow
                battery.Initialize()
                With logs.Config
                    battery.bah = .BatteryCapacity
                    battery.bin = .BatteryID
                    battery.bmn = .BatteryModelNumber
                    battery.bm = .BatteryManufacturerID
                    battery.bsed = .ServiceEntryDate.ToString("MMddyy")
                    battery.bsn = .SerialNumber
                    battery.bv = .BatteryVoltage
                    battery.UpdatePowerLoggerFields(logs.Config)
                End With
            Catch ex As Exception
                statusMsg &= ex.Message
                Throw New Exception(EXC_PREFIX & ex.Message)
            End Try
            Try
                currfc.AddBatteryRow(battery)
                ' MaxDevicesToAdd is ByVal, so the decrement is local to this call.
                MaxDevicesToAdd -= 1
            Catch ex As Exception
                statusMsg &= ex.Message
                Throw New Exception(EXC_PREFIX & ex.Message)
            End Try

        End If
        mr.DeviceName = logs.Config.BatteryID

        ' Captured before the loop drains the queue with Dequeue.
        Dim rc As Integer = logs.EventLog.Count

        ' Add all the events to the maxdata table
        Dim add As Integer = 0
        Dim fail As Integer = 0
        Dim skip As Integer = 0
        Dim cTruck As String = String.Empty

        ' Transaction IDs of the rows added in this merge, in the order they were added; used for
        ' the truck back-fill and the final add count.
        Dim tr As New List(Of Integer)


        While logs.EventLog.Count > 0


            Dim evt As BDXrEvent = DirectCast(logs.EventLog.Dequeue(), BDXrEvent)
            With evt
                ' An AMD event makes no MaxDataExp row. It becomes the current truck, its truck
                ' row is created and saved at once if missing, and earlier rows get its ID.
                If evt.EvCode = BDXrEvent.EventCode.AMD Then ' This is the only record we need- add the Truck name to the charge record
                    cTruck = evt.TruckID
                    Dim trk As FastwareSQL.TruckRow = Nothing
                    'GET THE TRUCK RECORD OF EXISTS
                    trk = FPCDatabaseHelper.GetTruckRecord(Me.appSettings, cTruck)
                    If trk Is Nothing Then
                        trk = mydb.Truck.NewTruckRow
                        trk.Initialize()
                        trk.pl_truckID = cTruck
                        FPCDatabaseHelper.SaveNewTruckRow(Me.appSettings, trk)
                    End If

                    Dim charge As FastwareSQL.MaxDataExpRow = Nothing

                    ' the transaction id basically gives us a way to link a record to its charge record
                    Dim TN As Integer = tr.Count
                    Dim lastcharge As Integer = -1
                    Dim n As Integer = -1

                    Dim found As Boolean = False
                    While TN > 0

                        charge = Nothing
                        lastcharge = tr(TN - 1)
                        n = mydb.MaxDataExp.Rows.Count - 1
                        found = False
                        While n >= 0

                            charge = DirectCast(mydb.MaxDataExp.Rows(n), FastwareSQL.MaxDataExpRow)
                            If charge.transid = lastcharge Then

                                found = True
                                Exit While
                            End If
                            n -= 1
                        End While
                        If found Then
                            If charge.rectype = "C" AndAlso charge.tct >= DataManagerSettings.MIN_CHARGE_DURATION_FOR_TRUCKID Then Exit While

                            charge.pl_truckID = cTruck
                        End If
                        TN -= 1
                    End While
                Else
                    ' The row key comes from the event and the battery ID. If that key already
                    ' exists, the event counts as skipped and its transid is not added to tr.
                    Dim ldr As FastwareSQL.MaxDataExpRow = mydb.MaxDataExp.FindByidx(.Key(logs.Config.BatteryID))

                    Dim newrec As FastwareSQL.MaxDataExpRow
                    If ldr Is Nothing Then
                        newrec = mydb.MaxDataExp.NewMaxDataExpRow()
                        newrec.Initialize()
                    Else
                        skip += 1
                        ' The event was already dequeued, so continuing still moves the loop
                        ' forward.
                        Continue While ' ck for end upon testing
                    End If
                    With newrec
                        .ahr = evt.AmpHours
                        .pl_ahrsfloat = evt.AmpHoursF 'new A/hr
                        .pl_diagnostic = evt.DiagnosticCode 'new event flag
                        .pl_equalize = evt.EQCharge 'new eq time
                        .pl_finish = evt.FinishCharge ' new time 
                        .pl_maxcurrent = evt.MaxCurrent ' new field max current
                        .pl_maxcurrentd = evt.MaxCurrentDate ' new max current date

                        ' Max-current dates before the year 2000 are replaced by the earliest
                        ' value the code allows.
                        If .pl_maxcurrentd.Year < 2000 Then .pl_maxcurrentd = New Date(2000, 1, 1)

                        .pl_min10secvolts = evt.Min10SecVolts ' minimum 10 second voltage
                        .pl_min2secvolts = evt.Min2SecVolts ' minimum 2 second voltage
                        .pl_totalFinishSecs = evt.TotalFinishSeconds ' total finish time in secs
                        .pl_continuousFinishSecs = evt.ContinuousFinishSeconds ' continuous finish time in secs
                        .appday = New Date(evt.EvDateTime.Year, evt.EvDateTime.Month, evt.EvDateTime.Day, 0, 0, 0)
                        .bccn = evt.ChargeCycleNumber
                        .bdata = True
                        ' Any nonzero sensor reading means the electrolyte was low.
                        .bellow = If(evt.ElectrolyteLowSensorStart = 0, False, True)
                        .eellow = If(evt.ElectrolyteLowSensorEnd = 0, False, True)

                        .bin = logs.Config.BatteryID
                        .bsc = 0 ' begin state

                        .btb = evt.StartTemp ' start temp

                        .bte = evt.EndTemp ' end temp
                        .btmax = evt.MaxTemp
                        ' A zero reading is treated as absent: its date falls back to appday and
                        ' its time to 0. The same rule applies to min temp and max/min volts
                        ' below.
                        If evt.MaxTemp = 0 Then
                            .btmaxd = .appday
                            .btmaxt = 0 ' add later null
                        Else
                            .btmaxd = evt.MaxTempDate
                            .btmaxt = LogFunctions.MinutesAfterMidnight(evt.MaxTempDate)
                        End If
                        .btmin = evt.MinTemp
                        If evt.MinTemp = 0 Then
                            .btmind = .appday
                            .btmint = 0 ' add later null
                        Else
                            .btmind = evt.MinTempDate
                            .btmint = LogFunctions.MinutesAfterMidnight(evt.MinTempDate)
                        End If
                        .bvmax = evt.MaxVolts
                        If evt.MaxVolts = 0 Then
                            .bvmaxd = .appday
                            .bvmaxt = 0 ' add later null
                        Else
                            .bvmaxd = evt.MaxVoltsDate
                            .bvmaxt = LogFunctions.MinutesAfterMidnight(evt.MaxVoltsDate)
                        End If
                        .bvmin = evt.MinVolts
                        If evt.MinVolts = 0 Then
                            .bvmind = .appday
                            .bvmint = 0 ' add later null
                        Else
                            .bvmind = evt.MinVoltsDate
                            .bvmint = LogFunctions.MinutesAfterMidnight(evt.MinVoltsDate)
                        End If
                        .cd = evt.EvDateTime
                        ' from the power logger
                        .cdata = False
                        .cid = ""
                        .cst = LogFunctions.MinutesAfterMidnight(evt.EvDateTime)
                        .ecv = evt.EndVolts
                        .esc = 0 ' end state
                        .idx = evt.Key(.bin)
                        .mca = 0 ' max amperage
                        .mcv = 0
                        .pcv = evt.StartVolts
                        .rct = 0
                        ' CInt rounds the duration to whole minutes; for example, 89.6 minutes is
                        ' stored as 90.
                        .tct = CInt(evt.Duration.TotalMinutes)

                        Select Case evt.EvCode
                            Case BDXrEvent.EventCode.CharEnd
                                .rectype = "C"
                                ' end of a charge- clear current truck   (reset for next charge)
                                If .tct >= DataManagerSettings.MIN_CHARGE_DURATION_FOR_TRUCKID Then cTruck = String.Empty
                            Case BDXrEvent.EventCode.Discharge
                                .rectype = "D"
                            Case BDXrEvent.EventCode.Idle
                                .rectype = "I"
                            Case BDXrEvent.EventCode.PowerUp
                                .rectype = "S"
                            Case BDXrEvent.EventCode.ChargerConnect
                                .rectype = "T"
                            Case Else
                                ' Event codes not listed above are stored with type "E".
                                .rectype = "E"

                        End Select
                        .pl_truckID = cTruck
                        .timecc = 0
                        .timecv = 0
                        .timeeq = 0
                        .timefin = 0
                        .timetk = 0
                        .transid = evt.TransactionID
                        ' Added to the in-memory table; AddMaxDataRows writes the whole batch
                        ' below.
                        mydb.MaxDataExp.AddMaxDataExpRow(newrec)

                        add += 1
                        tr.Add(newrec.transid)


                    End With
                End If


            End With
        End While

        ' Only need this if we added records                    
        If add > 0 Then

            Try
                ' A write failure throws, so no audit record is written.
                currfc.AddMaxDataRows()

            Catch ex As Exception
                statusMsg &= ex.Message
                Throw New Exception(EXC_PREFIX & ex.Message)
            End Try
            For Each rws As FastwareSQL.MaxDataExpRow In mydb.MaxDataExp.Rows

                add = 0
                ' Rows the write marked with errors count as failures and are listed in mr.Errors.
                If rws.HasErrors Then
                    fail += 1
                    mr.Errors.Add(New MergeResults.ErrorRecord(rws.cd, rws.rectype, rws.RowError), Nothing, Nothing, Nothing)
                End If
            Next
            ' Adds are the rows tracked in tr minus the failures; for example, 12 tracked rows
            ' with 2 errors give 10.
            add = tr.Count - fail
        End If

        statusMsg = sMsg(fileName, rc, add, fail, skip)
        mr.Records = rc
        mr.Added = add
        mr.Failed = fail
        mr.Skipped = skip
        mr.Status = statusMsg
        mr.DeviceName = logs.Config.BatteryID

        ' Write the results
        currfc.AddAuditRecord(mr)


        Return mr


    End Function

    Private Function sMsg(ByVal fn As String, ByVal rc As Integer, ByVal ac As Integer, ByVal fc As Integer, ByVal sc As Integer) As String

        Return fn & " - " & rc.ToString & " Rows :   " & ac.ToString & " added  " & sc.ToString & " skipped  " & fc.ToString & " failed to add"

    End Function

    Public ReadOnly Property Status() As String
        Get

            Return statusMsg
        End Get
    End Property

    ''' <summary>
    ''' A battery module file may name only the power logger's own types (those of the
    ''' Communications library) and the core library's values and collections; any other type
    ''' stops the read.
    ''' </summary>
    Private Class LogFileBinder
        Inherits System.Runtime.Serialization.SerializationBinder

        ''' <summary>
        ''' The type is resolved from its assembly-qualified name. A name that does not resolve
        ''' gives Nothing, which Allowed rejects.
        ''' </summary>
        Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
            Dim t As Type = Type.GetType(typeName & ", " & assemblyName)
            If Not Allowed(t) Then Throw New System.Runtime.Serialization.SerializationException("Type not allowed in a battery module file: " & typeName)
            Return t
        End Function

        Private Shared Function Allowed(ByVal t As Type) As Boolean
            If t Is Nothing Then Return False
            ' Arrays are judged by their element type. Generic types need every type argument
            ' allowed, and then the generic type itself is checked too.
            If t.IsArray Then Return Allowed(t.GetElementType())
            If t.IsGenericType AndAlso Not Array.TrueForAll(t.GetGenericArguments(), AddressOf Allowed) Then Return False
            ' Any type from the assembly that defines FastLinkData is accepted.
            If t.Assembly Is GetType(FastLinkData).Assembly Then Return True
            ' Core-library types pass only if they are primitives, String, value types in System,
            ' or types in the two collection namespaces. For example, DateTime passes, while
            ' exception classes in System do not.
            Return t.Assembly Is GetType(Object).Assembly AndAlso (t.IsPrimitive OrElse t Is GetType(String) OrElse _
                (t.IsValueType AndAlso t.Namespace = "System") OrElse t.Namespace = "System.Collections" OrElse t.Namespace = "System.Collections.Generic")
        End Function
    End Class
End Class ' powerloggerMerge
