Partial Public Class FastwareSQL
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class CycleDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnbin As Global.System.Data.DataColumn
        
        Private columnappDay As Global.System.Data.DataColumn
        
        Private columnchg_start As Global.System.Data.DataColumn
        
        Private columnchg_duration As Global.System.Data.DataColumn
        
        Private columnchg_startTemp As Global.System.Data.DataColumn
        
        Private columnchg_endTemp As Global.System.Data.DataColumn
        
        Private columnchg_maxTemp As Global.System.Data.DataColumn
        
        Private columnchg_startVolts As Global.System.Data.DataColumn
        
        Private columnchg_endVolts As Global.System.Data.DataColumn
        
        Private columnchg_maxVolts As Global.System.Data.DataColumn
        
        Private columnchg_ahrs As Global.System.Data.DataColumn
        
        Private columnchg_maxCurrent As Global.System.Data.DataColumn
        
        Private columnchg_endCurrent As Global.System.Data.DataColumn
        
        Private columnchg_waterLow As Global.System.Data.DataColumn
        
        Private columnchg_waterLowDate As Global.System.Data.DataColumn
        
        Private columndis_start As Global.System.Data.DataColumn
        
        Private columndis_startTemp As Global.System.Data.DataColumn
        
        Private columndis_endTemp As Global.System.Data.DataColumn
        
        Private columndis_maxTemp As Global.System.Data.DataColumn
        
        Private columndis_maxTempDate As Global.System.Data.DataColumn
        
        Private columndis_startVolts As Global.System.Data.DataColumn
        
        Private columndis_endVolts As Global.System.Data.DataColumn
        
        Private columndis_minVolts10sec As Global.System.Data.DataColumn
        
        Private columndis_minVolts10secDate As Global.System.Data.DataColumn
        
        Private columndis_endSOC As Global.System.Data.DataColumn
        
        Private columndis_minVolts2sec As Global.System.Data.DataColumn
        
        Private columndis_minVolts2secDate As Global.System.Data.DataColumn
        
        Private columndis_waterLow As Global.System.Data.DataColumn
        
        Private columndis_waterLowDate As Global.System.Data.DataColumn
        
        Private columndis_ahr As Global.System.Data.DataColumn
        
        Private columndis_timeIdle As Global.System.Data.DataColumn
        
        Private columndis_duration As Global.System.Data.DataColumn
        
        Private columncapacity As Global.System.Data.DataColumn
        
        Private columnvoltage As Global.System.Data.DataColumn
        
        Private columnchg_startCellVoltage As Global.System.Data.DataColumn
        
        Private columnchg_endCellVoltage As Global.System.Data.DataColumn
        
        Private columndis_startCellVoltage As Global.System.Data.DataColumn
        
        Private columndis_endCellVoltage As Global.System.Data.DataColumn
        
        Private columndis_minVolts10secCell As Global.System.Data.DataColumn
        
        Private columndis_minVolts2secCell As Global.System.Data.DataColumn
        
        Private columndis_depth As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Cycle"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property binColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property appDayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnappDay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property chg_startColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnchg_start
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property chg_durationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnchg_duration
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property chg_startTempColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnchg_startTemp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property chg_endTempColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnchg_endTemp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property chg_maxTempColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnchg_maxTemp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property chg_startVoltsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnchg_startVolts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property chg_endVoltsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnchg_endVolts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property chg_maxVoltsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnchg_maxVolts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property chg_ahrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnchg_ahrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property chg_maxCurrentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnchg_maxCurrent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property chg_endCurrentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnchg_endCurrent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property chg_waterLowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnchg_waterLow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property chg_waterLowDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnchg_waterLowDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dis_startColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndis_start
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dis_startTempColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndis_startTemp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dis_endTempColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndis_endTemp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dis_maxTempColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndis_maxTemp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dis_maxTempDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndis_maxTempDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dis_startVoltsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndis_startVolts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dis_endVoltsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndis_endVolts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dis_minVolts10secColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndis_minVolts10sec
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dis_minVolts10secDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndis_minVolts10secDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dis_endSOCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndis_endSOC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dis_minVolts2secColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndis_minVolts2sec
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dis_minVolts2secDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndis_minVolts2secDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dis_waterLowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndis_waterLow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dis_waterLowDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndis_waterLowDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dis_ahrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndis_ahr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dis_timeIdleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndis_timeIdle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dis_durationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndis_duration
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property capacityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncapacity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property voltageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvoltage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property chg_startCellVoltageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnchg_startCellVoltage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property chg_endCellVoltageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnchg_endCellVoltage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dis_startCellVoltageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndis_startCellVoltage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dis_endCellVoltageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndis_endCellVoltage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dis_minVolts10secCellColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndis_minVolts10secCell
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dis_minVolts2secCellColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndis_minVolts2secCell
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dis_depthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndis_depth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As CycleRow
            Get
                Return CType(Me.Rows(index),CycleRow)
            End Get
        End Property
        
        Public Event CycleRowChanging As CycleRowChangeEventHandler
        
        Public Event CycleRowChanged As CycleRowChangeEventHandler
        
        Public Event CycleRowDeleting As CycleRowChangeEventHandler
        
        Public Event CycleRowDeleted As CycleRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCycleRow(ByVal row As CycleRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCycleRow( _
                    ByVal bin As String,  _
                    ByVal appDay As Date,  _
                    ByVal chg_start As Date,  _
                    ByVal chg_duration As Integer,  _
                    ByVal chg_startTemp As Integer,  _
                    ByVal chg_endTemp As Integer,  _
                    ByVal chg_maxTemp As Integer,  _
                    ByVal chg_startVolts As Double,  _
                    ByVal chg_endVolts As Double,  _
                    ByVal chg_maxVolts As Double,  _
                    ByVal chg_ahrs As Integer,  _
                    ByVal chg_maxCurrent As Integer,  _
                    ByVal chg_endCurrent As Integer,  _
                    ByVal chg_waterLow As Boolean,  _
                    ByVal chg_waterLowDate As Date,  _
                    ByVal dis_start As Date,  _
                    ByVal dis_startTemp As Integer,  _
                    ByVal dis_endTemp As Integer,  _
                    ByVal dis_maxTemp As Integer,  _
                    ByVal dis_maxTempDate As Date,  _
                    ByVal dis_startVolts As Double,  _
                    ByVal dis_endVolts As Double,  _
                    ByVal dis_minVolts10sec As Double,  _
                    ByVal dis_minVolts10secDate As Date,  _
                    ByVal dis_endSOC As Integer,  _
                    ByVal dis_minVolts2sec As Double,  _
                    ByVal dis_minVolts2secDate As Date,  _
                    ByVal dis_waterLow As Boolean,  _
                    ByVal dis_waterLowDate As Date,  _
                    ByVal dis_ahr As Integer,  _
                    ByVal dis_timeIdle As Integer,  _
                    ByVal dis_duration As Integer,  _
                    ByVal capacity As Integer,  _
                    ByVal voltage As Integer,  _
                    ByVal chg_startCellVoltage As Double,  _
                    ByVal chg_endCellVoltage As Double,  _
                    ByVal dis_startCellVoltage As Double,  _
                    ByVal dis_endCellVoltage As Double,  _
                    ByVal dis_minVolts10secCell As Double,  _
                    ByVal dis_minVolts2secCell As String,  _
                    ByVal dis_depth As Double) As CycleRow
            Dim rowCycleRow As CycleRow = CType(Me.NewRow,CycleRow)
            Dim columnValuesArray() As Object = New Object() {bin, appDay, chg_start, chg_duration, chg_startTemp, chg_endTemp, chg_maxTemp, chg_startVolts, chg_endVolts, chg_maxVolts, chg_ahrs, chg_maxCurrent, chg_endCurrent, chg_waterLow, chg_waterLowDate, dis_start, dis_startTemp, dis_endTemp, dis_maxTemp, dis_maxTempDate, dis_startVolts, dis_endVolts, dis_minVolts10sec, dis_minVolts10secDate, dis_endSOC, dis_minVolts2sec, dis_minVolts2secDate, dis_waterLow, dis_waterLowDate, dis_ahr, dis_timeIdle, dis_duration, capacity, voltage, chg_startCellVoltage, chg_endCellVoltage, dis_startCellVoltage, dis_endCellVoltage, dis_minVolts10secCell, dis_minVolts2secCell, dis_depth}
            rowCycleRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCycleRow)
            Return rowCycleRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CycleDataTable = CType(MyBase.Clone,CycleDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CycleDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnbin = MyBase.Columns("bin")
            Me.columnappDay = MyBase.Columns("appDay")
            Me.columnchg_start = MyBase.Columns("chg_start")
            Me.columnchg_duration = MyBase.Columns("chg_duration")
            Me.columnchg_startTemp = MyBase.Columns("chg_startTemp")
            Me.columnchg_endTemp = MyBase.Columns("chg_endTemp")
            Me.columnchg_maxTemp = MyBase.Columns("chg_maxTemp")
            Me.columnchg_startVolts = MyBase.Columns("chg_startVolts")
            Me.columnchg_endVolts = MyBase.Columns("chg_endVolts")
            Me.columnchg_maxVolts = MyBase.Columns("chg_maxVolts")
            Me.columnchg_ahrs = MyBase.Columns("chg_ahrs")
            Me.columnchg_maxCurrent = MyBase.Columns("chg_maxCurrent")
            Me.columnchg_endCurrent = MyBase.Columns("chg_endCurrent")
            Me.columnchg_waterLow = MyBase.Columns("chg_waterLow")
            Me.columnchg_waterLowDate = MyBase.Columns("chg_waterLowDate")
            Me.columndis_start = MyBase.Columns("dis_start")
            Me.columndis_startTemp = MyBase.Columns("dis_startTemp")
            Me.columndis_endTemp = MyBase.Columns("dis_endTemp")
            Me.columndis_maxTemp = MyBase.Columns("dis_maxTemp")
            Me.columndis_maxTempDate = MyBase.Columns("dis_maxTempDate")
            Me.columndis_startVolts = MyBase.Columns("dis_startVolts")
            Me.columndis_endVolts = MyBase.Columns("dis_endVolts")
            Me.columndis_minVolts10sec = MyBase.Columns("dis_minVolts10sec")
            Me.columndis_minVolts10secDate = MyBase.Columns("dis_minVolts10secDate")
            Me.columndis_endSOC = MyBase.Columns("dis_endSOC")
            Me.columndis_minVolts2sec = MyBase.Columns("dis_minVolts2sec")
            Me.columndis_minVolts2secDate = MyBase.Columns("dis_minVolts2secDate")
            Me.columndis_waterLow = MyBase.Columns("dis_waterLow")
            Me.columndis_waterLowDate = MyBase.Columns("dis_waterLowDate")
            Me.columndis_ahr = MyBase.Columns("dis_ahr")
            Me.columndis_timeIdle = MyBase.Columns("dis_timeIdle")
            Me.columndis_duration = MyBase.Columns("dis_duration")
            Me.columncapacity = MyBase.Columns("capacity")
            Me.columnvoltage = MyBase.Columns("voltage")
            Me.columnchg_startCellVoltage = MyBase.Columns("chg_startCellVoltage")
            Me.columnchg_endCellVoltage = MyBase.Columns("chg_endCellVoltage")
            Me.columndis_startCellVoltage = MyBase.Columns("dis_startCellVoltage")
            Me.columndis_endCellVoltage = MyBase.Columns("dis_endCellVoltage")
            Me.columndis_minVolts10secCell = MyBase.Columns("dis_minVolts10secCell")
            Me.columndis_minVolts2secCell = MyBase.Columns("dis_minVolts2secCell")
            Me.columndis_depth = MyBase.Columns("dis_depth")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnbin = New Global.System.Data.DataColumn("bin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbin)
            Me.columnappDay = New Global.System.Data.DataColumn("appDay", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnappDay)
            Me.columnchg_start = New Global.System.Data.DataColumn("chg_start", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchg_start)
            Me.columnchg_duration = New Global.System.Data.DataColumn("chg_duration", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchg_duration)
            Me.columnchg_startTemp = New Global.System.Data.DataColumn("chg_startTemp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchg_startTemp)
            Me.columnchg_endTemp = New Global.System.Data.DataColumn("chg_endTemp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchg_endTemp)
            Me.columnchg_maxTemp = New Global.System.Data.DataColumn("chg_maxTemp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchg_maxTemp)
            Me.columnchg_startVolts = New Global.System.Data.DataColumn("chg_startVolts", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchg_startVolts)
            Me.columnchg_endVolts = New Global.System.Data.DataColumn("chg_endVolts", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchg_endVolts)
            Me.columnchg_maxVolts = New Global.System.Data.DataColumn("chg_maxVolts", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchg_maxVolts)
            Me.columnchg_ahrs = New Global.System.Data.DataColumn("chg_ahrs", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchg_ahrs)
            Me.columnchg_maxCurrent = New Global.System.Data.DataColumn("chg_maxCurrent", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchg_maxCurrent)
            Me.columnchg_endCurrent = New Global.System.Data.DataColumn("chg_endCurrent", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchg_endCurrent)
            Me.columnchg_waterLow = New Global.System.Data.DataColumn("chg_waterLow", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchg_waterLow)
            Me.columnchg_waterLowDate = New Global.System.Data.DataColumn("chg_waterLowDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchg_waterLowDate)
            Me.columndis_start = New Global.System.Data.DataColumn("dis_start", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndis_start)
            Me.columndis_startTemp = New Global.System.Data.DataColumn("dis_startTemp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndis_startTemp)
            Me.columndis_endTemp = New Global.System.Data.DataColumn("dis_endTemp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndis_endTemp)
            Me.columndis_maxTemp = New Global.System.Data.DataColumn("dis_maxTemp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndis_maxTemp)
            Me.columndis_maxTempDate = New Global.System.Data.DataColumn("dis_maxTempDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndis_maxTempDate)
            Me.columndis_startVolts = New Global.System.Data.DataColumn("dis_startVolts", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndis_startVolts)
            Me.columndis_endVolts = New Global.System.Data.DataColumn("dis_endVolts", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndis_endVolts)
            Me.columndis_minVolts10sec = New Global.System.Data.DataColumn("dis_minVolts10sec", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndis_minVolts10sec)
            Me.columndis_minVolts10secDate = New Global.System.Data.DataColumn("dis_minVolts10secDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndis_minVolts10secDate)
            Me.columndis_endSOC = New Global.System.Data.DataColumn("dis_endSOC", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndis_endSOC)
            Me.columndis_minVolts2sec = New Global.System.Data.DataColumn("dis_minVolts2sec", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndis_minVolts2sec)
            Me.columndis_minVolts2secDate = New Global.System.Data.DataColumn("dis_minVolts2secDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndis_minVolts2secDate)
            Me.columndis_waterLow = New Global.System.Data.DataColumn("dis_waterLow", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndis_waterLow)
            Me.columndis_waterLowDate = New Global.System.Data.DataColumn("dis_waterLowDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndis_waterLowDate)
            Me.columndis_ahr = New Global.System.Data.DataColumn("dis_ahr", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndis_ahr)
            Me.columndis_timeIdle = New Global.System.Data.DataColumn("dis_timeIdle", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndis_timeIdle)
            Me.columndis_duration = New Global.System.Data.DataColumn("dis_duration", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndis_duration)
            Me.columncapacity = New Global.System.Data.DataColumn("capacity", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncapacity)
            Me.columnvoltage = New Global.System.Data.DataColumn("voltage", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvoltage)
            Me.columnchg_startCellVoltage = New Global.System.Data.DataColumn("chg_startCellVoltage", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchg_startCellVoltage)
            Me.columnchg_endCellVoltage = New Global.System.Data.DataColumn("chg_endCellVoltage", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchg_endCellVoltage)
            Me.columndis_startCellVoltage = New Global.System.Data.DataColumn("dis_startCellVoltage", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndis_startCellVoltage)
            Me.columndis_endCellVoltage = New Global.System.Data.DataColumn("dis_endCellVoltage", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndis_endCellVoltage)
            Me.columndis_minVolts10secCell = New Global.System.Data.DataColumn("dis_minVolts10secCell", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndis_minVolts10secCell)
            Me.columndis_minVolts2secCell = New Global.System.Data.DataColumn("dis_minVolts2secCell", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndis_minVolts2secCell)
            Me.columndis_depth = New Global.System.Data.DataColumn("dis_depth", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndis_depth)
            Me.columnbin.AllowDBNull = false
            Me.columnbin.MaxLength = 10
            Me.columnappDay.AllowDBNull = false
            Me.columnchg_start.AllowDBNull = false
            Me.columnchg_duration.AllowDBNull = false
            Me.columnchg_startTemp.AllowDBNull = false
            Me.columnchg_endTemp.AllowDBNull = false
            Me.columnchg_maxTemp.AllowDBNull = false
            Me.columnchg_startVolts.AllowDBNull = false
            Me.columnchg_endVolts.AllowDBNull = false
            Me.columnchg_maxVolts.AllowDBNull = false
            Me.columnchg_ahrs.AllowDBNull = false
            Me.columnchg_maxCurrent.AllowDBNull = false
            Me.columnchg_endCurrent.AllowDBNull = false
            Me.columnchg_waterLow.AllowDBNull = false
            Me.columnchg_waterLowDate.AllowDBNull = false
            Me.columndis_start.AllowDBNull = false
            Me.columndis_startTemp.AllowDBNull = false
            Me.columndis_endTemp.AllowDBNull = false
            Me.columndis_maxTemp.AllowDBNull = false
            Me.columndis_maxTempDate.AllowDBNull = false
            Me.columndis_startVolts.AllowDBNull = false
            Me.columndis_endVolts.AllowDBNull = false
            Me.columndis_minVolts10sec.AllowDBNull = false
            Me.columndis_minVolts10secDate.AllowDBNull = false
            Me.columndis_endSOC.AllowDBNull = false
            Me.columndis_minVolts2sec.AllowDBNull = false
            Me.columndis_minVolts2secDate.AllowDBNull = false
            Me.columndis_waterLow.AllowDBNull = false
            Me.columndis_waterLowDate.AllowDBNull = false
            Me.columndis_ahr.AllowDBNull = false
            Me.columndis_timeIdle.AllowDBNull = false
            Me.columndis_duration.AllowDBNull = false
            Me.columncapacity.AllowDBNull = false
            Me.columnvoltage.AllowDBNull = false
            Me.columnchg_startCellVoltage.AllowDBNull = false
            Me.columnchg_endCellVoltage.AllowDBNull = false
            Me.columndis_startCellVoltage.AllowDBNull = false
            Me.columndis_endCellVoltage.AllowDBNull = false
            Me.columndis_minVolts10secCell.AllowDBNull = false
            Me.columndis_minVolts2secCell.MaxLength = 10
            Me.columndis_depth.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCycleRow() As CycleRow
            Return CType(Me.NewRow,CycleRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CycleRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CycleRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CycleRowChangedEvent) Is Nothing) Then
                RaiseEvent CycleRowChanged(Me, New CycleRowChangeEvent(CType(e.Row,CycleRow), e.Action))
            End If
        End Sub
        
        Public Const MINIMUMCHARGEDURATION As Integer = 10
    End Class
    
End Class
