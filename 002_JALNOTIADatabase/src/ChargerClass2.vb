' Reads fixed-width charger log uploads, one header line and then one 119-character charge record
' per line. ChargerHeader2 pulls the firmware version, charger ID, upload stamp and counts from
' the header. The firmware version decides which counts are read and at which offsets.
' ChargerLogFormat2 holds the offset, length and character class of each record field.
' ChargerLogRecord2 checks every field against that table before decoding any of them into typed
' members, a sort key and stage times; it also offers state-of-charge arithmetic. MergeResults and
' DateTimeFields2 carry per-file tallies and a combined date and time.
Imports JALNOTIA.Communications
Imports JALNOTIA.General

''' <summary>
''' Describes one field of a fixed-width record: its length, the class of characters it may hold,
''' and its zero-based start offset, used directly with Substring.
''' </summary>
Public Class LogFieldFormat2
    Public len As Integer
    Public fmt As FieldFormat
    Public start As Integer
    Public Sub New(ByVal l As Integer, ByVal f As FieldFormat, ByVal s As Integer)
        len = l
        fmt = f
        start = s
    End Sub

    ''' <summary>
    ''' Only FORMATANY, FORMATANYTOUPPER, FORMATINT and FORMATBIN are enforced by
    ''' ChargerLogRecord2.CheckFieldFormat; every other value passes unchecked.
    ''' </summary>
    Public Enum FieldFormat
        FORMATANY = 1
        FORMATINT = 2
        FORMATBIN = 3
        FORMATBDXDATE = 4
        FORMATBDXTIME = 5
        FORMATBDXNUM = 6
        FORMATBDXFIXED = 7
        FORMATHEXNUM = 8
        FORMATANYTOUPPER = 9
    End Enum
End Class

''' <summary>
''' Per-file tally of a merge: the counts start at zero, and MergeDate is taken when the object is
''' constructed, not when the merge ends.
''' </summary>
Public Class MergeResults
    Public FileName As String = ""
    Public FilePath As String = ""
    Public DeviceType As String = ""
    Public DeviceName As String = ""
    Public Status As String = ""
    Public Records As Integer = 0
    Public Added As Integer = 0
    Public Failed As Integer = 0
    Public Skipped As Integer = 0
    Public Errors As New Collection
    Public MergeDate As DateTime = DateTime.Now

    ''' <summary>
    ''' One failed entry: the event time and type it belonged to, and the message.
    ''' </summary>
    Public Class ErrorRecord
        Public EvDate As DateTime = Nothing
        Public EvType As String = ""
        Public ErrMessage As String = ""

        Public Sub New(ByVal evd As DateTime, ByVal evt As String, ByVal ec As String)
            EvDate = evd
            EvType = evt
            ErrMessage = ec
        End Sub
    End Class

    Public Sub New(ByVal fn As String, ByVal fp As String, ByVal dt As String)
        FileName = fn
        FilePath = fp
        DeviceType = dt
    End Sub
End Class

''' <summary>
''' Splits a record's start into a date-only part, minutes after midnight, and their sum. Both parts
''' are read through LogFunctions with the given field formats.
''' </summary>
Public Class DateTimeFields2
    Public Start As DateTime
    Public StartDateOnly As DateTime
    Public StartMinutesAfterMidnight As Integer

    Public Sub New(ByVal rec As String, ByVal df As LogFieldFormat2, ByVal tf As LogFieldFormat2)
        Dim ts As TimeSpan

        StartDateOnly = LogFunctions.GetBDXDate(rec, df)
        StartMinutesAfterMidnight = LogFunctions.GetBDXTimeMinutes(rec, tf)
        ' Whole minutes only, so any seconds the time field holds are not carried into Start.
        ts = New TimeSpan(0, StartMinutesAfterMidnight, 0)
        Start = StartDateOnly.Add(ts)
    End Sub
End Class

Public Class ChargerHeader2
    ''' <summary>
    ''' A line longer than this is taken to be a charge record rather than a header (see
    ''' LoadFromHeader).
    ''' </summary>
    Const MAXHEADERLENGTH As Integer = 76

    Private chargerdesc As String = ""
    Public FirmwareVersion As String = "0000"
    Private cid As String = "----------"
    Private upDate As String = "010100"
    Private upTime As String = "010100"
    Private recs As Integer = 0
    Private errs As Integer = 0
    Private cutoff As Integer = 0
    ''' <summary>
    ''' True only once a line no longer than MAXHEADERLENGTH has been parsed as a header, whether or
    ''' not the parse succeeded.
    ''' </summary>
    Private recused As Boolean = False

    Public ReadOnly Property Description() As String
        Get
            Return chargerdesc
        End Get
    End Property

    Public ReadOnly Property HeaderRecUsed() As Boolean
        Get
            Return recused
        End Get
    End Property

    Public Sub New()
    End Sub

    Public Sub New(ByVal rec As String)
        LoadFromHeader(rec)
    End Sub

    ''' <summary>
    ''' Fills the header fields from one line, choosing a layout by the first four characters. Parse
    ''' errors are swallowed, so a short or malformed line leaves each field at whatever it held
    ''' before the failing step.
    ''' </summary>
    Public Sub LoadFromHeader(ByVal rec As String)
        Dim cval As Integer
        Dim invalidversion As Boolean

        ' A line too long for a header still yields a charger ID from its first 10 characters. The
        ' upload date and time become the current clock in the same MMddyy and HHmmss text layout
        ' the header uses, and recused stays False.
        If rec.Length > MAXHEADERLENGTH Then
            Dim dt As DateTime

            dt = DateTime.Now
            upDate = dt.ToString("MMddyy")
            upTime = dt.ToString("HHmmss")
            cid = rec.Substring(0, 10)
        Else
            Try
                cval = 0
                invalidversion = False

                ' Characters 0-3 are the firmware version; if they parse as a number the newer
                ' layout at offsets 26-37 is used, otherwise the letter-prefixed version string
                ' picks the layout.
                FirmwareVersion = rec.Substring(0, 4)
                Try
                    cval = Convert.ToInt32(FirmwareVersion)
                Catch ex As Exception
                    invalidversion = True
                End Try
                ' Layout common to every version: charger ID at 4-13, upload date MMddyy at 14-19,
                ' upload time at 20-25.
                cid = rec.Substring(4, 10)
                upDate = rec.Substring(14, 6)
                upTime = rec.Substring(20, 6)
                chargerdesc = "Express Series"

                If invalidversion Then
                    Select Case FirmwareVersion
                        Case "A001"
                        ' These versions keep two-digit counts: errors at 26-27, records at 28-29,
                        ' and no cutoff temperature.
                        Case "A002", "A003", "A004"
                            recs = Convert.ToInt32(rec.Substring(28, 2))
                            errs = Convert.ToInt32(rec.Substring(26, 2))
                        ' Four-digit layout: errors at 26-29, records at 30-33, cutoff temperature
                        ' at 34-37. The version only changes the description text.
                        Case "A005", "A006"
                            chargerdesc = "UniMax"
                            recs = Convert.ToInt32(rec.Substring(30, 4))
                            errs = Convert.ToInt32(rec.Substring(26, 4))
                            cutoff = Convert.ToInt32(rec.Substring(34, 4))
                        Case "A007", "A008"
                            chargerdesc = "TwinMax"
                            recs = Convert.ToInt32(rec.Substring(30, 4))
                            errs = Convert.ToInt32(rec.Substring(26, 4))
                            cutoff = Convert.ToInt32(rec.Substring(34, 4))
                        Case "A010", "A011"
                            chargerdesc = "Express Uni"
                            recs = Convert.ToInt32(rec.Substring(30, 4))
                            errs = Convert.ToInt32(rec.Substring(26, 4))
                            cutoff = Convert.ToInt32(rec.Substring(34, 4))
                        Case "A012", "A013"
                            chargerdesc = "Express Twin"
                            recs = Convert.ToInt32(rec.Substring(30, 4))
                            errs = Convert.ToInt32(rec.Substring(26, 4))
                            cutoff = Convert.ToInt32(rec.Substring(34, 4))
                        ' A001 and unrecognised versions read no counts, so Records, Errors and
                        ' CutoffTemp keep their earlier values, zero for a new object.
                        Case Else
                            ' unknown firmware type
                    End Select
                Else
                    ' A numeric version uses the same four-digit layout as A005-A013 and keeps the
                    ' "Express Series" description.
                    recs = Convert.ToInt32(rec.Substring(30, 4))
                    errs = Convert.ToInt32(rec.Substring(26, 4))
                    cutoff = Convert.ToInt32(rec.Substring(34, 4))
                End If
            Catch ex As Exception
            End Try
            ' Set even when the Try above failed part-way, so HeaderRecUsed says only that the
            ' line was treated as a header.
            recused = True
        End If
    End Sub

    ''' <summary>
    ''' Builds the upload moment from UploadDate (MMddyy) and UploadTime (HHmm, seconds ignored).
    ''' Any parse or range failure returns DateTime(0), the earliest DateTime, which callers can
    ''' test for.
    ''' </summary>
    Public Function UploadDateTime() As DateTime
        Dim sm, sd, sh, smin As Integer
        Dim syy As Integer
        Dim dt As DateTime

        Try
            ' The two-digit year always lands in 2000-2099.
            syy = Convert.ToInt32(UploadDate.Substring(4, 2)) + 2000
            sm = Convert.ToInt32(UploadDate.Substring(0, 2))
            sd = Convert.ToInt32(UploadDate.Substring(2, 2))
            sh = Convert.ToInt32(UploadTime.Substring(0, 2))
            smin = Convert.ToInt32(UploadTime.Substring(2, 2))
            dt = New DateTime(syy, sm, sd, sh, smin, 0)
        Catch ex As Exception
            dt = New DateTime(0)
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Replaces the charger ID when it differs; the result is the same as assigning Id directly.
    ''' </summary>
    Public Sub UpdateChargerID(ByVal Id As String)
        If cid = Id Then
        Else
            cid = Id
        End If
    End Sub
    Public ReadOnly Property Chargerid() As String
        Get
            Return cid
        End Get
    End Property
    Public ReadOnly Property UploadDate() As String
        Get
            Return upDate
        End Get
    End Property
    Public ReadOnly Property UploadTime() As String
        Get
            Return upTime
        End Get
    End Property
    Public ReadOnly Property Version() As String
        Get
            Return FirmwareVersion
        End Get
    End Property
    Public ReadOnly Property Records() As Integer
        Get
            Return recs
        End Get
    End Property
    Public ReadOnly Property Errors() As Integer
        Get
            Return errs
        End Get
    End Property
    Public ReadOnly Property CutoffTemp() As Integer
        Get
            Return cutoff
        End Get
    End Property
End Class

Public Class ChargerLogFormat2
    ''' <summary>
    ''' Visual Basic Collection, so items are 1-based. The Fields enum starts at 1 so each enum
    ''' value selects the item added in that position.
    ''' </summary>
    Private fmt As New Collection ' List of log fields and formats
    Public ReadOnly Property RecordLength() As Integer
        Get
            ' Equals the end of the last field, which starts at 118 with length 1.
            Return 119
        End Get
    End Property
    Public ReadOnly Property DEFAULTTERMINATIONCODE() As String
        Get
            Return "0"
        End Get
    End Property

    Public Sub New()
        Dim fld As LogFieldFormat2

        ' Offsets are zero-based and follow one another, except characters 65-70, which no field
        ' reads.
        fld = New LogFieldFormat2(10, LogFieldFormat2.FieldFormat.FORMATANYTOUPPER, 0)
        fmt.Add(fld)                                ' 0 BattID
        fld = New LogFieldFormat2(10, LogFieldFormat2.FieldFormat.FORMATANYTOUPPER, 10)
        fmt.Add(fld)                                ' 1 BattSN
        fld = New LogFieldFormat2(8, LogFieldFormat2.FieldFormat.FORMATANY, 20)
        fmt.Add(fld)                                ' 2 BattMN MMYY
        fld = New LogFieldFormat2(2, LogFieldFormat2.FieldFormat.FORMATINT, 28)
        fmt.Add(fld)                                ' 3 BattVoltage
        fld = New LogFieldFormat2(4, LogFieldFormat2.FieldFormat.FORMATINT, 30)
        fmt.Add(fld)                                ' 4 BattCapacity
        fld = New LogFieldFormat2(2, LogFieldFormat2.FieldFormat.FORMATINT, 34)
        fmt.Add(fld)                                ' 5 BattMfg
        fld = New LogFieldFormat2(6, LogFieldFormat2.FieldFormat.FORMATINT, 36)
        fmt.Add(fld)                                ' 6 BattSvcEntryDate YYMMDD
        fld = New LogFieldFormat2(5, LogFieldFormat2.FieldFormat.FORMATINT, 42)
        fmt.Add(fld)                                ' 7 BattCCNumber
        fld = New LogFieldFormat2(6, LogFieldFormat2.FieldFormat.FORMATINT, 47)
        fmt.Add(fld)                                ' 8 ChargeDate MMDDYY
        fld = New LogFieldFormat2(6, LogFieldFormat2.FieldFormat.FORMATINT, 53)
        fmt.Add(fld)                                ' 9 ChargeStartTime HHMMSS
        fld = New LogFieldFormat2(6, LogFieldFormat2.FieldFormat.FORMATINT, 59)
        fmt.Add(fld)                                ' 10 TotalChargeTime HHMMSS
        fld = New LogFieldFormat2(3, LogFieldFormat2.FieldFormat.FORMATINT, 71)
        fmt.Add(fld)                                ' 11 PriorChargeVoltage
        fld = New LogFieldFormat2(3, LogFieldFormat2.FieldFormat.FORMATINT, 74)
        fmt.Add(fld)                                ' 12 MaxChargeVoltage
        fld = New LogFieldFormat2(1, LogFieldFormat2.FieldFormat.FORMATBIN, 77)
        fmt.Add(fld)                                ' 13 BattElevel at start 0 or 1
        fld = New LogFieldFormat2(1, LogFieldFormat2.FieldFormat.FORMATBIN, 78)
        fmt.Add(fld)                                ' 14 BattElevel at finish 0 or 1
        fld = New LogFieldFormat2(3, LogFieldFormat2.FieldFormat.FORMATINT, 79)
        fmt.Add(fld)                                ' 15 BattTemp at start
        fld = New LogFieldFormat2(3, LogFieldFormat2.FieldFormat.FORMATINT, 82)
        fmt.Add(fld)                                ' 16 BattTemp at finish
        fld = New LogFieldFormat2(3, LogFieldFormat2.FieldFormat.FORMATINT, 85)
        fmt.Add(fld)                                ' 17 Beginning State
        fld = New LogFieldFormat2(3, LogFieldFormat2.FieldFormat.FORMATINT, 88)
        fmt.Add(fld)                                ' 18 Ending State
        fld = New LogFieldFormat2(3, LogFieldFormat2.FieldFormat.FORMATINT, 91)
        fmt.Add(fld)                                ' 19 Ah returned
        fld = New LogFieldFormat2(4, LogFieldFormat2.FieldFormat.FORMATINT, 94)
        fmt.Add(fld)                                ' 20 Time spent in stage (restart after each interruption)
        fld = New LogFieldFormat2(20, LogFieldFormat2.FieldFormat.FORMATANY, 98)
        fmt.Add(fld)                                ' 21 Reason for termination
        fld = New LogFieldFormat2(1, LogFieldFormat2.FieldFormat.FORMATINT, 118)
        fmt.Add(fld)                                ' 22 Max Amps
    End Sub

    ''' <summary>
    ''' Default property, so fmt(Fields.X) returns the Xth field added; for example, TermCode (23)
    ''' gives the 1-character field at 118, and TimeStage (22) the 20 characters at 98.
    ''' </summary>
    Default Public ReadOnly Property FieldDef(ByVal idx As Fields) As LogFieldFormat2
        Get
            Return CType(fmt(idx), LogFieldFormat2)
        End Get
    End Property

    ''' <summary>
    ''' Order matters: each value is the 1-based position of its field in the constructor's list, so
    ''' inserting a member or a field shifts every later lookup.
    ''' </summary>
    Public Enum Fields
        BattID = 1
        BattSN
        BattMN
        BattVoltage
        BattCapacity
        BattMfg
        BattSvcEntryDate
        BattCCN
        ChargeDate
        ChargeStartTime
        TotalChargeTime
        PCV
        MCV
        BattELBegin
        BattELEnd
        BattTempBegin
        BattTempEnd
        SOCBegin
        SOCEnd
        MaxChargeAmps
        AHR
        TimeStage
        TermCode
    End Enum
End Class

Partial Public Class ChargerLogRecord2
    Implements IComparable
    Public BattID As String
    Public BattSN As String
    Public BattMN As String
    ''' <summary>
    ''' Holds the integer from GetIntField as text; ConvertVoltage converts it back to a number
    ''' implicitly.
    ''' </summary>
    Public BattVolt As String
    Public BattAmp As Integer
    Public BattMfg As Integer
    Public BattSvcEntry As String
    Public BattCCN As String
    Public ChargeStartDateOnly As DateTime
    Public ChargeStart As DateTime
    Public ChargeStartTimeAfterMidnight As Integer

    Public TotalChargeTime As Integer
    Public PreChargeVoltage As Single
    Public BattELevelStart As Boolean
    Public BattELevelFinish As Boolean
    Public BattTempStart As Integer
    Public MaxChargeVoltage As Single
    Public BattTempFinish As Integer
    Public BeginState As Integer
    Public EndState As Integer
    Public AmpHoursReturned As Integer
    Public TimeSpentInStage As String
    Public ReasonForTermination As String
    Public MaxAmps As String


    Public iSOCCalc As Integer
    Public iESOCCalc As Integer

    Public BeginSOCUsed As Integer
    ''' <summary>
    ''' Cleared by SOCHigh and ESOCZero, set again by RecordedSOCOK; nothing else here changes it.
    ''' </summary>
    Public SaveToDB As Boolean = True
    Public RecordStatus As String
    Private strKey As String
    ''' <summary>
    ''' Stays False unless MakeRecord runs to its end.
    ''' </summary>
    Private valid As Boolean = False
    Private DefaultCapacity As Integer = 0

    Public ReadOnly Property IsValid() As Boolean
        Get
            Return valid
        End Get
    End Property

    Public ReadOnly Property StartSOCRecorded() As Integer
        Get
            Return BeginState
        End Get
    End Property

    ''' <summary>
    ''' Any exception while decoding, such as a line shorter than 119 characters or a bad charge
    ''' date, is caught here, leaving an invalid record instead of failing the caller.
    ''' </summary>
    Public Sub New(ByVal rec As String, ByVal fmt As ChargerLogFormat2)
        Try
            MakeRecord(rec, fmt)
        Catch ex As Exception
            valid = False
        End Try
    End Sub

    Public ReadOnly Property Key() As String
        Get
            Return strKey
        End Get
    End Property

    ''' <summary>
    ''' Maps a termination code to a number: digit strings give their value ("7" gives 7), the
    ''' single capitals A-P give 10-25, and anything else, lower case, blank or other letters, gives
    ''' 0.
    ''' </summary>
    Public Function idxReasonForTermination(ByVal rec As String) As Integer
        Dim rtn As Integer

        Try
            rtn = Convert.ToInt32(rec)
        Catch ex As Exception
            Select Case rec
                Case "A"
                    rtn = 10
                Case "B"
                    rtn = 11
                Case "C"
                    rtn = 12
                Case "D"
                    rtn = 13
                Case "E"
                    rtn = 14
                Case "F"
                    rtn = 15
                Case "G"
                    rtn = 16
                Case "H"
                    rtn = 17
                Case "I"
                    rtn = 18
                Case "J"
                    rtn = 19
                Case "K"
                    rtn = 20
                Case "L"
                    rtn = 21
                Case "M"
                    rtn = 22
                Case "N"
                    rtn = 23
                Case "O"
                    rtn = 24
                Case "P"
                    rtn = 25
                Case Else
                    rtn = 0
            End Select
        End Try

        Return rtn
    End Function
    ''' <summary>
    ''' Parses a three-digit voltage reading. For batteries under 80 volts the reading is in tenths,
    ''' so "245" with a 24-volt battery gives 24.5, while with an 80-volt battery it stays 245.
    ''' Unparseable text gives 0.
    ''' </summary>
    Private Function ConvertVoltage(ByVal strval As String, ByVal bv As Integer) As Single
        Dim svolt As Single

        Try
            svolt = Convert.ToSingle(strval)
            If bv < 80 Then
                svolt /= 10.0
            End If
            Return svolt
        Catch ex As Exception
            Return 0
        End Try

    End Function
    ''' <summary>
    ''' Reads stage idx from TimeSpentInStage as four HHMM digits starting at idx*4 and returns
    ''' minutes; for example, "0130" gives 90. Five stages (0-4) fill the 20 characters. A missing
    ''' or short string returns -1.
    ''' </summary>
    Private Function ConvertStage(ByVal idx As Integer) As Integer
        Try
            Dim stagetime As Integer = Convert.ToInt32(TimeSpentInStage.Substring(idx * 4, 2)) * 60 + _
            Convert.ToInt32(TimeSpentInStage.Substring((idx * 4) + 2, 2))
            Return stagetime
        Catch ex As Exception
            Return -1
        End Try
    End Function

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


    ''' <summary>
    ''' Rebuilds the charge start as an OLE Automation date: whole days since the 1899-12-30 base
    ''' plus minutes/1440. For example, 750 minutes adds 0.5208 day, which is 12:30. Seconds are
    ''' lost through the minute rounding.
    ''' </summary>
    Public ReadOnly Property DBFormatChargeDateTimeSave() As DateTime
        Get
            Try
                Dim refDate As New DateTime(1899, 12, 30)
                ' ChargeStartDateOnly is at midnight, so TotalDays is already whole and CInt does
                ' not shift the day.
                Dim days As Integer = CInt(ChargeStartDateOnly.Subtract(refDate).TotalDays)
                Dim dbl As Double = Convert.ToDouble(days)
                Dim timevalue As Integer = ChargeStartTimeAfterMidnight
                Dim ts As Double = Convert.ToDouble(timevalue)
                ' ChargeStartTimeAfterMidnight can be 1440 when the time is 23:59:30 or later,
                ' which here moves the result to midnight of the next day.
                ts /= 1440
                dbl += ts
                Return DateTime.FromOADate(dbl)
            Catch ex As Exception
                ' Fallback is the OLE base date itself.
                Return DateTime.FromOADate(0)
            End Try

        End Get
    End Property

    ''' <summary>
    ''' "0230" gives 150. Throws if the text is shorter than four characters or not numeric.
    ''' </summary>
    Public Shared Function ConvertHHMMToMinutes(ByVal fld As String) As Integer
        Return Convert.ToInt32(fld.Substring(0, 2)) * 60 + Convert.ToInt32(fld.Substring(2, 2))
    End Function

    ''' <summary>
    ''' End state of charge = start + (amp-hours returned / capacity) * eff. For example, start 20,
    ''' 300 Ah, capacity 600, eff 100 gives 20 + 0.5*100 = 70.
    ''' </summary>
    Public Shared Function CalcESOC(ByVal ssoc As Integer, ByVal ahr As Integer, _
           ByVal cap As Integer, ByVal eff As Integer) As Integer
        Dim psoc, iahr, icap As Double
        Dim esoc As Double
        Dim esocint As Integer

        iahr = Convert.ToDouble(ahr)
        icap = Convert.ToDouble(cap)
        psoc = Convert.ToDouble(ssoc)
        ' Arithmetic is in Double, so a zero capacity gives infinity or NaN instead of an
        ' exception.
        esoc = psoc + ((iahr / icap) * eff)
        Try
            ' Convert.ToInt32 rounds halves to the even number (70.5 gives 70) and throws on
            ' infinity or NaN, which turns into -1.
            esocint = Convert.ToInt32(esoc)
        Catch ex As Exception
            esocint = -1
        End Try
        Return esocint
    End Function

    ''' <summary>
    ''' Inverse of CalcESOC: end 70, 300 Ah, capacity 600, eff 100 gives 70 - 50 = 20, with the same
    ''' rounding and -1 on overflow.
    ''' </summary>
    Public Shared Function CalcSOC(ByVal esoc As Integer, ByVal ahr As Integer, _
           ByVal cap As Integer, ByVal eff As Integer) As Integer
        Dim esc, iahr, icap As Double
        Dim psoc As Double
        Dim psocint As Integer

        esc = Convert.ToDouble(esoc)
        iahr = Convert.ToDouble(ahr)
        icap = Convert.ToDouble(cap)
        psoc = esc - ((iahr / icap) * eff)
        Try
            psocint = Convert.ToInt32(psoc)
        Catch ex As Exception
            psocint = -1
        End Try
        Return psocint
    End Function

    ''' <summary>
    ''' Only the end value is tested; startSOC has no effect on the result.
    ''' </summary>
    Public Shared Function ValidSOC(ByVal startSOC As Integer, ByVal endSOC As Integer) As Boolean
        If endSOC = 0 Then    ' log is not complete
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Converts HHMMSS text to minutes, rounding seconds of 30 or more up one minute: "013045"
    ''' gives 91. Hours are not bounded, so "990000" gives 5940.
    ''' </summary>
    Public Shared Function ConvertHHMMSSToMinutes(ByVal fld As String) As Integer
        ConvertHHMMSSToMinutes = Convert.ToInt32(fld.Substring(0, 2)) * 60 + _
            Convert.ToInt32(fld.Substring(2, 2))
        If Convert.ToInt32(fld.Substring(4, 2)) > 29 Then
            ConvertHHMMSSToMinutes += 1
        End If
    End Function

    ''' <summary>
    ''' Orders records by charge start. Records without a key, those whose decode stopped early,
    ''' sort before every keyed record and equal each other.
    ''' </summary>
    Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
        If TypeOf obj Is ChargerLogRecord2 Then
            Dim d1, d2 As DateTime
            Dim r As ChargerLogRecord2 = CType(obj, ChargerLogRecord2)

            d1 = ChargeStart
            d2 = r.ChargeStart
            If r.Key Is Nothing Then
                If Key Is Nothing Then
                    Return 0
                Else
                    Return 1
                End If
            Else
                If Key Is Nothing Then
                    Return -1
                Else
                    ' Keyed records with the same start compare equal whatever their battery IDs.
                    Return (d1.CompareTo(d2))
                End If
            End If
        Else
            ' Comparing with anything other than a ChargerLogRecord2 fails instead of returning an
            ' order.
            Throw New ArgumentException("object is not a Charger Log Record")
        End If
    End Function

    ''' <summary>
    ''' Marks the record as not to be saved and returns the status text it stored; RecordedSOCOK and
    ''' ESOCZero follow the same pattern.
    ''' </summary>
    Public Function SOCHigh() As String
        SaveToDB = False
        Me.RecordStatus = "SOC High"
        Return RecordStatus
    End Function

    Public Function RecordedSOCOK() As String
        SaveToDB = True
        RecordStatus = "Rec SOC OK"
        Return RecordStatus
    End Function

    Public Function ESOCZero() As String
        SaveToDB = False
        RecordStatus = "End SOC 0"
        Return RecordStatus
    End Function

    Private Function ScrubChargeTime(ByVal src As String) As String
        Return src
    End Function

    ''' <summary>
    ''' Replaces each non-digit with "0" so the length stays the same; for example, "01A5" becomes
    ''' "0105". This keeps ConvertStage's four-character offsets in line.
    ''' </summary>
    Private Function RemoveNonNumeric(ByVal src As String) As String
        Dim i As Integer
        Dim rtn As String = ""
        Dim ch As String = ""

        If src.Length = 0 Then
            Return rtn
        End If
        For i = 0 To src.Length - 1
            ch = src.Substring(i, 1)
            If ch < "0" Or ch > "9" Then
                rtn &= "0"
            Else
                rtn &= ch
            End If
        Next
        Return rtn
    End Function

    ''' <summary>
    ''' Replaces each of # ? * [ ] ^ with an underscore, character for character, so the length is
    ''' unchanged.
    ''' </summary>
    Private Function RemoveSpecialChars(ByVal src As String) As String
        Dim i As Integer
        Dim rtn As String = ""

        For i = 0 To src.Length - 1
            If src.Substring(i, 1) = "#" OrElse src.Substring(i, 1) = "?" OrElse _
               src.Substring(i, 1) = "*" OrElse src.Substring(i, 1) = "[" OrElse _
               src.Substring(i, 1) = "]" OrElse src.Substring(i, 1) = "^" Then
                rtn &= "_"
            Else
                rtn &= src.Substring(i, 1)
            End If
        Next
        Return rtn
    End Function

    ''' <summary>
    ''' Chooses the character check by field format; formats without a checker return True.
    ''' </summary>
    Private Function CheckFieldFormat(ByVal field As String, ByVal fmt As LogFieldFormat2.FieldFormat) As Boolean
        If fmt = LogFieldFormat2.FieldFormat.FORMATANY Or fmt = LogFieldFormat2.FieldFormat.FORMATANYTOUPPER Then
            Return CheckFieldFormatAny(field)
        ElseIf fmt = LogFieldFormat2.FieldFormat.FORMATINT Then
            Return CheckFieldFormatInt(field)
        ElseIf fmt = LogFieldFormat2.FieldFormat.FORMATBIN Then
            Return CheckFieldFormatBin(field)
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Letters and digits only, either case since the text is uppercased first. A space anywhere,
    ''' padding included, fails the field. An empty field passes.
    ''' </summary>
    Private Function CheckFieldFormatAny(ByVal field As String) As Boolean
        Dim i As Integer
        Dim ufield As String = field.ToUpper()

        For i = 0 To ufield.Length - 1
            If ufield.Substring(i, 1) >= "0" And ufield.Substring(i, 1) <= "9" Then
            ElseIf ufield.Substring(i, 1) >= "A" And ufield.Substring(i, 1) <= "Z" Then
            Else
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Digits only, so a sign, decimal point or space fails the field.
    ''' </summary>
    Private Function CheckFieldFormatInt(ByVal field As String) As Boolean
        Dim i As Integer
        Dim ufield As String = field.ToUpper()

        For i = 0 To ufield.Length - 1
            If ufield.Substring(i, 1) >= "0" And ufield.Substring(i, 1) <= "9" Then
            Else
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Each character must be 0 or 1; an empty field passes.
    ''' </summary>
    Private Function CheckFieldFormatBin(ByVal field As String) As Boolean
        Dim i As Integer
        Dim ufield As String = field.ToUpper()

        For i = 0 To ufield.Length - 1
            If ufield.Substring(i, 1) >= "0" And ufield.Substring(i, 1) <= "1" Then
            Else
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Reads one record by the field positions of fmt. A field that fails its format check leaves
    ''' the record invalid. The termination code is not held to its format, as codes run 0-9 and
    ''' A-P (idxReasonForTermination). The key is the battery ID and the charge start, 22 characters.
    ''' </summary>
    Private Sub MakeRecord(ByVal rec As String, ByVal fmt As ChargerLogFormat2)
        ' Every field is checked before any is decoded, so a failed check returns with all members
        ' at their defaults and valid False.
        For Each f As ChargerLogFormat2.Fields In [Enum].GetValues(GetType(ChargerLogFormat2.Fields))
            ' Substring throws when the line is shorter than a field's end; the constructor turns
            ' that into an invalid record.
            If f <> ChargerLogFormat2.Fields.TermCode AndAlso _
               Not CheckFieldFormat(rec.Substring(fmt(f).start, fmt(f).len), fmt(f).fmt) Then Return
        Next
        BattID = LogFunctions.GetStrField(rec, fmt(ChargerLogFormat2.Fields.BattID))
        BattSN = LogFunctions.GetStrField(rec, fmt(ChargerLogFormat2.Fields.BattSN))
        BattMN = LogFunctions.GetStrField(rec, fmt(ChargerLogFormat2.Fields.BattMN))
        BattVolt = LogFunctions.GetIntField(rec, fmt(ChargerLogFormat2.Fields.BattVoltage))
        BattAmp = LogFunctions.GetIntField(rec, fmt(ChargerLogFormat2.Fields.BattCapacity))
        BattMfg = LogFunctions.GetIntField(rec, fmt(ChargerLogFormat2.Fields.BattMfg))
        BattSvcEntry = LogFunctions.GetStrField(rec, fmt(ChargerLogFormat2.Fields.BattSvcEntryDate))
        BattCCN = LogFunctions.GetStrField(rec, fmt(ChargerLogFormat2.Fields.BattCCN))
        ' Raises ArgumentException for an impossible date, which also ends up as an invalid
        ' record.
        ChargeStart = GetChargeStartTime(rec, fmt(ChargerLogFormat2.Fields.ChargeDate), fmt(ChargerLogFormat2.Fields.ChargeStartTime))
        ChargeStartDateOnly = ChargeStart.Date
        ' Formats the already-clamped time back to HHmmss so the minutes use the same seconds
        ' rounding as TotalChargeTime.
        ChargeStartTimeAfterMidnight = ConvertHHMMSSToMinutes(ChargeStart.ToString("HHmmss"))
        TotalChargeTime = ConvertHHMMSSToMinutes(LogFunctions.GetStrField(rec, fmt(ChargerLogFormat2.Fields.TotalChargeTime)))
        PreChargeVoltage = ConvertVoltage(LogFunctions.GetStrField(rec, fmt(ChargerLogFormat2.Fields.PCV)), BattVolt)
        MaxChargeVoltage = ConvertVoltage(LogFunctions.GetStrField(rec, fmt(ChargerLogFormat2.Fields.MCV)), BattVolt)
        BattELevelStart = LogFunctions.GetBoolean(rec, fmt(ChargerLogFormat2.Fields.BattELBegin))
        BattELevelFinish = LogFunctions.GetBoolean(rec, fmt(ChargerLogFormat2.Fields.BattELEnd))
        BattTempStart = LogFunctions.GetIntField(rec, fmt(ChargerLogFormat2.Fields.BattTempBegin))
        BattTempFinish = LogFunctions.GetIntField(rec, fmt(ChargerLogFormat2.Fields.BattTempEnd))
        BeginState = LogFunctions.GetIntField(rec, fmt(ChargerLogFormat2.Fields.SOCBegin))
        EndState = LogFunctions.GetIntField(rec, fmt(ChargerLogFormat2.Fields.SOCEnd))
        MaxAmps = LogFunctions.GetStrField(rec, fmt(ChargerLogFormat2.Fields.MaxChargeAmps))
        AmpHoursReturned = LogFunctions.GetIntField(rec, fmt(ChargerLogFormat2.Fields.AHR))
        ' Stage text passed the letters-and-digits check, so any letter in it becomes 0 here
        ' before ConvertStage reads it.
        TimeSpentInStage = RemoveNonNumeric(LogFunctions.GetStrField(rec, fmt(ChargerLogFormat2.Fields.TimeStage)))
        ' Kept as raw text; idxReasonForTermination turns it into a number when needed.
        ReasonForTermination = LogFunctions.GetStrField(rec, fmt(ChargerLogFormat2.Fields.TermCode))
        strKey = BattID & ChargeStart.ToString("yyMMddHHmmss")
        valid = True
    End Sub

    ''' <summary>
    ''' Combines the MMDDYY date and HHMMSS time fields into one DateTime in the 2000s.
    ''' </summary>
    Private Function GetChargeStartTime(ByVal rec As String, ByVal fmtDate As LogFieldFormat2, ByVal fmtTime As LogFieldFormat2) As DateTime
        Dim dt As DateTime
        Dim sdate As String = rec.Substring(fmtDate.start, fmtDate.len)
        Dim stime As String = rec.Substring(fmtTime.start, fmtTime.len)
        Dim ts As TimeSpan
        Dim hh, mm, ss As Integer

        Try
            Dim syear As String = "20" & sdate.Substring(4, 2)
            dt = New DateTime(CInt(syear), CInt(sdate.Substring(0, 2)), CInt(sdate.Substring(2, 2)))
        Catch ex As Exception
            ' The error carries the raw date text for the caller's message.
            Throw New ArgumentException("Invalid Charge Date - " & sdate)
        End Try

        ' Each part out of range becomes 0 on its own: "256075" gives 00:00:00, while "126099"
        ' keeps hour 12 and gives 12:00:00.
        hh = Convert.ToInt32(stime.Substring(0, 2))
        If hh < 0 Then
            hh = 0
        ElseIf hh > 23 Then
            hh = 0
        End If
        mm = Convert.ToInt32(stime.Substring(2, 2))
        If mm < 0 Then
            mm = 0
        ElseIf mm > 59 Then
            mm = 0
        End If
        ss = Convert.ToInt32(stime.Substring(4, 2))
        If ss < 0 Then
            ss = 0
        ElseIf ss > 59 Then
            ss = 0
        End If
        ' After clamping, the TimeSpan is always under one day, so the date never rolls over.
        ts = New TimeSpan(hh, mm, ss)
        dt = dt.Add(ts)
        Return dt
    End Function
End Class
