Option Strict Off
Option Explicit On

Partial Public Class FastwareSQL
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PowerLoggerDetailDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnSumID As Global.System.Data.DataColumn
        
        Private columnDayOfWeek As Global.System.Data.DataColumn
        
        Private columnTimeOfDayMinutes As Global.System.Data.DataColumn
        
        Private columnRecordType As Global.System.Data.DataColumn
        
        Private columnAhrDischarge As Global.System.Data.DataColumn
        
        Private columnAhrCharge As Global.System.Data.DataColumn
        
        Private columnAppDay As Global.System.Data.DataColumn
        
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
        Public ReadOnly Property SumIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DayOfWeekColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDayOfWeek
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeOfDayMinutesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeOfDayMinutes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RecordTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRecordType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AhrDischargeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAhrDischarge
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AhrChargeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAhrCharge
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AppDayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAppDay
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
        Default Public ReadOnly Property Item(ByVal index As Integer) As PowerLoggerDetailRow
            Get
                Return CType(Me.Rows(index),PowerLoggerDetailRow)
            End Get
        End Property
        
        Public Event PowerLoggerDetailRowChanging As PowerLoggerDetailRowChangeEventHandler
        
        Public Event PowerLoggerDetailRowChanged As PowerLoggerDetailRowChangeEventHandler
        
        Public Event PowerLoggerDetailRowDeleting As PowerLoggerDetailRowChangeEventHandler
        
        Public Event PowerLoggerDetailRowDeleted As PowerLoggerDetailRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPowerLoggerDetailRow(ByVal row As PowerLoggerDetailRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPowerLoggerDetailRow(ByVal SumID As Integer, ByVal DayOfWeek As Byte, ByVal TimeOfDayMinutes As Integer, ByVal RecordType As String, ByVal AhrDischarge As Double, ByVal AhrCharge As Double, ByVal AppDay As Date) As PowerLoggerDetailRow
            Dim rowPowerLoggerDetailRow As PowerLoggerDetailRow = CType(Me.NewRow,PowerLoggerDetailRow)
            Dim columnValuesArray() As Object = New Object() {SumID, DayOfWeek, TimeOfDayMinutes, RecordType, AhrDischarge, AhrCharge, AppDay}
            rowPowerLoggerDetailRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPowerLoggerDetailRow)
            Return rowPowerLoggerDetailRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PowerLoggerDetailDataTable = CType(MyBase.Clone,PowerLoggerDetailDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PowerLoggerDetailDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnSumID = MyBase.Columns("SumID")
            Me.columnDayOfWeek = MyBase.Columns("DayOfWeek")
            Me.columnTimeOfDayMinutes = MyBase.Columns("TimeOfDayMinutes")
            Me.columnRecordType = MyBase.Columns("RecordType")
            Me.columnAhrDischarge = MyBase.Columns("AhrDischarge")
            Me.columnAhrCharge = MyBase.Columns("AhrCharge")
            Me.columnAppDay = MyBase.Columns("AppDay")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnSumID = New Global.System.Data.DataColumn("SumID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumID)
            Me.columnDayOfWeek = New Global.System.Data.DataColumn("DayOfWeek", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDayOfWeek)
            Me.columnTimeOfDayMinutes = New Global.System.Data.DataColumn("TimeOfDayMinutes", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeOfDayMinutes)
            Me.columnRecordType = New Global.System.Data.DataColumn("RecordType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecordType)
            Me.columnAhrDischarge = New Global.System.Data.DataColumn("AhrDischarge", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAhrDischarge)
            Me.columnAhrCharge = New Global.System.Data.DataColumn("AhrCharge", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAhrCharge)
            Me.columnAppDay = New Global.System.Data.DataColumn("AppDay", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAppDay)
            Me.columnSumID.AllowDBNull = false
            Me.columnDayOfWeek.AllowDBNull = false
            Me.columnTimeOfDayMinutes.AllowDBNull = false
            Me.columnRecordType.AllowDBNull = false
            Me.columnRecordType.MaxLength = 1
            Me.columnAhrDischarge.AllowDBNull = false
            Me.columnAhrCharge.AllowDBNull = false
            Me.columnAppDay.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPowerLoggerDetailRow() As PowerLoggerDetailRow
            Return CType(Me.NewRow,PowerLoggerDetailRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PowerLoggerDetailRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PowerLoggerDetailRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PowerLoggerDetailRowChangedEvent) Is Nothing) Then
                RaiseEvent PowerLoggerDetailRowChanged(Me, New PowerLoggerDetailRowChangeEvent(CType(e.Row,PowerLoggerDetailRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PowerLoggerDetailRowChangingEvent) Is Nothing) Then
                RaiseEvent PowerLoggerDetailRowChanging(Me, New PowerLoggerDetailRowChangeEvent(CType(e.Row,PowerLoggerDetailRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PowerLoggerDetailRowDeletedEvent) Is Nothing) Then
                RaiseEvent PowerLoggerDetailRowDeleted(Me, New PowerLoggerDetailRowChangeEvent(CType(e.Row,PowerLoggerDetailRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PowerLoggerDetailRowDeletingEvent) Is Nothing) Then
                RaiseEvent PowerLoggerDetailRowDeleting(Me, New PowerLoggerDetailRowChangeEvent(CType(e.Row,PowerLoggerDetailRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePowerLoggerDetailRow(ByVal row As PowerLoggerDetailRow)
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
            attribute2.FixedValue = "PowerLoggerDetailDataTable"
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
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class vwDailyMaxMinDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnbin As Global.System.Data.DataColumn
        
        Private columnappday As Global.System.Data.DataColumn
        
        Private columnMinPCV As Global.System.Data.DataColumn
        
        Private columnmaxPCV As Global.System.Data.DataColumn
        
        Private columnMinECV As Global.System.Data.DataColumn
        
        Private columnMaxECV As Global.System.Data.DataColumn
        
        Private columnMinBTB As Global.System.Data.DataColumn
        
        Private columnMaxBTB As Global.System.Data.DataColumn
        
        Private columnMinBTE As Global.System.Data.DataColumn
        
        Private columnMaxBTE As Global.System.Data.DataColumn
        
        Private columnMinTCT As Global.System.Data.DataColumn
        
        Private columnMaxTCT As Global.System.Data.DataColumn
        
        Private columnMinBVMAX As Global.System.Data.DataColumn
        
        Private columnMaxBVMAX As Global.System.Data.DataColumn
        
        Private columnMinBVMIN As Global.System.Data.DataColumn
        
        Private columnMaxBVMIN As Global.System.Data.DataColumn
        
        Private columnMinBTMIN As Global.System.Data.DataColumn
        
        Private columnMaxBTMIN As Global.System.Data.DataColumn
        
        Private columnMinBTMAX As Global.System.Data.DataColumn
        
        Private columnMaxBTMAX As Global.System.Data.DataColumn
        
        Private columnMinBSC As Global.System.Data.DataColumn
        
        Private columnMaxBSC As Global.System.Data.DataColumn
        
        Private columnMinESC As Global.System.Data.DataColumn
        
        Private columnMaxESC As Global.System.Data.DataColumn
        
        Private columnMinMCA As Global.System.Data.DataColumn
        
        Private columnMaxMCA As Global.System.Data.DataColumn
        
        Private columnMinAHR As Global.System.Data.DataColumn
        
        Private columnMaxAHR As Global.System.Data.DataColumn
        
        Private columnPlugIns As Global.System.Data.DataColumn
        
        Private columnAHRs As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "vwDailyMaxMin"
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
        Public ReadOnly Property appdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnappday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinPCVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinPCV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property maxPCVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmaxPCV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinECVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinECV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxECVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxECV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinBTBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinBTB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxBTBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxBTB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinBTEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinBTE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxBTEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxBTE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinTCTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinTCT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxTCTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxTCT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinBVMAXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinBVMAX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxBVMAXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxBVMAX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinBVMINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinBVMIN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxBVMINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxBVMIN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinBTMINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinBTMIN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxBTMINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxBTMIN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinBTMAXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinBTMAX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxBTMAXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxBTMAX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinBSCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinBSC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxBSCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxBSC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinESCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinESC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxESCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxESC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinMCAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinMCA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxMCAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxMCA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinAHRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinAHR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxAHRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxAHR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PlugInsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlugIns
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AHRsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAHRs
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
        Default Public ReadOnly Property Item(ByVal index As Integer) As vwDailyMaxMinRow
            Get
                Return CType(Me.Rows(index),vwDailyMaxMinRow)
            End Get
        End Property
        
        Public Event vwDailyMaxMinRowChanging As vwDailyMaxMinRowChangeEventHandler
        
        Public Event vwDailyMaxMinRowChanged As vwDailyMaxMinRowChangeEventHandler
        
        Public Event vwDailyMaxMinRowDeleting As vwDailyMaxMinRowChangeEventHandler
        
        Public Event vwDailyMaxMinRowDeleted As vwDailyMaxMinRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddvwDailyMaxMinRow(ByVal row As vwDailyMaxMinRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddvwDailyMaxMinRow(ByVal bin As String, ByVal appday As Date, ByVal MinPCV As Double, ByVal maxPCV As Double, ByVal MinECV As Double, ByVal MaxECV As Double, ByVal MinBTB As Integer, ByVal MaxBTB As Integer, ByVal MinBTE As Integer, ByVal MaxBTE As Integer, ByVal MinTCT As Integer, ByVal MaxTCT As Integer, ByVal MinBVMAX As Double, ByVal MaxBVMAX As Double, ByVal MinBVMIN As Double, ByVal MaxBVMIN As Double, ByVal MinBTMIN As Double, ByVal MaxBTMIN As Double, ByVal MinBTMAX As Integer, ByVal MaxBTMAX As Integer, ByVal MinBSC As Integer, ByVal MaxBSC As Integer, ByVal MinESC As Integer, ByVal MaxESC As Integer, ByVal MinMCA As Integer, ByVal MaxMCA As Integer, ByVal MinAHR As Integer, ByVal MaxAHR As Integer, ByVal PlugIns As Integer, ByVal AHRs As Integer) As vwDailyMaxMinRow
            Dim rowvwDailyMaxMinRow As vwDailyMaxMinRow = CType(Me.NewRow,vwDailyMaxMinRow)
            Dim columnValuesArray() As Object = New Object() {bin, appday, MinPCV, maxPCV, MinECV, MaxECV, MinBTB, MaxBTB, MinBTE, MaxBTE, MinTCT, MaxTCT, MinBVMAX, MaxBVMAX, MinBVMIN, MaxBVMIN, MinBTMIN, MaxBTMIN, MinBTMAX, MaxBTMAX, MinBSC, MaxBSC, MinESC, MaxESC, MinMCA, MaxMCA, MinAHR, MaxAHR, PlugIns, AHRs}
            rowvwDailyMaxMinRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowvwDailyMaxMinRow)
            Return rowvwDailyMaxMinRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As vwDailyMaxMinDataTable = CType(MyBase.Clone,vwDailyMaxMinDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New vwDailyMaxMinDataTable
        End Function
        
    End Class
    
End Class
