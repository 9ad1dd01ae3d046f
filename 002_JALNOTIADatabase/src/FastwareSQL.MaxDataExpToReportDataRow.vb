' Extends a typed DataSet with two nested row classes. MaxDataExpRow gets per-column null helpers,
' termination flags, midnight-split arithmetic, a copy routine and a reset routine. ReportDataRow
' holds one day's totals and extremes, and AddData folds a single MaxDataExpRow into it. AddData
' splits the record's amp-hours and minutes by the share that falls on the report row's appDay,
' taken from PercentInFirstDay and SpansMidnight. The caller must set appDay and seed every total,
' minimum and maximum column first, because AddData reads them before it writes them.
Option Strict On
Option Explicit On

Partial Public Class FastwareSQL
    Inherits Global.System.Data.DataSet


#Region "DB V1.04 Row"
    '---This region contains the code for Database V1.04.  This should be removed when the API no longer supports V1.04.
    Partial Public Class MaxDataExpRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Each Set...Null method in this class stores DBNull.Value in one column through the row's
        ''' MaxDataExpTable reference, and the matching Is...Null method then reports True until a
        ''' real value is written back.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeteellowNull()
            Me(Me.tableMaxDataExp.eellowColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Each Is...Null method in this class delegates to DataRow.IsNull for one column, so
        ''' callers can test for DBNull before reading or comparing that column's value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbtbNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.btbColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbtbNull()
            Me(Me.tableMaxDataExp.btbColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbteNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.bteColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbteNull()
            Me(Me.tableMaxDataExp.bteColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbtmaxNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.btmaxColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbtmaxNull()
            Me(Me.tableMaxDataExp.btmaxColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbtmaxdNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.btmaxdColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbtmaxdNull()
            Me(Me.tableMaxDataExp.btmaxdColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbtmaxtNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.btmaxtColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbtmaxtNull()
            Me(Me.tableMaxDataExp.btmaxtColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbtminNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.btminColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbtminNull()
            Me(Me.tableMaxDataExp.btminColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbtmindNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.btmindColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbtmindNull()
            Me(Me.tableMaxDataExp.btmindColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbtmintNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.btmintColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbtmintNull()
            Me(Me.tableMaxDataExp.btmintColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbscNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.bscColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbscNull()
            Me(Me.tableMaxDataExp.bscColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsescNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.escColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetescNull()
            Me(Me.tableMaxDataExp.escColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmcaNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.mcaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmcaNull()
            Me(Me.tableMaxDataExp.mcaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsahrNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.ahrColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetahrNull()
            Me(Me.tableMaxDataExp.ahrColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstimetkNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.timetkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettimetkNull()
            Me(Me.tableMaxDataExp.timetkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstimeccNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.timeccColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettimeccNull()
            Me(Me.tableMaxDataExp.timeccColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstimecvNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.timecvColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettimecvNull()
            Me(Me.tableMaxDataExp.timecvColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstimefinNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.timefinColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettimefinNull()
            Me(Me.tableMaxDataExp.timefinColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstimeeqNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.timeeqColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettimeeqNull()
            Me(Me.tableMaxDataExp.timeeqColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrctNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.rctColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrctNull()
            Me(Me.tableMaxDataExp.rctColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmixtimeNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.mixtimeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmixtimeNull()
            Me(Me.tableMaxDataExp.mixtimeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsappdayNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.appdayColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetappdayNull()
            Me(Me.tableMaxDataExp.appdayColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispl_maxcurrentNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.pl_maxcurrentColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpl_maxcurrentNull()
            Me(Me.tableMaxDataExp.pl_maxcurrentColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispl_maxcurrentdNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.pl_maxcurrentdColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpl_maxcurrentdNull()
            Me(Me.tableMaxDataExp.pl_maxcurrentdColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispl_min2secvoltsNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.pl_min2secvoltsColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpl_min2secvoltsNull()
            Me(Me.tableMaxDataExp.pl_min2secvoltsColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispl_min10secvoltsNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.pl_min10secvoltsColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpl_min10secvoltsNull()
            Me(Me.tableMaxDataExp.pl_min10secvoltsColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispl_diagnosticNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.pl_diagnosticColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpl_diagnosticNull()
            Me(Me.tableMaxDataExp.pl_diagnosticColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispl_finishNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.pl_finishColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpl_finishNull()
            Me(Me.tableMaxDataExp.pl_finishColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispl_equalizeNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.pl_equalizeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpl_equalizeNull()
            Me(Me.tableMaxDataExp.pl_equalizeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispl_ahrsfloatNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.pl_ahrsfloatColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpl_ahrsfloatNull()
            Me(Me.tableMaxDataExp.pl_ahrsfloatColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispl_truckIDNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.pl_truckIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpl_truckIDNull()
            Me(Me.tableMaxDataExp.pl_truckIDColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispl_totalFinishSecsNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.pl_totalFinishSecsColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpl_totalFinishSecsNull()
            Me(Me.tableMaxDataExp.pl_totalFinishSecsColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispl_continuousFinishSecsNull() As Boolean
            Return Me.IsNull(Me.tableMaxDataExp.pl_continuousFinishSecsColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpl_continuousFinishSecsNull()
            Me(Me.tableMaxDataExp.pl_continuousFinishSecsColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Termination code 4 in rct marks a finish termination. The Try block means a failure
        ''' while reading rct yields False instead of an exception.
        ''' </summary>
        Public ReadOnly Property FinishTermination() As Boolean
            Get
                ' Any exception raised while reading or comparing rct is swallowed here, so the
                ' property can only return True or False.
                Try
                    If rct = 4 Then
                        Return True
                    End If
                Catch ex As Exception
                    'do nothing
                End Try

                Return False
            End Get
        End Property

        ''' <summary>
        ''' Termination code 5 in rct marks an equalize termination. It uses the same
        ''' swallow-and-return-False handling as FinishTermination.
        ''' </summary>
        Public ReadOnly Property EQTermination() As Boolean
            Get
                Try
                    If rct = 5 Then
                        Return True
                    End If
                Catch ex As Exception
                    'do nothing
                End Try

                Return False
            End Get
        End Property

        ''' <summary>
        ''' Returns the percent of the record that is on the first day (based on appday)
        ''' </summary>
        Public Shared Function PercentInFirstDay(ByVal rec As MaxDataExpRow) As Double
            ' The start value of 1 is always replaced by one of the two branches below. A record
            ' that does not cross midnight therefore returns 1 - 0 = 1, meaning it lies wholly in
            ' its first day.
            Dim perc As Double = 1
            If SpansMidnight(rec) Then
                ' cst is the start as minutes after midnight and tct the length in minutes, so
                ' 1440 - cst is the part before midnight. Example: cst 1380 and tct 120 give (120
                ' - 60) / 120 = 0.5 after midnight, so 0.5 is returned. VB's / operator always
                ' divides in floating point, so the share is not truncated.
                perc = (rec.tct - (1440 - rec.cst)) / rec.tct
            Else
                perc = 0
            End If
            ' The subtraction turns the after-midnight share into the before-midnight share.
            ' Example: cst 1400 and tct 100 give perc 0.6 and a result of 0.4, which is 40 of the
            ' 100 minutes. Only one midnight crossing is modelled.
            Return 1 - perc
        End Function

        ''' <summary>
        ''' Returns true if the record spans midnight and false if it does not
        ''' </summary>
        Public Shared Function SpansMidnight(ByVal rec As MaxDataExpRow) As Boolean
            ' The test is strictly greater than 1440. A record ending exactly at midnight, such as
            ' cst 1400 with tct 40, therefore counts as not spanning and is credited wholly to its
            ' first day.
            If (rec.cst + rec.tct) > 1440 Then
                Return True
            End If
            Return False
        End Function

        ''' <summary>
        ''' Returns true if the data record is a PL data record
        ''' and False if it is not
        ''' </summary>
        Public ReadOnly Property IsPLDataRecord() As Boolean
            Get
                ' Reading bdata or rectype can throw, for example on a null column. Any such
                ' failure is swallowed and the property reports False.
                Try
                    ' A record qualifies only when bdata is True and rectype is one of "I", "D" or
                    ' "C", the same three codes that AddData's bdata branch totals.
                    If (bdata = True AndAlso (rectype = "I" Or rectype = "D" Or rectype = "C")) Then
                        Return True
                    End If
                Catch ex As Exception
                End Try
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Copies every column value by ordinal position, DBNull values included, into dest and
        ''' returns dest so the call can be chained. dest needs at least as many columns as this
        ''' row, in the same order, or the indexer fails.
        ''' </summary>
        Public Function CopyToRow(ByVal dest As MaxDataExpRow) As MaxDataExpRow
            For i As Integer = 0 To ItemArray.Length - 1
                dest(i) = Me(i)
            Next
            Return dest
        End Function

        ''' <summary>
        ''' Resets the row to neutral values so it can be filled again. Numeric columns become 0,
        ''' flags become False and text becomes empty. cd, bvmaxd, bvmind, btmaxd, btmind, appday
        ''' and pl_maxcurrentd are set to DBNull instead. AddData reads appday and the four max and
        ''' min date columns, so a row left in this state needs those filled before it is passed
        ''' there.
        ''' </summary>
        Public Sub Initialize()
            ' idx is assigned as text, so the integer 0 is converted to the string "0".
            idx = CStr(0)
            rectype = String.Empty
            cdata = False
            bdata = False
            transid = 0
            bin = String.Empty
            cid = String.Empty
            bccn = 0
            SetcdNull()
            cst = 0
            tct = 0
            pcv = 0
            ecv = 0
            mcv = 0
            bvmax = 0
            ' The timestamp paired with each voltage and temperature extreme is cleared to null,
            ' while the extreme's value and its companion column are set to 0.
            SetbvmaxdNull()
            bvmaxt = 0
            bvmin = 0
            SetbvmindNull()
            bvmint = 0
            bellow = False
            eellow = False
            btb = 0
            bte = 0
            btmax = 0
            SetbtmaxdNull()
            btmaxt = 0
            btmin = 0
            SetbtmindNull()
            btmint = 0
            bsc = 0
            esc = 0
            mca = 0
            ahr = 0
            timetk = 0
            timecc = 0
            timecv = 0
            timefin = 0
            timeeq = 0
            rct = 0
            mixtime = 0
            ' appday is nulled rather than zeroed. PercentInFirstDay does not read it, but AddData
            ' compares it against the report row's appDay.
            SetappdayNull()
            pl_maxcurrent = 0
            Setpl_maxcurrentdNull()
            pl_min2secvolts = 0
            pl_min10secvolts = 0
            pl_diagnostic = 0
            pl_finish = False
            pl_equalize = False
            pl_ahrsfloat = 0
            pl_truckID = String.Empty
            pl_totalFinishSecs = 0
            pl_continuousFinishSecs = 0
        End Sub

    End Class
#End Region

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ReportDataRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Holds the owning table cast to ReportDataDataTable, so each property can reach its
        ''' column object directly instead of looking it up by name.
        ''' </summary>
        Private tableReportData As ReportDataDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast requires the row to be created by a ReportDataDataTable. A row built for
            ' any other table fails here.
            Me.tableReportData = CType(Me.Table,ReportDataDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bin() As String
            Get
                ' CType on a DBNull value throws InvalidCastException, and these getters have no
                ' null check. Every ReportData column must therefore hold a value before it is
                ' read, which includes the read-then-add steps in AddData.
                Return CType(Me(Me.tableReportData.binColumn),String)
            End Get
            Set
                Me(Me.tableReportData.binColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property appDay() As Date
            Get
                ' AddData compares this value to record appday values and to DateTime values built
                ' at midnight. A time-of-day part stored here would make the date-only extreme
                ' checks never match.
                Return CType(Me(Me.tableReportData.appDayColumn),Date)
            End Get
            Set
                Me(Me.tableReportData.appDayColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property chargeAHR() As Integer
            Get
                ' AddData accumulates this total by adding rounded, day-prorated amp-hour shares.
                ' It must start at a number such as 0 rather than DBNull.
                Return CType(Me(Me.tableReportData.chargeAHRColumn),Integer)
            End Get
            Set
                Me(Me.tableReportData.chargeAHRColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dischargeAHR() As Integer
            Get
                Return CType(Me(Me.tableReportData.dischargeAHRColumn),Integer)
            End Get
            Set
                Me(Me.tableReportData.dischargeAHRColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property plugins() As Integer
            Get
                ' AddData increments this count at most once per qualifying record, and only on
                ' the record's own appday.
                Return CType(Me(Me.tableReportData.pluginsColumn),Integer)
            End Get
            Set
                Me(Me.tableReportData.pluginsColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property chargeMins() As Integer
            Get
                ' AddData accumulates whole minutes here after prorating tct to this row's day and
                ' rounding.
                Return CType(Me(Me.tableReportData.chargeMinsColumn),Integer)
            End Get
            Set
                Me(Me.tableReportData.chargeMinsColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dischargeMins() As Integer
            Get
                Return CType(Me(Me.tableReportData.dischargeMinsColumn),Integer)
            End Get
            Set
                Me(Me.tableReportData.dischargeMinsColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property idleMins() As Integer
            Get
                Return CType(Me(Me.tableReportData.idleMinsColumn),Integer)
            End Get
            Set
                Me(Me.tableReportData.idleMinsColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property chargeMinsFormatted() As String
            Get
                ' This is a text column separate from chargeMins. Nothing in AddData updates it,
                ' so it has to be set independently of the minute total.
                Return CType(Me(Me.tableReportData.chargeMinsFormattedColumn),String)
            End Get
            Set
                Me(Me.tableReportData.chargeMinsFormattedColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dischargeMinsFormatted() As String
            Get
                Return CType(Me(Me.tableReportData.dischargeMinsFormattedColumn),String)
            End Get
            Set
                Me(Me.tableReportData.dischargeMinsFormattedColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property idleMinsFormatted() As String
            Get
                Return CType(Me(Me.tableReportData.idleMinsFormattedColumn),String)
            End Get
            Set
                Me(Me.tableReportData.idleMinsFormattedColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property startChargeTemp() As Integer
            Get
                Return CType(Me(Me.tableReportData.startChargeTempColumn),Integer)
            End Get
            Set
                Me(Me.tableReportData.startChargeTempColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property startDischargeTemp() As Integer
            Get
                Return CType(Me(Me.tableReportData.startDischargeTempColumn),Integer)
            End Get
            Set
                Me(Me.tableReportData.startDischargeTempColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property endChargeTemp() As Integer
            Get
                Return CType(Me(Me.tableReportData.endChargeTempColumn),Integer)
            End Get
            Set
                Me(Me.tableReportData.endChargeTempColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property endDischargeTemp() As Integer
            Get
                Return CType(Me(Me.tableReportData.endDischargeTempColumn),Integer)
            End Get
            Set
                Me(Me.tableReportData.endDischargeTempColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property startChargeSOC() As Integer
            Get
                ' This value is not touched by AddData; only MaxSOC and MinSOC are updated there.
                Return CType(Me(Me.tableReportData.startChargeSOCColumn),Integer)
            End Get
            Set
                Me(Me.tableReportData.startChargeSOCColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property startDischargeSOC() As Integer
            Get
                Return CType(Me(Me.tableReportData.startDischargeSOCColumn),Integer)
            End Get
            Set
                Me(Me.tableReportData.startDischargeSOCColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property endChargeSOC() As Integer
            Get
                Return CType(Me(Me.tableReportData.endChargeSOCColumn),Integer)
            End Get
            Set
                Me(Me.tableReportData.endChargeSOCColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property endDischargeSOC() As Integer
            Get
                Return CType(Me(Me.tableReportData.endDischargeSOCColumn),Integer)
            End Get
            Set
                Me(Me.tableReportData.endDischargeSOCColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fineqCount() As Integer
            Get
                Return CType(Me(Me.tableReportData.fineqCountColumn),Integer)
            End Get
            Set
                Me(Me.tableReportData.fineqCountColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dayCount() As Integer
            Get
                Return CType(Me(Me.tableReportData.dayCountColumn),Integer)
            End Get
            Set
                Me(Me.tableReportData.dayCountColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxSOC() As Integer
            Get
                ' AddData only raises this value. It must be seeded low enough for real readings
                ' to exceed it.
                Return CType(Me(Me.tableReportData.MaxSOCColumn),Integer)
            End Get
            Set
                Me(Me.tableReportData.MaxSOCColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinSOC() As Integer
            Get
                ' AddData only lowers this value, so it must be seeded high. A seed of 0, for
                ' example, would stay 0 unless a negative SOC arrived.
                Return CType(Me(Me.tableReportData.MinSOCColumn),Integer)
            End Get
            Set
                Me(Me.tableReportData.MinSOCColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxTemp() As Integer
            Get
                ' Raised by the btb and bte values of charger records, and by btmax of bdata
                ' records whose btmaxd falls on appDay.
                Return CType(Me(Me.tableReportData.MaxTempColumn),Integer)
            End Get
            Set
                Me(Me.tableReportData.MaxTempColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinTemp() As Integer
            Get
                ' Lowered only by bdata records whose btmind date equals appDay. The charger
                ' branch never changes it.
                Return CType(Me(Me.tableReportData.MinTempColumn),Integer)
            End Get
            Set
                Me(Me.tableReportData.MinTempColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxVoltage() As Double
            Get
                Return CType(Me(Me.tableReportData.MaxVoltageColumn),Double)
            End Get
            Set
                Me(Me.tableReportData.MaxVoltageColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinVoltage() As Double
            Get
                ' Charger records lower this value through pcv; bdata records lower it through
                ' bvmin when bvmind falls on appDay.
                Return CType(Me(Me.tableReportData.MinVoltageColumn),Double)
            End Get
            Set
                Me(Me.tableReportData.MinVoltageColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Adds data to the report data row
        ''' Min and max values are compared and updated if necessary
        ''' Counts and times are added
        ''' </summary>
        Public Sub AddData(ByVal rec As MaxDataExpRow, ByVal MinPlugInTime As Integer)
            ' Starts from the share of the record that lies in the day it began on; 1 means the
            ' record does not cross midnight.
            Dim percFirstDay As Double = MaxDataExpRow.PercentInFirstDay(rec)

            ' When this report row is not the record's own day, it is treated as the following day
            ' and the share is flipped. A 0.4 first-day share becomes 0.6. A record from another
            ' day that does not cross midnight flips from 1 to 0 and is dropped by the next line.
            If appDay <> rec.appday Then
                percFirstDay = 1 - percFirstDay
            End If

            ' Exits before any total, count or extreme is touched, so a record with no minutes on
            ' this day leaves the row unchanged.
            If percFirstDay = 0 Then Exit Sub 'don't add in minutes

            ' The amp-hours are prorated and rounded to a whole number. Math.Round's default
            ' rounds halves to even, so 25 Ahr at 0.5 gives 12.5 and adds 12. The two day rows of
            ' one record can then sum to less than its total.
            Dim val As Double = Math.Round(Convert.ToDouble(rec.ahr) * percFirstDay, 0)

            ' Charger records are checked first. A record with both cdata and bdata True takes
            ' only this branch, and the bdata extremes and type totals below are skipped.
            If rec.cdata = True Then
                chargeAHR = CInt(chargeAHR + val)
                ' A plug-in counts only when the whole record length, not the prorated part,
                ' reaches MinPlugInTime. It is counted only on the record's own appday, so a
                ' session crossing midnight adds one plug-in in total.
                If rec.tct >= MinPlugInTime Then
                    If appDay = rec.appday Then
                        plugins += 1 'only count the first day
                    End If
                End If

                ' val is reused for minutes only after the amp-hour share has been added above.
                ' Reordering these lines would add minutes into chargeAHR.
                val = Math.Round(Convert.ToDouble(rec.tct) * percFirstDay, 0)
                chargeMins = CInt(chargeMins + val)

                ' In this branch the temperature, SOC and voltage extremes are taken from the
                ' record's start and end readings with no date check, so a charge crossing
                ' midnight updates both days' rows.
                If rec.btb > MaxTemp Then
                    MaxTemp = rec.btb
                End If
                If rec.bte > MaxTemp Then
                    MaxTemp = rec.bte
                End If

                If rec.esc > MaxSOC Then
                    MaxSOC = rec.esc
                End If

                ' Start SOC lowers MinSOC and end SOC raises MaxSOC. A charge is not expected to
                ' end below where it began.
                If rec.bsc < MinSOC Then
                    MinSOC = rec.bsc
                End If

                ' pcv lowers MinVoltage and ecv raises MaxVoltage, so the minimum and maximum come
                ' from different fields of the same record.
                If rec.pcv < MinVoltage Then
                    MinVoltage = rec.pcv
                End If

                If rec.ecv > MaxVoltage Then
                    MaxVoltage = rec.ecv
                End If

            ElseIf rec.bdata = True Then
                ' Only "C", "D" and "I" add totals. Any other rectype skips the totals but still
                ' runs the date-matched extreme checks below.
                Select Case rec.rectype
                    Case "C"
                        ' val still holds the prorated amp-hours at this point; the next line
                        ' replaces it with prorated minutes.
                        chargeAHR = CInt(chargeAHR + val)
                        val = Math.Round(Convert.ToDouble(rec.tct) * percFirstDay, 0)
                        chargeMins = CInt(chargeMins + val)
                        If rec.tct >= MinPlugInTime Then
                            If appDay = rec.appday Then
                                plugins += 1 'only count the first day
                            End If
                        End If
                    ' Discharge amp-hours go to dischargeAHR and never reduce chargeAHR. Discharge
                    ' records never add plug-ins.
                    Case "D"
                        dischargeAHR = CInt(dischargeAHR + val)
                        val = Math.Round(Convert.ToDouble(rec.tct) * percFirstDay, 0)
                        dischargeMins = CInt(dischargeMins + val)
                    ' Idle records add only prorated minutes. Their amp-hours are ignored even
                    ' though val was computed.
                    Case "I"
                        val = Math.Round(Convert.ToDouble(rec.tct) * percFirstDay, 0)
                        idleMins = CInt(idleMins + val)
                End Select

                Dim dt As DateTime

                With rec
                    ' Each extreme is accepted only when the calendar date of its own timestamp
                    ' equals appDay. An extreme recorded after midnight is left for the next day's
                    ' row, unlike the prorated totals.
                    dt = New DateTime(.btmaxd.Year, .btmaxd.Month, .btmaxd.Day, 0, 0, 0)
                    ' The built value has a zero time of day, so this equality holds only when
                    ' appDay also has no time part.
                    If (dt = appDay) Then
                        If (.btmax > MaxTemp) Then
                            MaxTemp = .btmax
                        End If
                    End If

                    dt = New DateTime(.btmind.Year, .btmind.Month, .btmind.Day, 0, 0, 0)
                    If (dt = appDay) Then
                        If (.btmin < MinTemp) Then
                            ' The minimum temperature goes through CInt before it is stored in the
                            ' Integer column, unlike the maximum above.
                            MinTemp = CInt(.btmin)
                        End If
                    End If

                    ' The voltage extremes use the same date-of-timestamp rule as the temperature
                    ' extremes. For example, a bvmaxd on the day after appDay leaves MaxVoltage
                    ' unchanged here even if bvmax is higher.
                    dt = New DateTime(.bvmaxd.Year, .bvmaxd.Month, .bvmaxd.Day, 0, 0, 0)
                    If (dt = appDay) Then
                        If (.bvmax > MaxVoltage) Then
                            MaxVoltage = .bvmax
                        End If
                    End If

                    dt = New DateTime(.bvmind.Year, .bvmind.Month, .bvmind.Day, 0, 0, 0)
                    If (dt = appDay) Then
                        If (.bvmin < MinVoltage) Then
                            MinVoltage = .bvmin
                        End If
                    End If
                End With
            End If

        End Sub

    End Class


End Class
