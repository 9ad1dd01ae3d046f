Imports System.Convert

''' <summary>
''' Termination Code information
''' </summary>
Friend Class TerminationRec
    Inherits ParseRec
    Public id As Integer
    Public name As String
    Public iserror As Boolean

    ''' <summary>
    ''' Expects id, name and error flag in Fields(1) to Fields(3). A record rejected by these checks
    ''' throws from ThrowExc.
    ''' </summary>
    Public Sub New(ByVal rec As String)
        Dim Pos As Integer = -1 ' Cursor in source string

        ExceptionPrefix = "Termination Code error - "

        If Not GetFields(rec) Then
            ThrowExc("No fields found ")
            Return
        End If

        If Fields.Count < 3 Then
            ThrowExc("Not enough fields")
            Return
        End If
        Try
            id = Convert.ToInt32(Fields(1))
        Catch ex As Exception
            ThrowExc("Cannot convert ID")
            Return
        End Try

        name = CType(Fields(2), String)
        ' Only a third field equal to 1 marks the code as an error. Any other number clears the
        ' flag.
        If Fields(3) = 1 Then
            iserror = True
        Else
            iserror = False
        End If
    End Sub
End Class
'Program Execution Log Category
Friend Class ExceptionCategoryRec
    Inherits ParseRec
    Public id As Integer
    Public name As String
    Public desc As String

    Sub New(ByVal rec As String)
        Dim Pos As Integer = -1 ' Cursor in source string

        ExceptionPrefix = "Exception Category Error - "

        If Not GetFields(rec) Then
            ThrowExc("No fields found ")
            Return
        End If

        If Fields.Count < 3 Then
            ThrowExc("Not enough fields")
            Return
        End If
        Try
            id = Convert.ToInt32(Fields(1))
        Catch ex As Exception
            ThrowExc("Cannot convert ID")
            Return
        End Try

        name = CType(Fields(2), String)
        desc = CType(Fields(3), String)
    End Sub
End Class
'Program Execution type definition
Friend Class ExceptionTypeRec
    Inherits ParseRec
    Public typeid As Integer
    Public ctgid As Integer
    Public name As String
    Public desc As String
    Public UsePLData As Boolean
    Public UseExpData As Boolean
    Public SortIndex As Integer

    ''' <summary>
    ''' Field order is type id, category id, name, description, UsePLData flag, UseExpData flag,
    ''' sort index.
    ''' </summary>
    Sub New(ByVal rec As String)
        Dim Pos As Integer = -1 ' Cursor in source string

        ExceptionPrefix = "Exception Type Error - "

        If Not GetFields(rec) Then
            ThrowExc("No fields found ")
            Return
        End If

        If Fields.Count < 7 Then
            ThrowExc("Not enough fields")
            Return
        End If
        Try
            typeid = Convert.ToInt32(Fields(1))
        Catch ex As Exception
            ThrowExc("Cannot convert ID")
            Return
        End Try
        Try
            ctgid = Convert.ToInt32(Fields(2))
        Catch ex As Exception
            ThrowExc("Cannot convert Category ID")
            Return
        End Try

        name = CType(Fields(3), String)
        desc = CType(Fields(4), String)
        Try
            ' A flag is True only for 1. A non-numeric value rejects the whole record.
            If Convert.ToInt32(Fields(5)) = 1 Then
                UsePLData = True
            Else
                UsePLData = False
            End If
        Catch ex As Exception
            ThrowExc("Cannot convert UsePLData ")
            Return
        End Try
        Try
            If Convert.ToInt32(Fields(6)) = 1 Then
                UseExpData = True
            Else
                UseExpData = False
            End If
        Catch ex As Exception
            ThrowExc("Cannot convert UseExpData ")
            Return
        End Try

        Try
            SortIndex = Convert.ToInt32(Fields(7))
        Catch ex As Exception
            ThrowExc("Cannot convert SortIndex")
        End Try

    End Sub


End Class
'Program Execution parameter definition
Friend Class ExceptionParmDefRec
    Inherits ParseRec
    Public parmid As Integer
    Public typeid As Integer
    Public name As String
    Public desc As String
    Public parmtype As Integer
    Public defbool As Boolean
    Public defvalue As Single
    Public highlimit As Single
    Public lowlimit As Single
    Public sortindex As Integer
    Public visible As Boolean

    ''' <summary>
    ''' Parameter type 2 is the boolean kind. It is the only type for which defbool is set.
    ''' </summary>
    ReadOnly Property IsBool() As Boolean
        Get
            If parmtype = 2 Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property


    ''' <summary>
    ''' Field order is parameter id, type id, name, description, parameter type, default, low limit,
    ''' high limit, sort index, visible. The low limit comes before the high limit.
    ''' </summary>
    Sub New(ByVal rec As String)
        Dim Pos As Integer = -1 ' Cursor in source string

        ExceptionPrefix = "Exception Parameter Def Error - "


        If Not GetFields(rec) Then
            ThrowExc("No fields found ")
            Return
        End If

        If Fields.Count < 10 Then
            ThrowExc("Not enough fields")
            Return
        End If
        Try
            parmid = Convert.ToInt32(Fields(1))
        Catch ex As Exception
            ThrowExc("Cannot convert Parameter ID")
            Return
        End Try
        Try
            typeid = Convert.ToInt32(Fields(2))
        Catch ex As Exception
            ThrowExc("Cannot convert Parameter Type ID")
            Return
        End Try

        name = CType(Fields(3), String)
        desc = CType(Fields(4), String)
        Try
            parmtype = Convert.ToInt32(Fields(5))
        Catch ex As Exception
            ThrowExc("Cannot convert Parameter Type ")
            Return
        End Try
        Try
            ' Convert.ToSingle follows the current culture, so whether the default and the limits
            ' use a decimal point or comma depends on the machine settings.
            defvalue = Convert.ToSingle(Fields(6))
            ' For boolean parameters defbool is True only when the default equals 1. Other types
            ' keep defbool False.
            If parmtype = 2 Then
                defbool = False
                If defvalue = 1 Then
                    defbool = True
                End If
            End If
        Catch ex As Exception
            ThrowExc("Cannot convert Default value ")
            Return
        End Try
        Try
            lowlimit = Convert.ToSingle(Fields(7))
        Catch ex As Exception
            ThrowExc("Cannot convert Low Limit ")
            Return
        End Try
        Try
            highlimit = Convert.ToSingle(Fields(8))
        Catch ex As Exception
            ThrowExc("Cannot convert High Limit ")
            Return
        End Try
        Try
            sortindex = Convert.ToInt32(Fields(9))
        Catch ex As Exception
            ThrowExc("Cannot convert Sort Index ")
            Return
        End Try
        Try
            If Convert.ToInt32(Fields(10)) = 1 Then
                visible = True
            Else
                visible = False
            End If
        Catch ex As Exception
            ThrowExc("Cannot convert Visible ")
            Return
        End Try


    End Sub


End Class


''' <summary>
''' Record parser for FieldFormat table.
''' </summary>
Friend Module LogFunctions

    ''' <summary>
    ''' Returns the integer as text, so "007" and " 7" both come back as "7".
    ''' </summary>
    Public Function GetIntField(ByVal rec As String, ByVal ff As LogFieldFormat2) As String
        'Format and check integer field
        Dim field As String = ""
        Dim ival As Integer
        Try
            field = rec.Substring(ff.start, ff.len)
            ival = Convert.ToInt32(field)
            Return ival
        Catch ex As Exception
            ' field is still empty here when the substring itself failed.
            Throw New ArgumentException("Error parsing int field " & field)
        End Try
    End Function

    Public Function GetStrField(ByVal rec As String, ByVal ff As LogFieldFormat2) As String
        'Format and check string field

        Try
            Dim sval As String
            sval = rec.Substring(ff.start, ff.len)
            ' Only FORMATANYTOUPPER changes the text. Every other format returns the slice as is,
            ' spaces included.
            If ff.fmt = LogFieldFormat2.FieldFormat.FORMATANYTOUPPER Then
                Return sval.ToUpper
            Else
                Return sval
            End If
        Catch ex As Exception
            Throw New ArgumentException("Error parsing string field")
        End Try

    End Function


    ''' <summary>
    ''' BDX Date format is YYMMDD
    ''' </summary>
    Public Function GetBDXDate(ByVal rec As String, ByVal ff As LogFieldFormat2) As Date
        Dim yr As Integer
        Dim mo As Integer
        Dim day As Integer
        Dim strDate As String

        Dim errs As String = CheckSizeAndLength(rec, ff, 6)
        If errs <> String.Empty Then
            Throw New ArgumentException("BDX Date Field: " & errs)
        End If
        strDate = rec.Substring(ff.start, ff.len)
        Try
            ' Two-digit years always map into 2000 to 2099, so "240131" gives 31 Jan 2024. Only
            ' the first six characters are read, even when the format is longer.
            yr = Convert.ToInt32(strDate.Substring(0, 2)) + 2000
            mo = Convert.ToInt32(strDate.Substring(2, 2))
            day = Convert.ToInt32(strDate.Substring(4, 2))
            ' An impossible month or day makes the Date constructor throw, which is reported with
            ' the raw field.
            GetBDXDate = New Date(yr, mo, day, 0, 0, 0)
        Catch ex As Exception
            Throw New ArgumentException("BDX Date Field: " & strDate)
        End Try
    End Function

    ''' <summary>
    ''' Returns an empty string when the field fits, otherwise a short reason. The length rule is
    ''' tested first and ends the test, so a bounds problem is not reported alongside it. A null
    ''' record ends as "Format error - Test Fail".
    ''' </summary>
    Private Function CheckSizeAndLength(ByVal rec As String, ByVal fmt As LogFieldFormat2, ByVal reqlen As Integer) As String
        ' Do generic length field error checking for BDX log fields
        Dim errmsgs As String = ""
        Try
            If fmt.len < reqlen Then ' Is the definition for this application at least as long as
                'required for BDX?  Oddly the fields request.len is shorter than required for BDX
                errmsgs = "Format error - Length"
                Exit Try
            End If

            If rec.Length < fmt.start + fmt.len Then 'Can we take the required field from this log record
                errmsgs = "Format error - Start"
            End If

        Catch ex As Exception
            errmsgs = "Format error - Test Fail"
        End Try
        Return errmsgs
    End Function


    Private Function GetDecNum(ByVal rs As String) As Integer
        Return GetNum(rs, 10)
    End Function
    Private Function GetHexNum(ByVal rc As String) As Integer
        Return GetNum(rc, 16)
    End Function

    ''' <summary>
    '''Get base number character. 'A' is number ten if base is 16
    ''' </summary>
    ''' <param name="rc">Input character. Should be uppercase </param>
    ''' <returns> -1 if invalid number or not in base</returns>
    Private Function GetNum(ByVal rc As String, ByVal limit As Integer) As Integer
        ' Matching is on the whole string, so anything but a single character from 0-9 or A-F
        ' stays -1.
        Dim rv As Integer = -1

        rc = rc.ToUpper
        Select Case rc
            Case "0" : rv = 0
            Case "1" : rv = 1
            Case "2" : rv = 2
            Case "3" : rv = 3
            Case "4" : rv = 4
            Case "5" : rv = 5
            Case "6" : rv = 6
            Case "7" : rv = 7
            Case "8" : rv = 8
            Case "9" : rv = 9
            Case "A" : rv = 10
            Case "B" : rv = 11
            Case "C" : rv = 12
            Case "D" : rv = 13
            Case "E" : rv = 14
            Case "F" : rv = 15
        End Select

        ' A limit of 10 rejects A to F. A value of -1 is below any positive limit and passes
        ' through unchanged.
        If rv >= limit Then
            Return -1
        Else
            Return rv
        End If

    End Function

    ''' <summary>
    ''' BDX Time format hhmmss. Seconds are rounded to minutes
    ''' </summary>
    ''' <returns>Number of minutes after midnight</returns>
    Public Function GetBDXTimeMinutes(ByVal rec As String, ByVal recfmt As LogFieldFormat2) As Integer
        Dim mins As Integer = -1
        Dim fld As String

        'First make necessary tests and return error is tests failed
        fld = CheckSizeAndLength(rec, recfmt, 6)
        If fld.Length > 0 Then
            Throw New ArgumentException("BDX Time Minutes : " & fld)
        End If

        fld = rec.Substring(recfmt.start, recfmt.len)
        Try
            Dim h, m, s As Integer
            h = Convert.ToInt32(fld.Substring(0, 2))
            m = Convert.ToInt32(fld.Substring(2, 2))
            s = Convert.ToInt32(fld.Substring(4, 2))
            ' "133045" gives 13*60+30 = 810, plus one for 45 seconds = 811. Seconds of 30 or more
            ' round up, so "235930" gives 1440.
            mins = (h * 60) + m
            If s > 29 Then mins += 1
        Catch ex As Exception
            ' We caught a format or calculation error in the field data
            Throw New ArgumentException("Data invalid for BDX Time field " & fld)
        End Try

        Return mins
    End Function

    ''' <summary>
    ''' Convert a BDX Long hexadecimal field to integer
    ''' </summary>
    ''' <remarks>Something like 180A0BAF is seven eight-bit bytes</remarks>
    Public Function GetBDXLongHex(ByVal rec As String, ByVal recfmt As LogFieldFormat2) As Integer
        Dim rv As Integer = 0
        Dim fld As String
        Dim posit As Integer
        Dim mult As Integer
        Dim hv As Integer
        Dim chr As String


        'First make necessary tests and return error is tests failed
        fld = CheckSizeAndLength(rec, recfmt, 8)
        If fld.Length > 0 Then
            Throw New ArgumentException("BDX Long Hex : " & fld)
        End If

        fld = rec.Substring(recfmt.start, recfmt.len)
        ' Reads exactly the first eight characters, rightmost first. Lower-case digits are
        ' accepted because GetNum upper-cases its input. Any other character throws with the raw
        ' field.
        posit = 7   ' Position of first (rightmost) digit is seven
        mult = 1 ' First multiplier
        While posit >= 0
            chr = fld.Substring(posit, 1)
            hv = GetHexNum(chr)
            If hv = -1 Then
                Throw New ArgumentException("BDX Long Hex: Field error " & fld)
            End If
            rv += (hv * mult)
            posit -= 1
            If posit >= 0 Then mult *= 16

        End While

        Return rv
    End Function

    ''' <summary>
    ''' Convert a Fluke voltage field to a floating voltage
    ''' </summary>
    ''' <remarks>1234 of four digits becomes 12.34 supposedly</remarks>
    Public Function GetBDXFixedVoltage(ByVal rec As String, ByVal recfmt As LogFieldFormat2) As Single
        Dim ival As Integer = 0
        Dim sval As String

        'First make necessary tests and return error is tests failed
        sval = CheckSizeAndLength(rec, recfmt, 4)
        If sval.Length > 0 Then
            Throw New ArgumentException("BDX Voltage : " & sval)
        End If

        sval = rec.Substring(recfmt.start, recfmt.len)
        Try
            ' The field must be a whole number with two implied decimals, so "1234" becomes 12.34
            ' and "0050" becomes 0.5.
            ival = Convert.ToInt32(sval)
            Return Convert.ToSingle(ival) / 100
        Catch ex As Exception
            Throw New ArgumentException("BDX Voltage : " & sval)
        End Try
    End Function

    ''' <summary>
    ''' Convert a BDX Byte Integer field to integer
    ''' </summary>
    Public Function GetBDXByteInt(ByVal rec As String, ByVal recfmt As LogFieldFormat2) As Integer
        Dim ival As Integer = 0
        Dim sval As String

        'First make necessary tests and return error is tests failed
        sval = CheckSizeAndLength(rec, recfmt, 3)
        If sval.Length > 0 Then
            Throw New ArgumentException("BDX Byte Integer : " & sval)
        End If

        ' The minimum length is 3, but the whole field of recfmt.len characters is converted.
        sval = rec.Substring(recfmt.start, recfmt.len)
        Try
            ival = Convert.ToInt32(sval)
            Return ival
        Catch ex As Exception
            Throw New ArgumentException("BDX Byte Integer : " & sval)
        End Try

    End Function
    ''' <summary>
    ''' Convert a BDX Short Integer field to integer
    ''' </summary>
    Public Function GetBDXShortInt(ByVal rec As String, ByVal recfmt As LogFieldFormat2) As Integer
        Dim ival As Integer = 0
        Dim sval As String

        'First make necessary tests and return error is tests failed
        sval = CheckSizeAndLength(rec, recfmt, 4)
        If sval.Length > 0 Then
            Throw New ArgumentException("BDX Short Integer : " & sval)
        End If

        ' The minimum length is 4, but the whole field of recfmt.len characters is converted.
        sval = rec.Substring(recfmt.start, recfmt.len)
        Try
            ival = Convert.ToInt32(sval)
            Return ival
        Catch ex As Exception
            Throw New ArgumentException("BDX Short Integer : " & sval)
        End Try

    End Function

    ''' <summary>
    ''' Convert a BDX Short Hex field to integer
    ''' </summary>
    ''' <remarks>Something like 180A is four four-bit bytes</remarks>
    Public Function GetBDXShortHex(ByVal rec As String, ByVal recfmt As LogFieldFormat2) As Integer
        Dim rv As Integer = 0
        Dim fld As String
        Dim posit As Integer
        Dim mult As Integer
        Dim hv As Integer
        Dim chr As String


        'First make necessary tests and return error is tests failed
        fld = CheckSizeAndLength(rec, recfmt, 4)
        If fld.Length > 0 Then
            Throw New ArgumentException("BDX Short Hex : " & fld)
        End If

        fld = rec.Substring(recfmt.start, recfmt.len)
        ' Same scan as GetBDXLongHex, over the first four characters.
        posit = 3   ' Position of first (rightmost) digit is three
        mult = 1 ' First multiplier
        While posit >= 0
            chr = fld.Substring(posit, 1)
            hv = GetHexNum(chr)
            If hv = -1 Then
                Throw New ArgumentException("BDX Short Hex: Field error " & fld)
            End If
            rv += (hv * mult)
            posit -= 1
            mult *= 16

        End While

        Return rv
    End Function

    Public Function GetBoolean(ByVal rec As String, ByVal recfmt As LogFieldFormat2) As Boolean
        Dim fld As String

        ' There is no length pre-check here, so a field outside the record throws
        ' ArgumentOutOfRangeException from Substring. Only an exact one-character "0" or "1" is
        ' accepted, and " 1" or "01" throw.
        fld = rec.Substring(recfmt.start, recfmt.len)
        If fld.Length = 1 Then
            If fld = "0" Then
                Return False
            ElseIf fld = "1" Then
                Return True
            End If
        End If

        Throw New ArgumentException("Boolean : " & fld)

    End Function


    ''' <summary>
    '''  Given a date, return the number of minutes after midnight
    ''' </summary>
    ''' <returns>Number of minutes after midnight </returns>
    Public Function MinutesAfterMidnight(ByVal dt As Date) As Integer
        Dim mam As Integer
        Try
            Dim day As New Date(dt.Year, dt.Month, dt.Day, 0, 0, 0) ' Find beginning of day
            ' CInt rounds half to even, so 10:14:30 gives 614 and 10:15:30 gives 616.
            mam = CInt(dt.Subtract(day).TotalMinutes)
        Catch ex As Exception
            mam = 0
        End Try

        Return mam
    End Function

    ''' <summary>
    ''' Calculates the cell voltage value
    ''' </summary>
    Public Function CellVoltage(ByVal volts As Double, ByVal voltage As Integer) As Double

        Dim cv As Double = -1

        Try
            ' The voltage is halved before dividing, so volts 25.2 with voltage 24 gives 25.2 / 12
            ' = 2.1. Double division does not throw, so voltage 0 yields Infinity or NaN rather
            ' than -1.
            cv = Math.Round(volts / (Convert.ToDouble(voltage) / 2), 2)
        Catch ex As Exception
        End Try

        Return cv

    End Function

    ''' <summary>
    ''' Calculates the Discharge Depth value
    ''' </summary>
    Public Function DischargeDepth(ByVal ahrs As Integer, ByVal capacity As Integer) As Double

        Dim dd As Double = -1

        Try
            ' For example, ahrs 45 against capacity 100 gives 0.45. A capacity of 0 gives Infinity
            ' or NaN, not -1, because double division does not throw.
            dd = Convert.ToDouble(ahrs) / Convert.ToDouble(capacity)
            dd = Math.Round(dd, 2)
        Catch ex As Exception
        End Try

        Return dd

    End Function
    ''' <summary>
    ''' Return a default date
    ''' </summary>
    ''' <returns>1 Jan 2000</returns>
    Public Function DefaultDate() As Date
        Return New Date(2000, 1, 1)
    End Function

End Module
