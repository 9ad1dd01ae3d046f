Option Explicit On
Option Strict On

Imports JALNOTIA.Communications
Imports System.Array


''' <summary>
''' Object Oriented version of the charger log record
''' </summary>
''' <remarks>
''' This class supports the lightweight charger recorder format that is used
''' to upload stored data from the controller to the application database.  This
''' is the highest volume record in the database.
''' </remarks>
Partial Public Class ChargerLogRecord
    Inherits DeviceLogBase
    Implements IComparable
    ' Charger Log record fields
    Public BattID As String                      ' Battery ID Code
    Public BattSN As String                      ' Battery Serial Number
    Public BattMN As String                      ' Battery Code Plate Manufacturing Date
    Public BattVolt As String                    ' Battery Voltage - 1 decimal place
    Public BattAmp As Integer                 ' Battery Amp Hour Capacity
    Public BattMfg As Integer                 ' Battery Manufacturer
    Public BattSvcEntry As String                ' Cell Mode - V or P
    Public BattCCN As String                     ' Cage Card Serial Number
    Public ChargeStartDateOnly As Date        ' Charge Start Date Only
    Public ChargeStart As Date                ' Charge Start Date and Time
    Public ChargeStartTimeAfterMidnight As Integer        'Minutes after midnight that charge started
    Public TotalChargeTime As Integer       'Total time to charger in minutes
    Public PreChargeVoltage As Single               ' Battery Pre-Charge Voltage - in tenths
    Public BattELevelStart As Boolean            ' Battery Electrolyte Level at Charge start.  If this
    ' flag is true, the level was low on the battery.
    Public BattELevelFinish As Boolean               ' Battery electrolyte level at end of charge.
    Public BattTempStart As Integer               ' Battery Temperature at Start of charge
    Public MaxChargeVoltage As Single                ' Maximum recorded Charge voltage
    Public BattTempFinish As Integer              ' Battery Temperature at End of Charge
    Public BeginState As Integer              ' Beginning SOC
    Public EndState As Integer                ' Ending SOC
    Public AmpHoursReturned As Integer       ' Amp Hours Returned to the battery
    Public TimeSpentInStage As String
    Public ReasonForTermination As String
    Public MixingTime As Integer             ' Mixing time in minutes
    Public MaxAmps As String        ' Value copied from the maximum amps fields in the record
    Public iSOCCalc As Integer                   'Computed begin SOC
    Public iESOCCalc As Integer                  'Computed end SOC
    Public BeginSOCUsed As Integer           ' begin SOC used for charger efficiency computations
    ''' <summary>
    ''' Defaults to True; SOCHigh and ESOCZero clear it and RecordedSOCOK sets it again, so
    ''' whichever status call runs last decides.
    ''' </summary>
    Public SaveToDB As Boolean = True             ' Save this record to the database
    Public RecordStatus As String                ' Record Status
    Private strKey As String
    Private valid As Boolean = False                      'This record is valid
    Private DefaultCapacity As Integer = 0    ' Default Battery ampacity
    ''' <summary>
    ''' Parse a lightweight charger record into the computer friendly format
    ''' </summary>
    ''' <param name="rec">String containing the raw data in the record</param>
    ''' <param name="fmt">ChargerLogFormat object to parse the record</param>
    Public Sub New(ByVal rec As String, ByVal fmt As ChargerLogFormat)
        ' Any exception from parsing is swallowed here, so a malformed record still yields an
        ' object; callers must test IsValid instead of catching.
        Try
            Me.MakeRecord(rec, fmt)
        Catch ex As Exception
            valid = False
        End Try
    End Sub
    ''' <summary>
    ''' Valid is True if the record was correct formatted.
    ''' </summary>
    Public ReadOnly Property IsValid() As Boolean
        Get
            Return valid
        End Get
    End Property
    Public ReadOnly Property StartSOCRecorded() As Integer
        Get
            ' This is the begin SOC as it came from the recorder, kept apart from the computed
            ' iSOCCalc.
            Return BeginState
        End Get
    End Property

    Public ReadOnly Property Key() As String
        Get
            Return strKey
        End Get
    End Property
    Private Function ConvertVoltage(ByVal strval As String, ByVal bv As Integer) As Single
        Try
            Dim sval As Single = Convert.ToSingle(strval)
            ' Below a bv of 80 the text is read as tenths, so "245" with bv 24 gives 24.5; at
            ' 80 or above the value is used unchanged. Text that will not parse gives 0.
            If bv < 80 Then sval = CSng(sval / 10.0)
            Return sval
        Catch ex As Exception
            Return 0
        End Try
    End Function
    Private Function ConvertStage(ByVal idx As Integer) As Integer
        Try
            ' TimeSpentInStage holds one 4-character HHMM slot per stage, slot idx starting at
            ' idx * 4. For example "0130" in slot 1 (characters 4 to 7) gives 90 minutes. A
            ' short, missing or non-numeric string returns -1.
            Dim stime As Integer = Convert.ToInt32(Me.TimeSpentInStage.Substring(idx * 4, 2)) * 60 + Convert.ToInt32(Me.TimeSpentInStage.Substring(idx * 4 + 2, 2))
            Return stime
        Catch ex As Exception
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Stage indexes 0 to 4 map to Trickle, CC, CV, Finish and Equalization, and must match the
    ''' slot order in the record.
    ''' </summary>
    Public ReadOnly Property TimeSpentInStageTrickle() As Integer
        Get
            Return ConvertStage(0)
        End Get
    End Property
    Public ReadOnly Property TimeSpentInStageCC() As Integer
        Get
            Return ConvertStage(1)
        End Get
    End Property
    Public ReadOnly Property TimeSpentInStageCV() As Integer
        Get
            Return ConvertStage(2)
        End Get
    End Property
    Public ReadOnly Property TimeSpentInStageFinish() As Integer
        Get
            Return ConvertStage(3)
        End Get
    End Property
    Public ReadOnly Property TimeSpentInStageEqualization() As Integer
        Get
            Return ConvertStage(4)
        End Get
    End Property
    Public ReadOnly Property DBFormatChargeDateTimeSave() As Date
        Get
            Try
                Dim tmpSDate, tmpSTime As Double
                Dim tmpInt As Integer
                ' Builds an OLE Automation date by hand: whole days counted from the OLE
                ' epoch, plus the start minutes as a fraction of a day. CInt rounds TotalDays,
                ' so a time part on ChargeStartDateOnly at or past noon moves the result to
                ' the next day.
                Dim refDate As New Date(1899, 12, 30)
                tmpInt = CInt(Me.ChargeStartDateOnly.Subtract(refDate).TotalDays)
                tmpSDate = CDbl(tmpInt)
                tmpInt = Me.ChargeStartTimeAfterMidnight
                tmpSTime = CDbl(tmpInt)
                ' Convert minutes since midnight to days
                tmpSTime = tmpSTime / (24 * 60)
                tmpSDate += tmpSTime
                Return Date.FromOADate(tmpSDate)
            Catch ex As Exception
                ' On failure the OLE epoch itself comes back, so callers have to treat that
                ' value as "no date".
                Return Date.FromOADate(0)
            End Try
        End Get
    End Property

    Public Shared Function ConvertHHMMToMinutes(ByVal fld As String) As Integer
        ' Expects at least four digits as HHMM, so "0215" gives 135. It throws on shorter or
        ' non-numeric text and does not range-check hours or minutes.
        Dim xtime As Integer = Convert.ToInt32(fld.Substring(0, 2)) * 60 + Convert.ToInt32(fld.Substring(2, 2))
        Return xtime
    End Function

    ''' <summary>
    ''' The end SOC is ssoc + ahr / cap * eff. With ssoc 20, ahr 300, cap 600 and eff 100 the
    ''' result is 20 + 0.5 * 100 = 70. CInt rounds to the nearest integer. A cap of zero makes
    ''' the result non-finite, CInt throws, and -1 is returned.
    ''' </summary>
    Public Shared Function CalcESOC(ByVal ssoc As Integer, _
                                    ByVal ahr As Integer, _
                                    ByVal cap As Integer, _
                                    ByVal eff As Integer) As Integer
        Dim ans As Double
        Dim ahrD As Double = CDbl(ahr)
        Dim capD As Double = CDbl(cap)
        Dim startSoc As Double = CDbl(ssoc)
        ans = startSoc + ahrD / capD * CDbl(eff)
        Try
            Return CInt(ans)
        Catch ex As Exception
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' This is the inverse of CalcESOC. With esoc 70 and the same ahr, cap and eff it gives 20,
    ''' and -1 when cap is zero.
    ''' </summary>
    Public Shared Function CalcSOC(ByVal esoc As Integer, _
                                    ByVal ahr As Integer, _
                                    ByVal cap As Integer, _
                                    ByVal eff As Integer) As Integer
        Dim ahrD, capD As Double
        Dim endSoc As Double = CDbl(esoc)
        ahrD = CDbl(ahr)
        capD = CDbl(cap)
        Dim ans As Double = endSoc - ahrD / capD * CDbl(eff)
        Try
            Return CInt(ans)
        Catch ex As Exception
            Return -1
        End Try
    End Function

    ' Because early prototype recorders would set the initial SOC to zero when the charger process
    ' was not complete.  This would typically happen when a partial charge record was missed,
    ' or the charger was changed from one battery to another before it was completed.  This
    ' routine detects those records and should exclude them from processing.
    Public Shared Function ValidSOC(ByVal startSOC As Integer, ByVal endSOC As Integer) As Boolean
        ' Only a zero end SOC rejects the record; startSOC is not examined.
        If endSOC = 0 Then Return False
        Return True
    End Function
    Public Shared Function ConvertHHMMSSToMinutes(ByVal fld As String) As Integer
        Dim xtime As Integer = Convert.ToInt32(fld.Substring(0, 2)) * 60 + Convert.ToInt32(fld.Substring(2, 2))
        ' If the seconds value is 30 seconds or more, round the minute value up by one
        If Convert.ToInt32(fld.Substring(4, 2)) > 29 Then xtime += 1
        Return xtime
    End Function
    Public Shadows Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
        If Not (TypeOf (obj) Is ChargerLogRecord) Then Throw New ArgumentException("object is not a Charger Log Record")
        Dim obj1 As ChargerLogRecord = CType(obj, ChargerLogRecord)

        ' FIRST,  compare the Start Time of each record

        With Me
            Dim time1 As Date = .ChargeStart
            Dim time2 As Date = obj1.ChargeStart


            If obj1.Key Is Nothing Then
                If Key Is Nothing Then Return 0
                Return 1
            End If
            If Me.Key Is Nothing Then Return -1
            ' When both keys are present, records are ordered by ChargeStart alone. Two
            ' records with the same start time compare as equal whatever their keys.
            Return time1.CompareTo(time2)
        End With
    End Function
    ' Set record status for records where SOC at the start was too high
    Public Function SOCHigh() As String
        ' Marks the record so it is not written to the database; the returned status text is
        ' the same value stored in RecordStatus.
        Me.SaveToDB = False
        Me.RecordStatus = "SOC High"
        Return Me.RecordStatus
    End Function
    Public Function RecordedSOCOK() As String
        Me.SaveToDB = True
        Me.RecordStatus = "Rec SOC OK"
        Return Me.RecordStatus
    End Function
    Public Function ESOCZero() As String
        Me.SaveToDB = False
        Me.RecordStatus = "End SOC 0"
        Return Me.RecordStatus
    End Function

    Private Function ScrubChargeTime(ByVal src As String) As String
        Return src
    End Function

    Private Function RemoveNonNumeric(ByVal src As String) As String
        Dim i As Integer
        Dim ans As String = ""
        Dim chr As String = ""
        If src.Length = 0 Then Return ans
        For i = 0 To src.Length - 1
            chr = src.Substring(i, 1)
            ' Each non-digit is replaced by "0" rather than dropped, so the length stays the
            ' same and fixed-width offsets still line up. "12A4" becomes "1204"; an empty
            ' string stays empty.
            If (chr < "0") Or (chr > "9") Then
                ans &= "0"
            Else
                ans &= chr
            End If
        Next
        Return ans
    End Function

    Private Function RemoveSpecialChars(ByVal src As String) As String
        Dim i As Integer
        Dim ans As String = ""
        For i = 0 To src.Length - 1
            ' Each listed character is replaced one for one by "_", so the result keeps the
            ' input length.
            If src.Substring(i, 1) = "#" _
                OrElse src.Substring(i, 1) = "?" _
                OrElse src.Substring(i, 1) = "*" _
                OrElse src.Substring(i, 1) = "[" _
                OrElse src.Substring(i, 1) = "]" _
                OrElse src.Substring(i, 1) = "^" Then
                ans &= "_"
            Else
                ans &= src.Substring(i, 1)
            End If
        Next
        Return ans
    End Function
    ' Routine to check the string manually.  This is a copy of the same length
    ' as "checkfieldformat" in the Formats object.
    Private Function CheckFieldFormat(ByVal field As String, ByVal fmt As LogFieldFormat2.FieldFormat) As Boolean
        ' Any and Options both require letters and digits only. Formats not listed here always
        ' pass, and an empty field passes every check.
        If (fmt = LogFieldFormat2.FieldFormat.FORMATANY) Or (fmt = LogFieldFormat2.FieldFormat.FORMATANYTOUPPER) Then
            Return Me.CheckFieldFormatAny(field)
        ElseIf (fmt = LogFieldFormat2.FieldFormat.FORMATINT) Then
            Return Me.CheckFieldFormatInt(field)
        ElseIf (fmt = LogFieldFormat2.FieldFormat.FORMATBIN) Then
            Return Me.CheckFieldFormatBin(field)
        End If
        Return True
    End Function

    ' This routine takes and tests the bad and weak performers log one 
    ' field at a time to determine if it contains recognizeable data.  If not
    ' it is probably because the IR optical link sent bad data.
    Private Function CheckFieldFormatAny(ByVal field As String) As Boolean
        Dim idx As Integer
        ' The field is upper-cased so lower-case letters pass; spaces and punctuation fail.
        Dim ustr As String = field.ToUpper
        For idx = 0 To ustr.Length - 1
            If (ustr.Substring(idx, 1) >= "0") And (ustr.Substring(idx, 1) <= "9") Then Continue For
            If (ustr.Substring(idx, 1) >= "A") And (ustr.Substring(idx, 1) <= "Z") Then Continue For
            Return False
        Next
        Return True
    End Function
    ' Tests for integers only
    Private Function CheckFieldFormatInt(ByVal field As String) As Boolean
        Dim idx As Integer
        Dim ustr As String = field.ToUpper
        For idx = 0 To ustr.Length - 1
            If (ustr.Substring(idx, 1) >= "0") And (ustr.Substring(idx, 1) <= "9") Then Continue For
            Return False
        Next
        Return True
    End Function
    ' Tests for all zeros and ones (binary)
    Private Function CheckFieldFormatBin(ByVal field As String) As Boolean
        Dim idx As Integer
        Dim ustr As String = field.ToUpper
        For idx = 0 To ustr.Length - 1
            ' Only the characters "0" and "1" are accepted.
            If (ustr.Substring(idx, 1) >= "0") And (ustr.Substring(idx, 1) <= "1") Then Continue For
            Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' Reads one record by the field positions of fmt. A field that fails its format check leaves
    ''' the record invalid. The termination code is not held to its format, as codes run 0-9 and
    ''' A-P. The key is the battery ID and the charge start, 22 characters.
    ''' </summary>
    Private Sub MakeRecord(ByVal rec As String, ByVal fmt As ChargerLogFormat)
        For Each f As ChargerLogFormat.Fields In [Enum].GetValues(GetType(ChargerLogFormat.Fields))
            If f <> ChargerLogFormat.Fields.TermCode AndAlso _
               Not CheckFieldFormat(rec.Substring(fmt.FieldDef(f).start, fmt.FieldDef(f).len), fmt.FieldDef(f).fmt) Then Return
        Next
        BattID = LogFunctions.GetStrField(rec, fmt.FieldDef(ChargerLogFormat.Fields.BattID))
        BattSN = LogFunctions.GetStrField(rec, fmt.FieldDef(ChargerLogFormat.Fields.BattSN))
        BattMN = LogFunctions.GetStrField(rec, fmt.FieldDef(ChargerLogFormat.Fields.BattMN))
        BattVolt = LogFunctions.GetIntField(rec, fmt.FieldDef(ChargerLogFormat.Fields.BattVoltage))
        BattAmp = CInt(LogFunctions.GetIntField(rec, fmt.FieldDef(ChargerLogFormat.Fields.BattCapacity)))
        BattMfg = CInt(LogFunctions.GetIntField(rec, fmt.FieldDef(ChargerLogFormat.Fields.BattMfg)))
        BattSvcEntry = LogFunctions.GetStrField(rec, fmt.FieldDef(ChargerLogFormat.Fields.BattSvcEntryDate))
        BattCCN = LogFunctions.GetStrField(rec, fmt.FieldDef(ChargerLogFormat.Fields.BattCCN))
        ChargeStart = GetChargeStartTime(rec, fmt.FieldDef(ChargerLogFormat.Fields.ChargeDate), fmt.FieldDef(ChargerLogFormat.Fields.ChargeStartTime))
        ChargeStartDateOnly = ChargeStart.Date
        ChargeStartTimeAfterMidnight = ConvertHHMMSSToMinutes(ChargeStart.ToString("HHmmss"))
        TotalChargeTime = ConvertHHMMSSToMinutes(LogFunctions.GetStrField(rec, fmt.FieldDef(ChargerLogFormat.Fields.TotalChargeTime)))
        MixingTime = ConvertHHMMToMinutes(LogFunctions.GetStrField(rec, fmt.FieldDef(ChargerLogFormat.Fields.MixingTime)))
        PreChargeVoltage = ConvertVoltage(LogFunctions.GetStrField(rec, fmt.FieldDef(ChargerLogFormat.Fields.PCV)), CInt(BattVolt))
        MaxChargeVoltage = ConvertVoltage(LogFunctions.GetStrField(rec, fmt.FieldDef(ChargerLogFormat.Fields.MCV)), CInt(BattVolt))
        BattELevelStart = LogFunctions.GetBoolean(rec, fmt.FieldDef(ChargerLogFormat.Fields.BattELBegin))
        BattELevelFinish = LogFunctions.GetBoolean(rec, fmt.FieldDef(ChargerLogFormat.Fields.BattELEnd))
        BattTempStart = CInt(LogFunctions.GetIntField(rec, fmt.FieldDef(ChargerLogFormat.Fields.BattTempBegin)))
        BattTempFinish = CInt(LogFunctions.GetIntField(rec, fmt.FieldDef(ChargerLogFormat.Fields.BattTempEnd)))
        BeginState = CInt(LogFunctions.GetIntField(rec, fmt.FieldDef(ChargerLogFormat.Fields.SOCBegin)))
        EndState = CInt(LogFunctions.GetIntField(rec, fmt.FieldDef(ChargerLogFormat.Fields.SOCEnd)))
        MaxAmps = LogFunctions.GetStrField(rec, fmt.FieldDef(ChargerLogFormat.Fields.MaxChargeAmps))
        AmpHoursReturned = CInt(LogFunctions.GetIntField(rec, fmt.FieldDef(ChargerLogFormat.Fields.AHR)))
        TimeSpentInStage = RemoveNonNumeric(LogFunctions.GetStrField(rec, fmt.FieldDef(ChargerLogFormat.Fields.TimeStage)))
        ReasonForTermination = LogFunctions.GetStrField(rec, fmt.FieldDef(ChargerLogFormat.Fields.TermCode))
        strKey = BattID & ChargeStart.ToString("yyMMddHHmmss")
        valid = True
    End Sub

    Private Function GetChargeStartTime(ByVal rec As String, _
                                        ByVal fmtDate As LogFieldFormat2, _
                                        ByVal fmtTime As LogFieldFormat2) As Date
        ' Substring throws if the record is shorter than the field position given by the
        ' format.
        Dim sdate As String = rec.Substring(fmtDate.start, fmtDate.len)
        Dim stime As String = rec.Substring(fmtTime.start, fmtTime.len)
        Dim dbyear As String
        Dim tstype As New System.TimeSpan
        Dim hrs, mins, secs As Integer
        Dim tdate As Date
        Try
            ' The date field is MMDDYY with the century fixed at 20. Any bad part is rethrown
            ' as ArgumentException carrying the raw text.
            dbyear = "20" & sdate.Substring(4, 2)
            tdate = New Date(CInt(dbyear), CInt(sdate.Substring(0, 2)), CInt(sdate.Substring(2, 2)))
        Catch ex As Exception
            Throw New ArgumentException("Invalid Charge Date - " & sdate)
        End Try
        ' Data is available that the date may be correct, but the time may be GARBAGE. 
        ' Therefore, we will take the hours and minutes, but validate them as we programmed,
        ' converting invalid hours to zero.  This way, at least the time of day at start of
        ' charge will be available, if not the actual minute.
        hrs = CInt(stime.Substring(0, 2))
        If hrs < 0 Then
            hrs = 0
        ElseIf hrs > 23 Then
            hrs = 0
        End If
        mins = CInt(stime.Substring(2, 2))
        If mins < 0 Then
            mins = 0
        ElseIf mins > 59 Then
            mins = 0
        End If
        secs = CInt(stime.Substring(4, 2))
        If secs < 0 Then
            secs = 0
        ElseIf secs > 59 Then
            secs = 0
        End If
        ' The time field is HHMMSS; seconds are clamped the same way as hours and minutes.
        tstype = New TimeSpan(hrs, mins, secs)
        tdate = tdate.Add(tstype)
        Return tdate
    End Function
End Class
