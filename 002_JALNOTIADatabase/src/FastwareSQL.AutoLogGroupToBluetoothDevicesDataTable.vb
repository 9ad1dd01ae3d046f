' Typed ADO.NET tables for the FastwareSQL dataset: group settings keyed by a unique idx,
' group-to-device integer pairs, and Bluetooth devices with idx, name and address columns. Each
' table builds its columns in InitClass at construction and caches them in fields, which InitVars
' re-reads by name after cloning or deserialization. Rows are made through NewRowFromBuilder, so
' every row in a table is its typed row class. The base row notifications are re-raised as typed
' events only when a handler is attached. GetTypedTableSchema describes a table to XML
' serialization and puts the dataset schema into the caller's schema set.
Option Strict Off
Option Explicit On

Partial Public Class FastwareSQL
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AutoLogGroupDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Values go into the row by position through ItemArray, so their order must match the
        ''' column order built in InitClass. Rows.Add then checks the constraints: a second call
        ''' with the same idx, e.g. idx 1 twice, throws because of the unique key on idx. The
        ''' returned row is already attached to the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddAutoLogGroupRow(ByVal idx As Integer, ByVal description As String, ByVal active As Boolean, ByVal statusEmail As String, ByVal logEmail As String, ByVal collectionType As Integer, ByVal collectPeriodInHours As Integer, ByVal collectDayOfWeek As Integer, ByVal collectTimeOfDay As Date, ByVal retryPeriodInHours As Integer, ByVal retryWhenConnected As Boolean) As AutoLogGroupRow
            ' NewRow builds the row through NewRowFromBuilder below, which is why this cast to
            ' AutoLogGroupRow cannot fail.
            Dim rowAutoLogGroupRow As AutoLogGroupRow = CType(Me.NewRow,AutoLogGroupRow)
            Dim columnValuesArray() As Object = New Object() {idx, description, active, statusEmail, logEmail, collectionType, collectPeriodInHours, collectDayOfWeek, collectTimeOfDay, retryPeriodInHours, retryWhenConnected}
            rowAutoLogGroupRow.ItemArray = columnValuesArray
            ' Until this Add the row is detached, and a failure here leaves the table without it.
            Me.Rows.Add(rowAutoLogGroupRow)
            Return rowAutoLogGroupRow
        End Function
        
        ''' <summary>
        ''' Rows.Find searches the primary key, which InitClass sets to idx alone. It returns
        ''' Nothing when no row has that idx.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByidx(ByVal idx As Integer) As AutoLogGroupRow
            Return CType(Me.Rows.Find(New Object() {idx}),AutoLogGroupRow)
        End Function
        
        ''' <summary>
        ''' Iterates the Rows collection in its order, so For Each over the table yields rows,
        ''' including any that are marked deleted but not yet accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' The base Clone copies the schema into a new instance made by CreateInstance. InitVars
        ''' must then run so the clone's column fields point at the clone's own columns rather than
        ''' staying unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AutoLogGroupDataTable = CType(MyBase.Clone,AutoLogGroupDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Called by the base class when it needs a fresh table of the same kind, such as in Clone,
        ''' so copies keep the typed class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AutoLogGroupDataTable
        End Function
        
        ''' <summary>
        ''' Binds each cached column field to the column of that name. A name missing from Columns
        ''' gives Nothing for that field rather than an error. It is used after the columns were
        ''' created elsewhere, by Clone or by deserialization.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnidx = MyBase.Columns("idx")
            Me.columndescription = MyBase.Columns("description")
            Me.columnactive = MyBase.Columns("active")
            Me.columnstatusEmail = MyBase.Columns("statusEmail")
            Me.columnlogEmail = MyBase.Columns("logEmail")
            Me.columncollectionType = MyBase.Columns("collectionType")
            Me.columncollectPeriodInHours = MyBase.Columns("collectPeriodInHours")
            Me.columncollectDayOfWeek = MyBase.Columns("collectDayOfWeek")
            Me.columncollectTimeOfDay = MyBase.Columns("collectTimeOfDay")
            Me.columnretryPeriodInHours = MyBase.Columns("retryPeriodInHours")
            Me.columnretryWhenConnected = MyBase.Columns("retryWhenConnected")
        End Sub
        
        ''' <summary>
        ''' The order of the Columns.Add calls fixes the ItemArray positions used by
        ''' AddAutoLogGroupRow. Every column here rejects DBNull, so a row needs all eleven values
        ''' before it can be added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnidx = New Global.System.Data.DataColumn("idx", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidx)
            Me.columndescription = New Global.System.Data.DataColumn("description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescription)
            Me.columnactive = New Global.System.Data.DataColumn("active", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnactive)
            Me.columnstatusEmail = New Global.System.Data.DataColumn("statusEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstatusEmail)
            Me.columnlogEmail = New Global.System.Data.DataColumn("logEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlogEmail)
            Me.columncollectionType = New Global.System.Data.DataColumn("collectionType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncollectionType)
            Me.columncollectPeriodInHours = New Global.System.Data.DataColumn("collectPeriodInHours", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncollectPeriodInHours)
            Me.columncollectDayOfWeek = New Global.System.Data.DataColumn("collectDayOfWeek", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncollectDayOfWeek)
            Me.columncollectTimeOfDay = New Global.System.Data.DataColumn("collectTimeOfDay", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncollectTimeOfDay)
            Me.columnretryPeriodInHours = New Global.System.Data.DataColumn("retryPeriodInHours", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnretryPeriodInHours)
            Me.columnretryWhenConnected = New Global.System.Data.DataColumn("retryWhenConnected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnretryWhenConnected)
            ' The last argument marks this unique constraint as the primary key, which is what
            ' lets FindByidx call Rows.Find on idx.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnidx}, true))
            Me.columnidx.AllowDBNull = false
            Me.columnidx.Unique = true
            Me.columndescription.AllowDBNull = false
            ' A MaxLength of Integer.MaxValue puts no practical limit on the text columns.
            Me.columndescription.MaxLength = 2147483647
            Me.columnactive.AllowDBNull = false
            Me.columnstatusEmail.AllowDBNull = false
            Me.columnstatusEmail.MaxLength = 2147483647
            Me.columnlogEmail.AllowDBNull = false
            Me.columnlogEmail.MaxLength = 2147483647
            Me.columncollectionType.AllowDBNull = false
            Me.columncollectPeriodInHours.AllowDBNull = false
            Me.columncollectDayOfWeek.AllowDBNull = false
            Me.columncollectTimeOfDay.AllowDBNull = false
            Me.columnretryPeriodInHours.AllowDBNull = false
            Me.columnretryWhenConnected.AllowDBNull = false
        End Sub
        
        ''' <summary>
        ''' Returns a detached typed row with default column values. It joins the table only when
        ''' passed to Rows.Add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewAutoLogGroupRow() As AutoLogGroupRow
            Return CType(Me.NewRow,AutoLogGroupRow)
        End Function
        
        ''' <summary>
        ''' The base class calls this for every row it creates, so all rows of this table are
        ''' AutoLogGroupRow instances.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AutoLogGroupRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base class which row type this table holds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AutoLogGroupRow)
        End Function
        
        ''' <summary>
        ''' The base notification runs first, then the typed event. AutoLogGroupRowChangedEvent is
        ''' the delegate field behind the event, so the check skips creating event arguments when
        ''' nobody listens. e.Action, e.g. Add or Change, is passed through unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AutoLogGroupRowChangedEvent) Is Nothing) Then
                RaiseEvent AutoLogGroupRowChanged(Me, New AutoLogGroupRowChangeEvent(CType(e.Row,AutoLogGroupRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised before the change is applied, after the base class has handled its own
        ''' RowChanging notification.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AutoLogGroupRowChangingEvent) Is Nothing) Then
                RaiseEvent AutoLogGroupRowChanging(Me, New AutoLogGroupRowChangeEvent(CType(e.Row,AutoLogGroupRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised after a row has been marked deleted. Its current values can no longer be read
        ''' through the row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AutoLogGroupRowDeletedEvent) Is Nothing) Then
                RaiseEvent AutoLogGroupRowDeleted(Me, New AutoLogGroupRowChangeEvent(CType(e.Row,AutoLogGroupRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised before the delete takes effect, so handlers still see the row's current values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AutoLogGroupRowDeletingEvent) Is Nothing) Then
                RaiseEvent AutoLogGroupRowDeleting(Me, New AutoLogGroupRowChangeEvent(CType(e.Row,AutoLogGroupRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove deletes the row and accepts that change at once. The row leaves the
        ''' collection, and no pending delete remains to send to a database.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveAutoLogGroupRow(ByVal row As AutoLogGroupRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Used by XML serialization through the XmlSchemaProvider attribute. It returns a complex
        ''' type holding any XSD elements followed by one diffgram element. The type has fixed
        ''' namespace and tableTypeName attributes naming this class. It also makes sure xs contains
        ''' the dataset's own schema.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            ' A throwaway dataset instance, used only to read its Namespace and its serializable
            ' schema.
            Dim ds As FastwareSQL = New FastwareSQL
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue is how System.Xml.Schema represents an unbounded maxOccurs.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MinOccurs 1 with the default MaxOccurs of 1 requires exactly one diffgram element.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "AutoLogGroupDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The comparison below runs only when xs already holds schemas for the dataset's
            ' target namespace. Otherwise the schema is added directly.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The dataset schema is serialized once into s1. s2 is cleared and refilled
                    ' for each candidate schema in the set.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' A cheap length check comes first. For example, 120 bytes against 118
                        ' skips the byte loop entirely.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Reads both streams byte by byte in step. The loop stops at the first
                            ' unequal pair or when s1 is exhausted.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Returning here leaves xs unchanged, so the same schema is not added
                            ' twice.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Runs on the early return and on exceptions alike, closing both memory
                    ' streams.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when xs has no schema for the namespace or no candidate passed the check
            ' above.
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
    Public Class AutoLogGroupDevicesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Cached column references, set by InitClass for a new table or by InitVars after cloning
        ''' or deserialization.
        ''' </summary>
        Private columngroupIdx As Global.System.Data.DataColumn
        
        Private columndeviceIdx As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' InitClass runs between BeginInit and EndInit, so the table is in initialization mode
        ''' while its columns are added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "AutoLogGroupDevices"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies table-level settings from an existing table but creates no columns.
        ''' CaseSensitive, Locale and Namespace are copied only when they differ from the owning
        ''' dataset's values, so matching values keep following the dataset. The table must belong
        ''' to a DataSet, because its DataSet properties are read.
        ''' </summary>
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
        
        ''' <summary>
        ''' The base constructor restores the columns and rows from the serialization data. InitVars
        ''' then binds the cached fields to the restored columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property groupIdxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngroupIdx
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property deviceIdxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndeviceIdx
            End Get
        End Property
        
        ''' <summary>
        ''' Counts every entry in Rows, including rows marked deleted. Browsable(false) hides it
        ''' from designer property grids.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Indexes straight into Rows, so an index outside 0 to Count-1 throws. The cast holds
        ''' because NewRowFromBuilder makes every row typed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As AutoLogGroupDevicesRow
            Get
                Return CType(Me.Rows(index),AutoLogGroupDevicesRow)
            End Get
        End Property
        
        ''' <summary>
        ''' These four events are raised from the On... overrides below, each after the base
        ''' notification.
        ''' </summary>
        Public Event AutoLogGroupDevicesRowChanging As AutoLogGroupDevicesRowChangeEventHandler
        
        Public Event AutoLogGroupDevicesRowChanged As AutoLogGroupDevicesRowChangeEventHandler
        
        Public Event AutoLogGroupDevicesRowDeleting As AutoLogGroupDevicesRowChangeEventHandler
        
        Public Event AutoLogGroupDevicesRowDeleted As AutoLogGroupDevicesRowChangeEventHandler
        
        ''' <summary>
        ''' The row must come from this table, e.g. from NewAutoLogGroupDevicesRow, and must not
        ''' already belong to a table, or the base Add throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddAutoLogGroupDevicesRow(ByVal row As AutoLogGroupDevicesRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Values map to groupIdx and deviceIdx in column order. InitClass declares no unique
        ''' constraint here, so adding (3, 7) twice yields two rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddAutoLogGroupDevicesRow(ByVal groupIdx As Integer, ByVal deviceIdx As Integer) As AutoLogGroupDevicesRow
            Dim rowAutoLogGroupDevicesRow As AutoLogGroupDevicesRow = CType(Me.NewRow,AutoLogGroupDevicesRow)
            Dim columnValuesArray() As Object = New Object() {groupIdx, deviceIdx}
            rowAutoLogGroupDevicesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAutoLogGroupDevicesRow)
            Return rowAutoLogGroupDevicesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' As in the other tables, InitVars rebinds the column fields to the clone's own columns
        ''' after the base Clone.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AutoLogGroupDevicesDataTable = CType(MyBase.Clone,AutoLogGroupDevicesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AutoLogGroupDevicesDataTable
        End Function
        
        ''' <summary>
        ''' Looks both columns up by name. A missing name leaves the field Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columngroupIdx = MyBase.Columns("groupIdx")
            Me.columndeviceIdx = MyBase.Columns("deviceIdx")
        End Sub
        
        ''' <summary>
        ''' Both columns reject DBNull. No key is declared, so rows can only be located by scanning.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columngroupIdx = New Global.System.Data.DataColumn("groupIdx", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngroupIdx)
            Me.columndeviceIdx = New Global.System.Data.DataColumn("deviceIdx", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndeviceIdx)
            Me.columngroupIdx.AllowDBNull = false
            Me.columndeviceIdx.AllowDBNull = false
        End Sub
        
        ''' <summary>
        ''' The returned row is detached until passed to AddAutoLogGroupDevicesRow or Rows.Add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewAutoLogGroupDevicesRow() As AutoLogGroupDevicesRow
            Return CType(Me.NewRow,AutoLogGroupDevicesRow)
        End Function
        
        ''' <summary>
        ''' Ensures every row this table creates is an AutoLogGroupDevicesRow, which the casts in
        ''' Item and the events rely on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AutoLogGroupDevicesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AutoLogGroupDevicesRow)
        End Function
        
        ''' <summary>
        ''' Base handling first, then the typed event only if a handler is attached, wrapping the
        ''' row and its action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AutoLogGroupDevicesRowChangedEvent) Is Nothing) Then
                RaiseEvent AutoLogGroupDevicesRowChanged(Me, New AutoLogGroupDevicesRowChangeEvent(CType(e.Row,AutoLogGroupDevicesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AutoLogGroupDevicesRowChangingEvent) Is Nothing) Then
                RaiseEvent AutoLogGroupDevicesRowChanging(Me, New AutoLogGroupDevicesRowChangeEvent(CType(e.Row,AutoLogGroupDevicesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AutoLogGroupDevicesRowDeletedEvent) Is Nothing) Then
                RaiseEvent AutoLogGroupDevicesRowDeleted(Me, New AutoLogGroupDevicesRowChangeEvent(CType(e.Row,AutoLogGroupDevicesRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised before the delete is applied, while the row's values are still readable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AutoLogGroupDevicesRowDeletingEvent) Is Nothing) Then
                RaiseEvent AutoLogGroupDevicesRowDeleting(Me, New AutoLogGroupDevicesRowChangeEvent(CType(e.Row,AutoLogGroupDevicesRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Removes the row outright via delete plus accept, so no pending delete stays for a
        ''' database update.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveAutoLogGroupDevicesRow(ByVal row As AutoLogGroupDevicesRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Builds the same schema as AutoLogGroupDataTable.GetTypedTableSchema, except that
        ''' tableTypeName is fixed to this class. It adds the dataset schema to xs unless the byte
        ''' comparison finds a matching copy.
        ''' </summary>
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
            attribute2.FixedValue = "AutoLogGroupDevicesDataTable"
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
    Partial Public Class BluetoothDevicesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Sets the table name, then builds the columns inside a BeginInit/EndInit pair, as the
        ''' other tables do.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "BluetoothDevices"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies name, prefix and capacity, plus case sensitivity, locale and namespace when these
        ''' differ from the source's dataset. No columns are created, and the source table must
        ''' belong to a DataSet.
        ''' </summary>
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
        
        ''' <summary>
        ''' Restores the table from serialization data, then binds the cached column fields by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property idxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidx
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property addressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaddress
            End Get
        End Property
        
        ''' <summary>
        ''' Includes rows marked deleted, because it reads Rows.Count directly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Zero-based position in Rows. The cast to BluetoothDevicesRow assumes every row was made
        ''' through this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As BluetoothDevicesRow
            Get
                Return CType(Me.Rows(index),BluetoothDevicesRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Typed counterparts of the base RowChanging and RowChanged notifications, declared with
        ''' the BluetoothDevicesRowChangeEventHandler delegate.
        ''' </summary>
        Public Event BluetoothDevicesRowChanging As BluetoothDevicesRowChangeEventHandler
        
        Public Event BluetoothDevicesRowChanged As BluetoothDevicesRowChangeEventHandler
        
    End Class
    
End Class
