    
Partial Public Class FastwareSQL
    Inherits DataSet
    
    Partial Public Class ReportDataRow
        Inherits DataRow
        
        Public Sub InitializeRow(ByVal sumDate As DateTime, ByVal id As String)
            With Me
                .chargeAHR = 0
                .bin = id
                .appDay = sumDate
                .chargeMins = 0
                .dischargeAHR = 0
                .dischargeMins = 0
                .idleMins = 0
                .MaxSOC = 0
                .MaxTemp = 0
                .MaxVoltage = 0
                .MinSOC = 999
                .MinTemp = 999
                .MinVoltage = 999
                .plugins = 0
                .chargeAHR = 0
                .startChargeTemp = 0
                .startDischargeTemp = 0
                .endChargeTemp = 0
                .endDischargeTemp = 0
                .startChargeSOC = 0
                .endChargeSOC = 0
                .endDischargeSOC = 0
                .startDischargeSOC = 0
                .fineqCount = 0
                .dayCount = 1
                .idleMinsFormatted = ""
                .chargeMinsFormatted = ""
                .dischargeMinsFormatted = ""
            End With
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CycleRow
        Inherits DataRow
        
        Private tableCycle As CycleDataTable
        Private lastDischargeRec As MaxDataExpRow = Nothing
        Private firstDischarge As Boolean = True
        Private firstRecord As Boolean = True
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableCycle = CType(Me.Table,CycleDataTable)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bin() As String
            Get
                Return CType(Me(Me.tableCycle.binColumn),String)
            End Get
            Set
                Me(Me.tableCycle.binColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property appDay() As Date
            Get
                Return CType(Me(Me.tableCycle.appDayColumn),Date)
            End Get
            Set
                Me(Me.tableCycle.appDayColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property chg_start() As Date
            Get
                Return CType(Me(Me.tableCycle.chg_startColumn),Date)
            End Get
            Set
                Me(Me.tableCycle.chg_startColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property chg_duration() As Integer
            Get
                Return CType(Me(Me.tableCycle.chg_durationColumn),Integer)
            End Get
            Set
                Me(Me.tableCycle.chg_durationColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property chg_startTemp() As Integer
            Get
                Return CType(Me(Me.tableCycle.chg_startTempColumn),Integer)
            End Get
            Set
                Me(Me.tableCycle.chg_startTempColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property chg_endTemp() As Integer
            Get
                Return CType(Me(Me.tableCycle.chg_endTempColumn),Integer)
            End Get
            Set
                Me(Me.tableCycle.chg_endTempColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property chg_maxTemp() As Integer
            Get
                Return CType(Me(Me.tableCycle.chg_maxTempColumn),Integer)
            End Get
            Set
                Me(Me.tableCycle.chg_maxTempColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property chg_startVolts() As Double
            Get
                Return CType(Me(Me.tableCycle.chg_startVoltsColumn),Double)
            End Get
            Set
                Me(Me.tableCycle.chg_startVoltsColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property chg_endVolts() As Double
            Get
                Return CType(Me(Me.tableCycle.chg_endVoltsColumn),Double)
            End Get
            Set
                Me(Me.tableCycle.chg_endVoltsColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property chg_maxVolts() As Double
            Get
                Return CType(Me(Me.tableCycle.chg_maxVoltsColumn),Double)
            End Get
            Set
                Me(Me.tableCycle.chg_maxVoltsColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property chg_ahrs() As Integer
            Get
                Return CType(Me(Me.tableCycle.chg_ahrsColumn),Integer)
            End Get
            Set
                Me(Me.tableCycle.chg_ahrsColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property chg_maxCurrent() As Integer
            Get
                Return CType(Me(Me.tableCycle.chg_maxCurrentColumn),Integer)
            End Get
            Set
                Me(Me.tableCycle.chg_maxCurrentColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property chg_endCurrent() As Integer
            Get
                Return CType(Me(Me.tableCycle.chg_endCurrentColumn),Integer)
            End Get
            Set
                Me(Me.tableCycle.chg_endCurrentColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property chg_waterLow() As Boolean
            Get
                Return CType(Me(Me.tableCycle.chg_waterLowColumn),Boolean)
            End Get
            Set
                Me(Me.tableCycle.chg_waterLowColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property chg_waterLowDate() As Date
            Get
                Return CType(Me(Me.tableCycle.chg_waterLowDateColumn),Date)
            End Get
            Set
                Me(Me.tableCycle.chg_waterLowDateColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dis_start() As Date
            Get
                Return CType(Me(Me.tableCycle.dis_startColumn),Date)
            End Get
            Set
                Me(Me.tableCycle.dis_startColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dis_startTemp() As Integer
            Get
                Return CType(Me(Me.tableCycle.dis_startTempColumn),Integer)
            End Get
            Set
                Me(Me.tableCycle.dis_startTempColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dis_endTemp() As Integer
            Get
                Return CType(Me(Me.tableCycle.dis_endTempColumn),Integer)
            End Get
            Set
                Me(Me.tableCycle.dis_endTempColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dis_maxTemp() As Integer
            Get
                Return CType(Me(Me.tableCycle.dis_maxTempColumn),Integer)
            End Get
            Set
                Me(Me.tableCycle.dis_maxTempColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dis_maxTempDate() As Date
            Get
                Return CType(Me(Me.tableCycle.dis_maxTempDateColumn),Date)
            End Get
            Set
                Me(Me.tableCycle.dis_maxTempDateColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dis_startVolts() As Double
            Get
                Return CType(Me(Me.tableCycle.dis_startVoltsColumn),Double)
            End Get
            Set
                Me(Me.tableCycle.dis_startVoltsColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dis_endVolts() As Double
            Get
                Return CType(Me(Me.tableCycle.dis_endVoltsColumn),Double)
            End Get
            Set
                Me(Me.tableCycle.dis_endVoltsColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dis_minVolts10sec() As Double
            Get
                Return CType(Me(Me.tableCycle.dis_minVolts10secColumn),Double)
            End Get
            Set
                Me(Me.tableCycle.dis_minVolts10secColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dis_minVolts10secDate() As Date
            Get
                Return CType(Me(Me.tableCycle.dis_minVolts10secDateColumn),Date)
            End Get
            Set
                Me(Me.tableCycle.dis_minVolts10secDateColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dis_endSOC() As Integer
            Get
                Return CType(Me(Me.tableCycle.dis_endSOCColumn),Integer)
            End Get
            Set
                Me(Me.tableCycle.dis_endSOCColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dis_minVolts2sec() As Double
            Get
                Return CType(Me(Me.tableCycle.dis_minVolts2secColumn),Double)
            End Get
            Set
                Me(Me.tableCycle.dis_minVolts2secColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dis_minVolts2secDate() As Date
            Get
                Return CType(Me(Me.tableCycle.dis_minVolts2secDateColumn),Date)
            End Get
            Set
                Me(Me.tableCycle.dis_minVolts2secDateColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dis_waterLow() As Boolean
            Get
                Return CType(Me(Me.tableCycle.dis_waterLowColumn),Boolean)
            End Get
            Set
                Me(Me.tableCycle.dis_waterLowColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dis_waterLowDate() As Date
            Get
                Return CType(Me(Me.tableCycle.dis_waterLowDateColumn),Date)
            End Get
            Set
                Me(Me.tableCycle.dis_waterLowDateColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dis_ahr() As Integer
            Get
                Return CType(Me(Me.tableCycle.dis_ahrColumn),Integer)
            End Get
            Set
                Me(Me.tableCycle.dis_ahrColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dis_timeIdle() As Integer
            Get
                Return CType(Me(Me.tableCycle.dis_timeIdleColumn),Integer)
            End Get
            Set
                Me(Me.tableCycle.dis_timeIdleColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dis_duration() As Integer
            Get
                Return CType(Me(Me.tableCycle.dis_durationColumn),Integer)
            End Get
            Set
                Me(Me.tableCycle.dis_durationColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property capacity() As Integer
            Get
                Return CType(Me(Me.tableCycle.capacityColumn),Integer)
            End Get
            Set
                Me(Me.tableCycle.capacityColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property voltage() As Integer
            Get
                Return CType(Me(Me.tableCycle.voltageColumn),Integer)
            End Get
            Set
                Me(Me.tableCycle.voltageColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property chg_startCellVoltage() As Double
            Get
                Return CType(Me(Me.tableCycle.chg_startCellVoltageColumn),Double)
            End Get
            Set
                Me(Me.tableCycle.chg_startCellVoltageColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property chg_endCellVoltage() As Double
            Get
                Return CType(Me(Me.tableCycle.chg_endCellVoltageColumn),Double)
            End Get
            Set
                Me(Me.tableCycle.chg_endCellVoltageColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dis_startCellVoltage() As Double
            Get
                Return CType(Me(Me.tableCycle.dis_startCellVoltageColumn),Double)
            End Get
            Set
                Me(Me.tableCycle.dis_startCellVoltageColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dis_endCellVoltage() As Double
            Get
                Return CType(Me(Me.tableCycle.dis_endCellVoltageColumn),Double)
            End Get
            Set
                Me(Me.tableCycle.dis_endCellVoltageColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dis_minVolts10secCell() As Double
            Get
                Return CType(Me(Me.tableCycle.dis_minVolts10secCellColumn),Double)
            End Get
            Set
                Me(Me.tableCycle.dis_minVolts10secCellColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dis_minVolts2secCell() As String
            Get
                Try 
                    Return CType(Me(Me.tableCycle.dis_minVolts2secCellColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'dis_minVolts2secCell' in table 'Cycle' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCycle.dis_minVolts2secCellColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dis_depth() As Double
            Get
                Return CType(Me(Me.tableCycle.dis_depthColumn),Double)
            End Get
            Set
                Me(Me.tableCycle.dis_depthColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdis_minVolts2secCellNull() As Boolean
            Return Me.IsNull(Me.tableCycle.dis_minVolts2secCellColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdis_minVolts2secCellNull()
            Me(Me.tableCycle.dis_minVolts2secCellColumn) = System.Convert.DBNull
        End Sub
        
        Public Function ProcessEvent(ByVal data As MaxDataExpRow) As Boolean
            Try
                If Not data.bdata Then
                    Return False
                End If
                CheckMaxMin(data)
                Select Case data.rectype
                    Case "C"
                        If lastDischargeRec Is Nothing Or data.tct < 10 Then
                            chg_ahrs = chg_ahrs + data.ahr
                            chg_duration = chg_duration + data.tct
                        Else
                            CompleteCycle(data)
                            Return True
                        End If
                    Case "D"
                        AddDischarge(data)
                    Case "I"
                End Select
            Catch ex As Exception
                Throw New Exception("Cycle Create error: " & ex.Message)
            End Try
            Return False
        End Function
        
        Public Function StartCycle(ByVal dataTable As MaxDataExpDataTable, ByVal startidx As Integer, ByVal cp As Integer, ByVal volts As Integer) As Integer
            Dim row As MaxDataExpRow
            Dim i As Integer = 0
            Try
                For i = startidx To dataTable.Rows.Count - 1
                    row = CType(dataTable.Rows(i), MaxDataExpRow)
                    If row.bdata AndAlso row.rectype = "C" AndAlso row.tct >= 10 Then
                        Initialize(row, cp, volts)
                        Return i + 1
                    End If
                Next
                Return dataTable.Rows.Count
            Catch ex As Exception
                Throw New Exception("First Cycle Row: " & ex.Message)
            End Try
        End Function
        
        Private Sub CompleteCycle(ByVal data As MaxDataExpRow)
            Dim endTime As DateTime
            Dim span As TimeSpan
            Try
                If lastDischargeRec Is Nothing Then
                    endTime = data.cd
                    dis_endTemp = data.btb
                    dis_endVolts = data.pcv
                Else
                    endTime = lastDischargeRec.cd.AddMinutes(lastDischargeRec.tct)
                    dis_endTemp = lastDischargeRec.bte
                    dis_endVolts = lastDischargeRec.ecv
                End If
                span = endTime.Subtract(dis_start)
                dis_duration = CInt(span.TotalMinutes)
                dis_endSOC = 0
                dis_depth = LogFunctions.DischargeDepth(dis_ahr, capacity)
                dis_endCellVoltage = LogFunctions.CellVoltage(dis_endVolts, voltage)
            Catch ex As Exception
            End Try
        End Sub
        
        Private Sub CheckMaxMin(ByVal data As MaxDataExpRow)
            If data.btmax > dis_maxTemp Or firstRecord Then
                dis_maxTemp = data.btmax
                dis_maxTempDate = data.btmaxd
            End If
            If data.pl_min2secvolts < dis_minVolts2sec Or firstDischarge Then
                dis_minVolts2sec = data.pl_min2secvolts
                dis_minVolts2secDate = data.cd
                dis_minVolts2secCell = CStr(LogFunctions.CellVoltage(dis_minVolts2sec, voltage))
            End If
            If data.pl_min10secvolts < dis_minVolts10sec Or firstDischarge Then
                dis_minVolts10sec = data.pl_min10secvolts
                dis_minVolts10secDate = data.cd
                dis_minVolts10secCell = LogFunctions.CellVoltage(dis_minVolts10sec, voltage)
            End If
            firstRecord = False
        End Sub
        
        Private Sub AddDischarge(ByVal data As MaxDataExpRow)
            lastDischargeRec = data
            dis_ahr = dis_ahr + data.ahr
            If firstDischarge Then
                dis_start = data.cd
                dis_startTemp = data.btb
                dis_startVolts = data.pcv
                dis_startCellVoltage = LogFunctions.CellVoltage(dis_startVolts, voltage)
                firstDischarge = False
            End If
            If data.eellow AndAlso Not dis_waterLow Then
                dis_waterLow = True
                dis_waterLowDate = data.cd
            End If
            firstDischarge = False
        End Sub
        
        Public Sub Initialize(ByVal rec As MaxDataExpRow, ByVal cp As Integer, ByVal volts As Integer)
            bin = rec.bin
            appDay = rec.appday
            capacity = cp
            voltage = volts
            chg_start = rec.cd
            chg_duration = rec.tct
            chg_startTemp = rec.btb
            chg_endTemp = rec.bte
            chg_maxTemp = rec.btmax
            chg_startVolts = rec.pcv
            chg_startCellVoltage = LogFunctions.CellVoltage(chg_startVolts, voltage)
            chg_endVolts = rec.ecv
            chg_endCellVoltage = LogFunctions.CellVoltage(chg_endVolts, voltage)
            chg_maxVolts = rec.bvmax
            chg_ahrs = rec.ahr
            chg_maxCurrent = rec.mca
            chg_endCurrent = -1
            If rec.bellow And rec.eellow Then
                chg_waterLow = True
                chg_waterLowDate = rec.cd
            Else
                chg_waterLow = False
                chg_waterLowDate = LogFunctions.DefaultDate()
            End If
            dis_ahr = 0
            dis_timeIdle = 0
            dis_start = LogFunctions.DefaultDate()
            dis_duration = 0
            dis_startTemp = rec.bte
            dis_endTemp = -1
            dis_maxTemp = rec.bte
            dis_maxTempDate = dis_start
            dis_startVolts = rec.ecv
            dis_startCellVoltage = LogFunctions.CellVoltage(dis_startVolts, voltage)
            dis_endVolts = -1
            dis_waterLow = chg_waterLow
            If dis_waterLow Then
                dis_waterLowDate = dis_start
            Else
                dis_waterLowDate = LogFunctions.DefaultDate()
            End If
            dis_depth = 0
            dis_minVolts2sec = 0
            dis_minVolts10sec = 0
            dis_minVolts2secDate = LogFunctions.DefaultDate()
            dis_minVolts10secDate = LogFunctions.DefaultDate()
            dis_minVolts2secCell = CStr(LogFunctions.CellVoltage(dis_minVolts2sec, voltage))
            dis_minVolts10secCell = LogFunctions.CellVoltage(dis_minVolts10sec, voltage)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class TruckRow
        Inherits DataRow
        
        Private tableTruck As TruckDataTable
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableTruck = CType(Me.Table,TruckDataTable)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pl_truckID() As String
            Get
                Return CType(Me(Me.tableTruck.pl_truckIDColumn),String)
            End Get
            Set
                Me(Me.tableTruck.pl_truckIDColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bmn() As String
            Get
                Try 
                    Return CType(Me(Me.tableTruck.bmnColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'bmn' in table 'Truck' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTruck.bmnColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property trucksed() As String
            Get
                Try 
                    Return CType(Me(Me.tableTruck.trucksedColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'trucksed' in table 'Truck' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTruck.trucksedColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lookupgrp() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTruck.lookupgrpColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'lookupgrp' in table 'Truck' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTruck.lookupgrpColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property reportlvl() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTruck.reportlvlColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'reportlvl' in table 'Truck' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTruck.reportlvlColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tagname() As String
            Get
                Try 
                    Return CType(Me(Me.tableTruck.tagnameColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'tagname' in table 'Truck' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTruck.tagnameColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property longname() As String
            Get
                Try 
                    Return CType(Me(Me.tableTruck.longnameColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'longname' in table 'Truck' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTruck.longnameColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InfoID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTruck.InfoIDColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'InfoID' in table 'Truck' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTruck.InfoIDColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ScheduleID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTruck.ScheduleIDColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ScheduleID' in table 'Truck' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTruck.ScheduleIDColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbmnNull() As Boolean
            Return Me.IsNull(Me.tableTruck.bmnColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbmnNull()
            Me(Me.tableTruck.bmnColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstrucksedNull() As Boolean
            Return Me.IsNull(Me.tableTruck.trucksedColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettrucksedNull()
            Me(Me.tableTruck.trucksedColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslookupgrpNull() As Boolean
            Return Me.IsNull(Me.tableTruck.lookupgrpColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlookupgrpNull()
            Me(Me.tableTruck.lookupgrpColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsreportlvlNull() As Boolean
            Return Me.IsNull(Me.tableTruck.reportlvlColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetreportlvlNull()
            Me(Me.tableTruck.reportlvlColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstagnameNull() As Boolean
            Return Me.IsNull(Me.tableTruck.tagnameColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettagnameNull()
            Me(Me.tableTruck.tagnameColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslongnameNull() As Boolean
            Return Me.IsNull(Me.tableTruck.longnameColumn)
        End Function
        
    End Class
    
End Class
