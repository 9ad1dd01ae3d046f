Option Strict Off
Option Explicit On

Partial Public Class FastwareSQL
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class ReportDataDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnbin As Global.System.Data.DataColumn
        
        Private columnappDay As Global.System.Data.DataColumn
        
        Private columnchargeAHR As Global.System.Data.DataColumn
        
        Private columndischargeAHR As Global.System.Data.DataColumn
        
        Private columnplugins As Global.System.Data.DataColumn
        
        Private columnchargeMins As Global.System.Data.DataColumn
        
        Private columndischargeMins As Global.System.Data.DataColumn
        
        Private columnidleMins As Global.System.Data.DataColumn
        
        Private columnchargeMinsFormatted As Global.System.Data.DataColumn
        
        Private columndischargeMinsFormatted As Global.System.Data.DataColumn
        
        Private columnidleMinsFormatted As Global.System.Data.DataColumn
        
        Private columnstartChargeTemp As Global.System.Data.DataColumn
        
        Private columnstartDischargeTemp As Global.System.Data.DataColumn
        
        Private columnendChargeTemp As Global.System.Data.DataColumn
        
        Private columnendDischargeTemp As Global.System.Data.DataColumn
        
        Private columnstartChargeSOC As Global.System.Data.DataColumn
        
        Private columnstartDischargeSOC As Global.System.Data.DataColumn
        
        Private columnendChargeSOC As Global.System.Data.DataColumn
        
        Private columnendDischargeSOC As Global.System.Data.DataColumn
        
        Private columnfineqCount As Global.System.Data.DataColumn
        
        Private columndayCount As Global.System.Data.DataColumn
        
        Private columnMaxSOC As Global.System.Data.DataColumn
        
        Private columnMinSOC As Global.System.Data.DataColumn
        
        Private columnMaxTemp As Global.System.Data.DataColumn
        
        Private columnMinTemp As Global.System.Data.DataColumn
        
        Private columnMaxVoltage As Global.System.Data.DataColumn
        
        Private columnMinVoltage As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ReportData"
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
        Public ReadOnly Property chargeAHRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnchargeAHR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dischargeAHRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndischargeAHR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pluginsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnplugins
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property chargeMinsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnchargeMins
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dischargeMinsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndischargeMins
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property idleMinsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidleMins
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property chargeMinsFormattedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnchargeMinsFormatted
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dischargeMinsFormattedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndischargeMinsFormatted
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property idleMinsFormattedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidleMinsFormatted
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property startChargeTempColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstartChargeTemp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property startDischargeTempColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstartDischargeTemp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property endChargeTempColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnendChargeTemp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property endDischargeTempColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnendDischargeTemp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property startChargeSOCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstartChargeSOC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property startDischargeSOCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstartDischargeSOC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property endChargeSOCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnendChargeSOC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property endDischargeSOCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnendDischargeSOC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fineqCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfineqCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dayCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndayCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxSOCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxSOC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinSOCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinSOC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxTempColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxTemp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinTempColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinTemp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxVoltageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxVoltage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinVoltageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinVoltage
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ReportDataRow
            Get
                Return CType(Me.Rows(index),ReportDataRow)
            End Get
        End Property
        
        Public Event ReportDataRowChanging As ReportDataRowChangeEventHandler
        
        Public Event ReportDataRowChanged As ReportDataRowChangeEventHandler
        
        Public Event ReportDataRowDeleting As ReportDataRowChangeEventHandler
        
        Public Event ReportDataRowDeleted As ReportDataRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddReportDataRow(ByVal row As ReportDataRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddReportDataRow( _
                    ByVal bin As String,  _
                    ByVal appDay As Date,  _
                    ByVal chargeAHR As Integer,  _
                    ByVal dischargeAHR As Integer,  _
                    ByVal plugins As Integer,  _
                    ByVal chargeMins As Integer,  _
                    ByVal dischargeMins As Integer,  _
                    ByVal idleMins As Integer,  _
                    ByVal chargeMinsFormatted As String,  _
                    ByVal dischargeMinsFormatted As String,  _
                    ByVal idleMinsFormatted As String,  _
                    ByVal startChargeTemp As Integer,  _
                    ByVal startDischargeTemp As Integer,  _
                    ByVal endChargeTemp As Integer,  _
                    ByVal endDischargeTemp As Integer,  _
                    ByVal startChargeSOC As Integer,  _
                    ByVal startDischargeSOC As Integer,  _
                    ByVal endChargeSOC As Integer,  _
                    ByVal endDischargeSOC As Integer,  _
                    ByVal fineqCount As Integer,  _
                    ByVal dayCount As Integer,  _
                    ByVal MaxSOC As Integer,  _
                    ByVal MinSOC As Integer,  _
                    ByVal MaxTemp As Integer,  _
                    ByVal MinTemp As Integer,  _
                    ByVal MaxVoltage As Double,  _
                    ByVal MinVoltage As Double) As ReportDataRow
            Dim rowReportDataRow As ReportDataRow = CType(Me.NewRow,ReportDataRow)
            Dim columnValuesArray() As Object = New Object() {bin, appDay, chargeAHR, dischargeAHR, plugins, chargeMins, dischargeMins, idleMins, chargeMinsFormatted, dischargeMinsFormatted, idleMinsFormatted, startChargeTemp, startDischargeTemp, endChargeTemp, endDischargeTemp, startChargeSOC, startDischargeSOC, endChargeSOC, endDischargeSOC, fineqCount, dayCount, MaxSOC, MinSOC, MaxTemp, MinTemp, MaxVoltage, MinVoltage}
            rowReportDataRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowReportDataRow)
            Return rowReportDataRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReportDataDataTable = CType(MyBase.Clone,ReportDataDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReportDataDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnbin = MyBase.Columns("bin")
            Me.columnappDay = MyBase.Columns("appDay")
            Me.columnchargeAHR = MyBase.Columns("chargeAHR")
            Me.columndischargeAHR = MyBase.Columns("dischargeAHR")
            Me.columnplugins = MyBase.Columns("plugins")
            Me.columnchargeMins = MyBase.Columns("chargeMins")
            Me.columndischargeMins = MyBase.Columns("dischargeMins")
            Me.columnidleMins = MyBase.Columns("idleMins")
            Me.columnchargeMinsFormatted = MyBase.Columns("chargeMinsFormatted")
            Me.columndischargeMinsFormatted = MyBase.Columns("dischargeMinsFormatted")
            Me.columnidleMinsFormatted = MyBase.Columns("idleMinsFormatted")
            Me.columnstartChargeTemp = MyBase.Columns("startChargeTemp")
            Me.columnstartDischargeTemp = MyBase.Columns("startDischargeTemp")
            Me.columnendChargeTemp = MyBase.Columns("endChargeTemp")
            Me.columnendDischargeTemp = MyBase.Columns("endDischargeTemp")
            Me.columnstartChargeSOC = MyBase.Columns("startChargeSOC")
            Me.columnstartDischargeSOC = MyBase.Columns("startDischargeSOC")
            Me.columnendChargeSOC = MyBase.Columns("endChargeSOC")
            Me.columnendDischargeSOC = MyBase.Columns("endDischargeSOC")
            Me.columnfineqCount = MyBase.Columns("fineqCount")
            Me.columndayCount = MyBase.Columns("dayCount")
            Me.columnMaxSOC = MyBase.Columns("MaxSOC")
            Me.columnMinSOC = MyBase.Columns("MinSOC")
            Me.columnMaxTemp = MyBase.Columns("MaxTemp")
            Me.columnMinTemp = MyBase.Columns("MinTemp")
            Me.columnMaxVoltage = MyBase.Columns("MaxVoltage")
            Me.columnMinVoltage = MyBase.Columns("MinVoltage")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnbin = New Global.System.Data.DataColumn("bin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbin)
            Me.columnappDay = New Global.System.Data.DataColumn("appDay", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnappDay)
            Me.columnchargeAHR = New Global.System.Data.DataColumn("chargeAHR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchargeAHR)
            Me.columndischargeAHR = New Global.System.Data.DataColumn("dischargeAHR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndischargeAHR)
            Me.columnplugins = New Global.System.Data.DataColumn("plugins", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnplugins)
            Me.columnchargeMins = New Global.System.Data.DataColumn("chargeMins", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchargeMins)
            Me.columndischargeMins = New Global.System.Data.DataColumn("dischargeMins", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndischargeMins)
            Me.columnidleMins = New Global.System.Data.DataColumn("idleMins", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidleMins)
            Me.columnchargeMinsFormatted = New Global.System.Data.DataColumn("chargeMinsFormatted", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchargeMinsFormatted)
            Me.columndischargeMinsFormatted = New Global.System.Data.DataColumn("dischargeMinsFormatted", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndischargeMinsFormatted)
            Me.columnidleMinsFormatted = New Global.System.Data.DataColumn("idleMinsFormatted", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidleMinsFormatted)
            Me.columnstartChargeTemp = New Global.System.Data.DataColumn("startChargeTemp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstartChargeTemp)
            Me.columnstartDischargeTemp = New Global.System.Data.DataColumn("startDischargeTemp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstartDischargeTemp)
            Me.columnendChargeTemp = New Global.System.Data.DataColumn("endChargeTemp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnendChargeTemp)
            Me.columnendDischargeTemp = New Global.System.Data.DataColumn("endDischargeTemp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnendDischargeTemp)
            Me.columnstartChargeSOC = New Global.System.Data.DataColumn("startChargeSOC", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstartChargeSOC)
            Me.columnstartDischargeSOC = New Global.System.Data.DataColumn("startDischargeSOC", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstartDischargeSOC)
            Me.columnendChargeSOC = New Global.System.Data.DataColumn("endChargeSOC", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnendChargeSOC)
            Me.columnendDischargeSOC = New Global.System.Data.DataColumn("endDischargeSOC", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnendDischargeSOC)
            Me.columnfineqCount = New Global.System.Data.DataColumn("fineqCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfineqCount)
            Me.columndayCount = New Global.System.Data.DataColumn("dayCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndayCount)
            Me.columnMaxSOC = New Global.System.Data.DataColumn("MaxSOC", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxSOC)
            Me.columnMinSOC = New Global.System.Data.DataColumn("MinSOC", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinSOC)
            Me.columnMaxTemp = New Global.System.Data.DataColumn("MaxTemp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxTemp)
            Me.columnMinTemp = New Global.System.Data.DataColumn("MinTemp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinTemp)
            Me.columnMaxVoltage = New Global.System.Data.DataColumn("MaxVoltage", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxVoltage)
            Me.columnMinVoltage = New Global.System.Data.DataColumn("MinVoltage", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinVoltage)
            Me.columnbin.AllowDBNull = false
            Me.columnbin.MaxLength = 10
            Me.columnappDay.AllowDBNull = false
            Me.columnchargeAHR.AllowDBNull = false
            Me.columndischargeAHR.AllowDBNull = false
            Me.columnplugins.AllowDBNull = false
            Me.columnchargeMins.AllowDBNull = false
            Me.columndischargeMins.AllowDBNull = false
            Me.columnidleMins.AllowDBNull = false
            Me.columnchargeMinsFormatted.AllowDBNull = false
            Me.columnchargeMinsFormatted.MaxLength = 10
            Me.columndischargeMinsFormatted.AllowDBNull = false
            Me.columndischargeMinsFormatted.MaxLength = 10
            Me.columnidleMinsFormatted.AllowDBNull = false
            Me.columnidleMinsFormatted.MaxLength = 10
            Me.columnstartChargeTemp.AllowDBNull = false
            Me.columnstartDischargeTemp.AllowDBNull = false
            Me.columnendChargeTemp.AllowDBNull = false
            Me.columnendDischargeTemp.AllowDBNull = false
            Me.columnstartChargeSOC.AllowDBNull = false
            Me.columnstartDischargeSOC.AllowDBNull = false
            Me.columnendChargeSOC.AllowDBNull = false
            Me.columnendDischargeSOC.AllowDBNull = false
            Me.columnfineqCount.AllowDBNull = false
            Me.columndayCount.AllowDBNull = false
            Me.columnMaxSOC.AllowDBNull = false
            Me.columnMinSOC.AllowDBNull = false
            Me.columnMaxTemp.AllowDBNull = false
            Me.columnMinTemp.AllowDBNull = false
            Me.columnMaxVoltage.AllowDBNull = false
            Me.columnMinVoltage.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewReportDataRow() As ReportDataRow
            Return CType(Me.NewRow,ReportDataRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReportDataRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReportDataRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ReportDataRowChangedEvent) Is Nothing) Then
                RaiseEvent ReportDataRowChanged(Me, New ReportDataRowChangeEvent(CType(e.Row,ReportDataRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ReportDataRowChangingEvent) Is Nothing) Then
                RaiseEvent ReportDataRowChanging(Me, New ReportDataRowChangeEvent(CType(e.Row,ReportDataRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ReportDataRowDeletedEvent) Is Nothing) Then
                RaiseEvent ReportDataRowDeleted(Me, New ReportDataRowChangeEvent(CType(e.Row,ReportDataRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ReportDataRowDeletingEvent) Is Nothing) Then
                RaiseEvent ReportDataRowDeleting(Me, New ReportDataRowChangeEvent(CType(e.Row,ReportDataRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveReportDataRow(ByVal row As ReportDataRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As FastwareSQL = New FastwareSQL
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ReportDataDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
        
        Private Sub ReportDataDataTable_ColumnChanging(ByVal sender As Object, ByVal e As Global.System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
            Dim newVal As String = String.Empty
            Dim currentRow As ReportDataRow = CType(e.Row, ReportDataRow)
            
            If (e.Column.ColumnName = Me.chargeMinsColumn.ColumnName) Then
                newVal = FormatDuration(e.ProposedValue)
                currentRow.chargeMinsFormatted = newVal
            End If
            
            If (e.Column.ColumnName = Me.dischargeMinsColumn.ColumnName) Then
                newVal = FormatDuration(e.ProposedValue)
                currentRow.dischargeMinsFormatted = newVal
            End If
            
            If (e.Column.ColumnName = Me.idleMinsColumn.ColumnName) Then
                newVal = FormatDuration(e.ProposedValue)
                currentRow.idleMinsFormatted = newVal
            End If
            
        End Sub
        
        Private Function FormatDuration(ByVal val As Integer) As String
            Dim [Return] As String
            Dim hr As String = 0
            Dim min As Integer = 0
            [Return] = String.Empty
            
            'hours
            hr = Convert.ToInt32(val / 60)
            If (hr * 60) > val Then
                hr -= 1
            End If
            
            'minutes
            min = (val Mod 60)
            
            
            If (hr = 0) Then
                [Return] = "0:"
            Else
                [Return] = (hr.ToString + ":")
            End If
            
            If (min < 10) Then
                [Return] = ([Return] + ("0" + min.ToString))
            Else
                [Return] = ([Return] + min.ToString)
            End If
            
            Return [Return]
        End Function
        
        Public Function AddDailyRow(ByVal day As Date, ByVal bin as String) As Boolean
            Try
                Dim newrow as FastwareSQL.ReportDataRow
                newrow = Me.NewReportDataRow
                
                newrow.InitializeRow(day, bin)
                
                Me.AddReportDataRow(newrow)
                
                Return True
            
            Catch ex As Exception
                Return False
            End Try
            
        End Function
        
    End Class
    
End Class
