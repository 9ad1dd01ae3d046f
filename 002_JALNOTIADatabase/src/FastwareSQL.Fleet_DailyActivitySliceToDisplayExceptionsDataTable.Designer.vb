Option Strict Off
Option Explicit On

Partial Public Class FastwareSQL
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Fleet_DailyActivitySliceDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnTruckID As Global.System.Data.DataColumn
        
        Private columnAppDay As Global.System.Data.DataColumn
        
        Private columnStartTime As Global.System.Data.DataColumn
        
        Private columnAHRsChg As Global.System.Data.DataColumn
        
        Private columnAHRsDisc As Global.System.Data.DataColumn
        
        Private columnDurChg As Global.System.Data.DataColumn
        
        Private columnDurDisc As Global.System.Data.DataColumn
        
        Private columnDurIdle As Global.System.Data.DataColumn
        
        Private columnShift As Global.System.Data.DataColumn
        
        Private columnShiftStatus As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Fleet_DailyActivitySlice"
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
        Public ReadOnly Property TruckIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AppDayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAppDay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StartTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AHRsChgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAHRsChg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AHRsDiscColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAHRsDisc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DurChgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDurChg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DurDiscColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDurDisc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DurIdleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDurIdle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShiftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShift
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShiftStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiftStatus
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Fleet_DailyActivitySliceRow
            Get
                Return CType(Me.Rows(index),Fleet_DailyActivitySliceRow)
            End Get
        End Property
        
        Public Event Fleet_DailyActivitySliceRowChanging As Fleet_DailyActivitySliceRowChangeEventHandler
        
        Public Event Fleet_DailyActivitySliceRowChanged As Fleet_DailyActivitySliceRowChangeEventHandler
        
        Public Event Fleet_DailyActivitySliceRowDeleting As Fleet_DailyActivitySliceRowChangeEventHandler
        
        Public Event Fleet_DailyActivitySliceRowDeleted As Fleet_DailyActivitySliceRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddFleet_DailyActivitySliceRow(ByVal row As Fleet_DailyActivitySliceRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddFleet_DailyActivitySliceRow(ByVal TruckID As String, ByVal AppDay As Date, ByVal StartTime As Integer, ByVal AHRsChg As Integer, ByVal AHRsDisc As Integer, ByVal DurChg As Integer, ByVal DurDisc As Integer, ByVal DurIdle As Integer, ByVal Shift As Integer, ByVal ShiftStatus As Integer) As Fleet_DailyActivitySliceRow
            Dim rowFleet_DailyActivitySliceRow As Fleet_DailyActivitySliceRow = CType(Me.NewRow,Fleet_DailyActivitySliceRow)
            Dim columnValuesArray() As Object = New Object() {TruckID, AppDay, StartTime, AHRsChg, AHRsDisc, DurChg, DurDisc, DurIdle, Shift, ShiftStatus}
            rowFleet_DailyActivitySliceRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFleet_DailyActivitySliceRow)
            Return rowFleet_DailyActivitySliceRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Fleet_DailyActivitySliceDataTable = CType(MyBase.Clone,Fleet_DailyActivitySliceDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Fleet_DailyActivitySliceDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnTruckID = MyBase.Columns("TruckID")
            Me.columnAppDay = MyBase.Columns("AppDay")
            Me.columnStartTime = MyBase.Columns("StartTime")
            Me.columnAHRsChg = MyBase.Columns("AHRsChg")
            Me.columnAHRsDisc = MyBase.Columns("AHRsDisc")
            Me.columnDurChg = MyBase.Columns("DurChg")
            Me.columnDurDisc = MyBase.Columns("DurDisc")
            Me.columnDurIdle = MyBase.Columns("DurIdle")
            Me.columnShift = MyBase.Columns("Shift")
            Me.columnShiftStatus = MyBase.Columns("ShiftStatus")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnTruckID = New Global.System.Data.DataColumn("TruckID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTruckID)
            Me.columnAppDay = New Global.System.Data.DataColumn("AppDay", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAppDay)
            Me.columnStartTime = New Global.System.Data.DataColumn("StartTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartTime)
            Me.columnAHRsChg = New Global.System.Data.DataColumn("AHRsChg", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAHRsChg)
            Me.columnAHRsDisc = New Global.System.Data.DataColumn("AHRsDisc", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAHRsDisc)
            Me.columnDurChg = New Global.System.Data.DataColumn("DurChg", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDurChg)
            Me.columnDurDisc = New Global.System.Data.DataColumn("DurDisc", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDurDisc)
            Me.columnDurIdle = New Global.System.Data.DataColumn("DurIdle", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDurIdle)
            Me.columnShift = New Global.System.Data.DataColumn("Shift", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift)
            Me.columnShiftStatus = New Global.System.Data.DataColumn("ShiftStatus", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiftStatus)
            Me.columnTruckID.MaxLength = 10
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewFleet_DailyActivitySliceRow() As Fleet_DailyActivitySliceRow
            Return CType(Me.NewRow,Fleet_DailyActivitySliceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Fleet_DailyActivitySliceRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Fleet_DailyActivitySliceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Fleet_DailyActivitySliceRowChangedEvent) Is Nothing) Then
                RaiseEvent Fleet_DailyActivitySliceRowChanged(Me, New Fleet_DailyActivitySliceRowChangeEvent(CType(e.Row,Fleet_DailyActivitySliceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Fleet_DailyActivitySliceRowChangingEvent) Is Nothing) Then
                RaiseEvent Fleet_DailyActivitySliceRowChanging(Me, New Fleet_DailyActivitySliceRowChangeEvent(CType(e.Row,Fleet_DailyActivitySliceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Fleet_DailyActivitySliceRowDeletedEvent) Is Nothing) Then
                RaiseEvent Fleet_DailyActivitySliceRowDeleted(Me, New Fleet_DailyActivitySliceRowChangeEvent(CType(e.Row,Fleet_DailyActivitySliceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Fleet_DailyActivitySliceRowDeletingEvent) Is Nothing) Then
                RaiseEvent Fleet_DailyActivitySliceRowDeleting(Me, New Fleet_DailyActivitySliceRowChangeEvent(CType(e.Row,Fleet_DailyActivitySliceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveFleet_DailyActivitySliceRow(ByVal row As Fleet_DailyActivitySliceRow)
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
            attribute2.FixedValue = "Fleet_DailyActivitySliceDataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DisplayExceptionsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnState As Global.System.Data.DataColumn
        
        Private columnExceptionType As Global.System.Data.DataColumn
        
        Private columnCategory As Global.System.Data.DataColumn
        
        Private columnDateTime As Global.System.Data.DataColumn
        
        Private columnBatteryID As Global.System.Data.DataColumn
        
        Private columnChargerID As Global.System.Data.DataColumn
        
        Private columnAcknowledge As Global.System.Data.DataColumn
        
        Private columnDate As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DisplayExceptions"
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
        Public ReadOnly Property StateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnState
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExceptionTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExceptionType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CategoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCategory
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BatteryIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBatteryID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ChargerIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChargerID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AcknowledgeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAcknowledge
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDate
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DisplayExceptionsRow
            Get
                Return CType(Me.Rows(index),DisplayExceptionsRow)
            End Get
        End Property
        
        Public Event DisplayExceptionsRowChanging As DisplayExceptionsRowChangeEventHandler
        
        Public Event DisplayExceptionsRowChanged As DisplayExceptionsRowChangeEventHandler
        
        Public Event DisplayExceptionsRowDeleting As DisplayExceptionsRowChangeEventHandler
        
        Public Event DisplayExceptionsRowDeleted As DisplayExceptionsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDisplayExceptionsRow(ByVal row As DisplayExceptionsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDisplayExceptionsRow(ByVal State As Short, ByVal ExceptionType As String, ByVal Category As String, ByVal DateTime As Date, ByVal BatteryID As String, ByVal ChargerID As String, ByVal Acknowledge As Boolean, ByVal _Date As Date) As DisplayExceptionsRow
            Dim rowDisplayExceptionsRow As DisplayExceptionsRow = CType(Me.NewRow,DisplayExceptionsRow)
            Dim columnValuesArray() As Object = New Object() {State, ExceptionType, Category, DateTime, BatteryID, ChargerID, Acknowledge, _Date}
            rowDisplayExceptionsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDisplayExceptionsRow)
            Return rowDisplayExceptionsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DisplayExceptionsDataTable = CType(MyBase.Clone,DisplayExceptionsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DisplayExceptionsDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnState = MyBase.Columns("State")
            Me.columnExceptionType = MyBase.Columns("ExceptionType")
            Me.columnCategory = MyBase.Columns("Category")
            Me.columnDateTime = MyBase.Columns("DateTime")
            Me.columnBatteryID = MyBase.Columns("BatteryID")
            Me.columnChargerID = MyBase.Columns("ChargerID")
            Me.columnAcknowledge = MyBase.Columns("Acknowledge")
            Me.columnDate = MyBase.Columns("Date")
        End Sub
        
    End Class
    
End Class
