' Models a charger's upload in three layers: the header line, the per-charger and per-battery
' groupings of charge records, and the fixed-column layout of one charge record. ChargerHeader
' parses the header string, reading the firmware code first because that code decides where the
' record and error counts sit. ChargerBatteryLog collects records for one battery and expects
' SortRecords before its first/last accessors are used. ChargerLogFormat keeps one column
' definition per Fields value, in enum order, so FieldDef can look a field up by its enum value.
Option Strict Off
Option Explicit On
Imports JALNOTIA.Communications
Imports JALNOTIA.Settings

''' <summary>
''' Per-charger summary; its FirstCharge and LastCharge accessors are gated by the private valid
''' flag.
''' </summary>
Public Class ChargerLog
    Inherits DeviceLogBase
    Public ChargerID As String
    Private FirmwareVers As String
    Private ProtocolVers As String
    Private MN As Integer

    Public BatteryIDs As Collection

    Private fc, lc As Date
    Private invaliddt As Date
    Private invalidts As TimeSpan

    ''' <summary>
    ''' FirstCharge reads item 0 of BatteryFirstCharge and LastCharge reads the final item of
    ''' BatteryLastCharge, so both lists must be non-empty once valid is True.
    ''' </summary>
    Public BatteryFirstCharge As ArrayList
    Public BatteryLastCharge As ArrayList
    Private valid As Boolean
    Public CInfo As ChargerHeader

    Public ReadOnly Property IsValid() As Boolean
        Get
            Return valid
        End Get
    End Property

    Public ReadOnly Property FirstCharge() As ChargerLogRecord
        Get
            ' When valid is False the list is never indexed and Nothing is returned, so callers
            ' must check for Nothing or test IsValid first.
            If valid Then
                Return BatteryFirstCharge.Item(0)
            End If
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property LastCharge() As ChargerLogRecord
        Get
            If valid Then
                Return BatteryLastCharge.Item(BatteryLastCharge.Count - 1)
            End If
            Return Nothing
        End Get
    End Property

End Class

''' <summary>
''' Groups the charge records of one battery under one charger ID, with battery identity copied from
''' the record that created the group.
''' </summary>
Public Class ChargerBatteryLog
    Inherits DeviceLogBase

    Public ID As String
    Public SN As String
    Public MN As String
    Public Voltage As Integer
    Public Capacity As Integer
    Public Manufacturer As Integer
    
    Public ServiceEntryDate As String

    Public DiscardedShort As Integer = 0
    Public DiscardedSOC As Integer = 0
    Public DiscardedSOCHigh As Integer = 0
    Public DiscardedRecords As Integer = 0
    Public AverageSOCIncrease As Integer = 0
    Public TotalChargeTime As Integer = 0
    Public ChargerID As String
    Public MergeStatus As New BatteryMergeStatus

    Public recs As ArrayList = New ArrayList()


    ''' <summary>
    ''' Identity fields come only from the first record; records added later through AddRecord do
    ''' not change them, so every record in a group should share the same battery.
    ''' </summary>
    Public Sub New(ByVal rec As ChargerLogRecord, ByVal cid As String)
        With rec
            ID = .BattID
            SN = .BattSN
            MN = .BattMN
            ' CInt rounds to the nearest integer and sends halves to the even neighbour, so a
            ' voltage field of 12.5 becomes 12.
            Voltage = CInt(.BattVolt)
            Capacity = .BattAmp
            Manufacturer = .BattMfg
            ServiceEntryDate = .BattCCN
            ChargerID = cid
        End With
        ' Adding the seed record here guarantees recs holds at least one item, which is what lets
        ' GetFirstCharge and GetLastCharge index it without a count check.
        recs.Add(rec)
    End Sub

    Public Sub AddRecord(ByVal rec As ChargerLogRecord)
        recs.Add(rec)
    End Sub

    Public Sub SortRecords()
        ' ArrayList.Sort compares items through their IComparable implementation, so the record
        ' type's CompareTo defines what first and last mean.
        recs.Sort()
    End Sub

    ''' <summary>
    ''' Returns the lowest record in sort order only after SortRecords has run; before that it is
    ''' simply the first record added.
    ''' </summary>
    Public Function GetFirstCharge() As ChargerLogRecord
        Return CType(recs.Item(0), ChargerLogRecord)
    End Function

    Public Function GetLastCharge() As ChargerLogRecord
        Return CType(recs.Item(recs.Count - 1), ChargerLogRecord)
    End Function

    Public Sub Filter(ByVal settings As DataManagerSettings)
    End Sub


End Class

''' <summary>
''' Parses and holds the charger header line, with defaults that stay in place when the string is
''' too long or too short to parse.
''' </summary>
Public Class ChargerHeader
    Inherits DeviceLogBase
    ''' <summary>
    ''' A string longer than this is not treated as a header at all (see LoadFromHeader).
    ''' </summary>
    Private Const MAXHEADERLENGTH As Integer = 76
    Private chargerdesc As String = ""
    Public FirmwareVersion As String = "0000"
    Private cid As String = "----------"
    Private upDate As String = "010100"
    Private upTime As String = "010100"
    Private recs As Integer = 0
    Private errs As Integer = 0
    Private cutoff As Integer = 0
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

    Public Sub LoadFromHeader(ByVal rec As String)
        ' In the over-long case the upload date and time are taken from the local clock, only the
        ' first 10 characters become the charger ID, and recused stays False to show no header was
        ' consumed.
        If rec.Length > MAXHEADERLENGTH Then
            Dim dt1 As Date = Date.Now()
            upDate = dt1.ToString("MMddyy")
            upTime = dt1.ToString("HHmmss")
            cid = rec.Substring(0, 10)
        Else
            Try
                Dim ValidVersion As Integer = 0
                Dim VNumInvalid As Boolean = False
                ' Header columns: version 0-3, charger ID 4-13, upload date 14-19 as MMddyy,
                ' upload time 20-25 as HHmmss; a string shorter than 26 throws inside the outer
                ' Try and the remaining fields keep their defaults.
                FirmwareVersion = rec.Substring(0, 4)
                Try
                    ValidVersion = Convert.ToInt32(FirmwareVersion)
                Catch ex As Exception
                    VNumInvalid = True
                End Try
                cid = rec.Substring(4, 10)
                upDate = rec.Substring(14, 6)
                upTime = rec.Substring(20, 6)

                ' This generic label is kept unless one of the coded firmware branches below
                ' replaces it.
                chargerdesc = "Express Series"

                ' 0910, 7060, 2060 Series
                ' A001 7060, 2060   A002 7070, 2070    A003 0910
                ' A004 3060
                ' 2014 UniMax
                ' A005-A008 UniMax, TwinMax

                'Express Series
                '2024 UniMax Single Port
                '2025 UniMax Dual Port
                '2026 TwinMax



                ' Firmware Versions
                ' Prior to A010 none
                ' A010 2024
                ' A011 2025
                ' A012 2026

                If VNumInvalid Then
                    ' A version that is not an integer is treated as a letter-prefixed code, and
                    ' the code picks both the field widths and the description.
                    Select Case FirmwareVersion
                        Case "A001"     'orig 2060 4060 7060
                        Case "A002", "A003", "A004"     'orig 2070 4070 7070, orig 0910 4080, 3060
                            ' For these codes the counts are two digits wide and swapped relative
                            ' to the numeric layout: errors at 26-27, records at 28-29.
                            recs = Convert.ToInt32(rec.Substring(28, 2))
                            errs = Convert.ToInt32(rec.Substring(26, 2))
                        Case "A005", "A006", "A007", "A008", "A010", "A011", "A012", "A013"
                            Select Case FirmwareVersion
                                Case "A005", "A006"
                                    chargerdesc = "UniMax"
                                Case "A007", "A008"     'orig 4070 7170
                                    chargerdesc = "TwinMax"
                                Case "A010", "A011"
                                    chargerdesc = "Express Uni"
                                Case Else
                                    chargerdesc = "Express Twin"
                            End Select
                            ' Four-digit layout: errors 26-29, records 30-33, cutoff temperature
                            ' 34-37, so this branch needs at least 38 characters.
                            recs = Convert.ToInt32(rec.Substring(30, 4))
                            errs = Convert.ToInt32(rec.Substring(26, 4))
                            cutoff = Convert.ToInt32(rec.Substring(34, 4))
                        ' Unrecognised codes, like the A001 case, leave records, errors and cutoff
                        ' at 0.
                        Case Else
                    End Select
                Else
                    ' A purely numeric version uses the same four-digit layout as the later coded
                    ' versions.
                    recs = Convert.ToInt32(rec.Substring(30, 4))
                    errs = Convert.ToInt32(rec.Substring(26, 4))
                    cutoff = Convert.ToInt32(rec.Substring(34, 4))
                End If
            Catch ex As Exception

            End Try
            ' Set even when parsing failed partway, so HeaderRecUsed only means the string was
            ' short enough to be taken as a header.
            recused = True
        End If
    End Sub

    ''' <summary>
    ''' Builds a Date from UploadDate (MMddyy) and UploadTime (HHmmss); the seconds digits are
    ''' ignored and the result always has 0 seconds.
    ''' </summary>
    Public Function UploadDateTime() As Date
        Try
            ' The two-digit year is taken as 2000 plus its value, so this always yields a year
            ' from 2000 to 2099.
            Dim yr As Integer = Convert.ToInt32(UploadDate.Substring(4, 2)) + 2000
            Dim mon As Integer = Convert.ToInt32(UploadDate.Substring(0, 2))
            Dim d As Integer = Convert.ToInt32(UploadDate.Substring(2, 2))
            Dim h As Integer = Convert.ToInt32(UploadTime.Substring(0, 2))
            Dim min As Integer = Convert.ToInt32(UploadTime.Substring(2, 2))
            Return New Date(yr, mon, d, h, min, 0)
        Catch ex As Exception

        End Try
        ' Non-numeric text, short strings or an impossible month or day all end here, returning a
        ' Date of zero ticks (Date.MinValue) for callers to test against.
        Return New Date(0)
    End Function


    Public Sub UpdateChargerID(ByVal id As String)
        If cid <> id Then
            cid = id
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


''' <summary>
''' Describes the fixed-column layout of one charge record; the Fields enum starts at 1 so its
''' values line up with the 1-based Collection indexes.
''' </summary>
Public Class ChargerLogFormat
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
        MixingTime
    End Enum

    ''' <summary>
    ''' Matches the end of the last column: termination code at offset 118 with width 1 gives 119.
    ''' </summary>
    Public ReadOnly Property RecordLength() As Integer
        Get
            Return 119
        End Get
    End Property

    Public ReadOnly Property DEFAULTTERMINATIONCODE() As String
        Get
            Return "0"
        End Get
    End Property

    Private fmt As Collection

    ''' <summary>
    ''' Index by enum value works only because the constructor adds definitions in exactly the
    ''' enum's order; inserting or reordering an Add shifts every later field.
    ''' </summary>
    Public ReadOnly Property FieldDef(ByVal idx As Fields) As LogFieldFormat2
        Get
            Return CType(fmt.Item(idx), LogFieldFormat2)
        End Get
    End Property

    '6/24/2009 Added mappings 
    Public Sub New()
        fmt = New Collection
        ' Each entry's third argument equals the previous entry's third plus its first, e.g.
        ' 0+10=10, 10+10=20, 20+8=28, which reads as width then start offset.
        Dim fmtDef As New LogFieldFormat2(10, LogFieldFormat2.FieldFormat.FORMATINT, 0)
        fmt.Add(fmtDef)
        fmtDef = New LogFieldFormat2(10, LogFieldFormat2.FieldFormat.FORMATINT, 10)
        fmt.Add(fmtDef)
        fmtDef = New LogFieldFormat2(8, LogFieldFormat2.FieldFormat.FORMATANY, 20)
        fmt.Add(fmtDef)
        fmtDef = New LogFieldFormat2(2, LogFieldFormat2.FieldFormat.FORMATINT, 28)
        fmt.Add(fmtDef)
        fmtDef = New LogFieldFormat2(4, LogFieldFormat2.FieldFormat.FORMATINT, 30)
        fmt.Add(fmtDef)
        fmtDef = New LogFieldFormat2(2, LogFieldFormat2.FieldFormat.FORMATINT, 34)
        fmt.Add(fmtDef)
        fmtDef = New LogFieldFormat2(6, LogFieldFormat2.FieldFormat.FORMATINT, 36)
        fmt.Add(fmtDef)
        fmtDef = New LogFieldFormat2(5, LogFieldFormat2.FieldFormat.FORMATINT, 42)
        fmt.Add(fmtDef)
        fmtDef = New LogFieldFormat2(6, LogFieldFormat2.FieldFormat.FORMATINT, 47)
        fmt.Add(fmtDef)
        fmtDef = New LogFieldFormat2(6, LogFieldFormat2.FieldFormat.FORMATINT, 53)
        fmt.Add(fmtDef)
        fmtDef = New LogFieldFormat2(6, LogFieldFormat2.FieldFormat.FORMATINT, 59)
        fmt.Add(fmtDef)
        ' Columns 65-70 are skipped here; the last entry below places a 4-wide field at 65.
        fmtDef = New LogFieldFormat2(3, LogFieldFormat2.FieldFormat.FORMATINT, 71)
        fmt.Add(fmtDef)
        fmtDef = New LogFieldFormat2(3, LogFieldFormat2.FieldFormat.FORMATINT, 74)
        fmt.Add(fmtDef)
        ' These two single-character fields use the hex number format rather than decimal.
        fmtDef = New LogFieldFormat2(1, LogFieldFormat2.FieldFormat.FORMATHEXNUM, 77)
        fmt.Add(fmtDef)
        fmtDef = New LogFieldFormat2(1, LogFieldFormat2.FieldFormat.FORMATHEXNUM, 78)
        fmt.Add(fmtDef)
        fmtDef = New LogFieldFormat2(3, LogFieldFormat2.FieldFormat.FORMATINT, 79)
        fmt.Add(fmtDef)
        fmtDef = New LogFieldFormat2(3, LogFieldFormat2.FieldFormat.FORMATINT, 82)
        fmt.Add(fmtDef)
        fmtDef = New LogFieldFormat2(3, LogFieldFormat2.FieldFormat.FORMATINT, 85)
        fmt.Add(fmtDef)
        fmtDef = New LogFieldFormat2(3, LogFieldFormat2.FieldFormat.FORMATINT, 88)
        fmt.Add(fmtDef)
        fmtDef = New LogFieldFormat2(3, LogFieldFormat2.FieldFormat.FORMATINT, 91)
        fmt.Add(fmtDef)

        fmtDef = New LogFieldFormat2(4, LogFieldFormat2.FieldFormat.FORMATINT, 94)
        fmt.Add(fmtDef)

        '6/24/2009 Grid Data Recording
        fmtDef = New LogFieldFormat2(20, LogFieldFormat2.FieldFormat.FORMATANY, 98)
        fmt.Add(fmtDef)


        'Default Termination code is 0
        fmtDef = New LogFieldFormat2(1, LogFieldFormat2.FieldFormat.FORMATINT, 118)
        fmt.Add(fmtDef)

        ' Added last because MixingTime is the last enum value, even though its offset 65 (59+6,
        ' straight after TotalChargeTime) lies in the middle of the record.
        fmtDef = New LogFieldFormat2(4, LogFieldFormat2.FieldFormat.FORMATINT, 65)
        fmt.Add(fmtDef)
    End Sub

End Class
