' Defines a typed DataTable holding auto-log messages with GroupIndex, MessageDate and Message
' columns, and a typed row for the Battery table. The table caches its DataColumn objects in
' fields that InitVars rebinds by name after deserialization or cloning. NewRowFromBuilder makes
' rows built through NewRow AutoLogMessagesRow instances, which the indexer and the event
' overrides rely on when they cast. Each row-change override lets the base DataTable raise its own
' event first and then raises a typed event. BatteryRow reaches its columns through the
' BatteryDataTable it caches on construction, and UpdatePowerLoggerFields copies values from a
' BDXrConfig into its PL_ columns.
Option Strict Off
Option Explicit On

Imports JALNOTIA.Communications

Partial Public Class FastwareSQL
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AutoLogMessagesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Copies table-level settings from an existing table but adds no columns and no rows.
        ''' CaseSensitive, Locale and Namespace are copied only when they differ from the source's
        ''' DataSet, so a value the source merely inherited stays inherited here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' The source table must belong to a DataSet, because table.DataSet is dereferenced
            ' without a check and a table without one raises NullReferenceException here.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their string form, so two culture objects with the same name
            ' count as equal and Locale is left unset.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied unconditionally, as neither has a
            ' DataSet-level default to compare against.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Used when the table is deserialized. The base constructor restores the columns from the
        ''' serialized data, and InitVars must run afterwards, or the column fields stay Nothing and
        ''' every column property returns Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GroupIndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGroupIndex
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MessageDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMessageDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MessageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMessage
            End Get
        End Property
        
        ''' <summary>
        ''' Rows.Count includes rows whose RowState is Deleted until AcceptChanges removes them, so
        ''' this count can exceed the number of live rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' The cast holds because NewRowFromBuilder creates AutoLogMessagesRow objects. An index
        ''' outside 0 to Count - 1 throws from Rows before the cast runs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As AutoLogMessagesRow
            Get
                Return CType(Me.Rows(index),AutoLogMessagesRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Typed versions of the base row events, raised by the On... overrides below after the
        ''' base events have fired. They carry the row already cast to AutoLogMessagesRow.
        ''' </summary>
        Public Event AutoLogMessagesRowChanging As AutoLogMessagesRowChangeEventHandler
        
        Public Event AutoLogMessagesRowChanged As AutoLogMessagesRowChangeEventHandler
        
        Public Event AutoLogMessagesRowDeleting As AutoLogMessagesRowChangeEventHandler
        
        Public Event AutoLogMessagesRowDeleted As AutoLogMessagesRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row created by NewAutoLogMessagesRow. A row already in a table, or one that
        ''' breaks a constraint, makes Rows.Add throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddAutoLogMessagesRow(ByVal row As AutoLogMessagesRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds, fills and attaches a row in one call and returns it. Because Rows.Add runs
        ''' before the return, the RowChanging and RowChanged events fire with Action Add while this
        ''' call is still in progress.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddAutoLogMessagesRow(ByVal GroupIndex As Integer, ByVal MessageDate As Date, ByVal Message As String) As AutoLogMessagesRow
            Dim rowAutoLogMessagesRow As AutoLogMessagesRow = CType(Me.NewRow,AutoLogMessagesRow)
            ' The array order must match the column order InitClass sets up (GroupIndex,
            ' MessageDate, Message), because ItemArray assigns values by position. Swapping two
            ' entries would put a value in the wrong column or fail its type conversion.
            Dim columnValuesArray() As Object = New Object() {GroupIndex, MessageDate, Message}
            rowAutoLogMessagesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAutoLogMessagesRow)
            Return rowAutoLogMessagesRow
        End Function
        
        ''' <summary>
        ''' Lets For Each run directly over the table. The items are the DataRow objects in Rows, so
        ''' each can be cast to AutoLogMessagesRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' The base Clone copies the schema into a new instance obtained from CreateInstance, but
        ''' it does not set the typed column fields of that instance. InitVars is therefore called
        ''' on the clone so its column properties point at its own columns and not at Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AutoLogMessagesDataTable = CType(MyBase.Clone,AutoLogMessagesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Overridden so that base operations such as Clone and Copy produce this typed table and
        ''' not a plain DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AutoLogMessagesDataTable
        End Function
        
        ''' <summary>
        ''' Rebinds the cached column fields by name. The string indexer of DataColumnCollection
        ''' returns Nothing for a name that is absent, so a renamed or missing column leaves its
        ''' field Nothing without raising an error here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnGroupIndex = MyBase.Columns("GroupIndex")
            Me.columnMessageDate = MyBase.Columns("MessageDate")
            Me.columnMessage = MyBase.Columns("Message")
        End Sub
        
        ''' <summary>
        ''' Creates the three columns and adds them in the fixed order that AddAutoLogMessagesRow
        ''' relies on. MappingType.Element makes each column serialize as a child XML element.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnGroupIndex = New Global.System.Data.DataColumn("GroupIndex", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGroupIndex)
            Me.columnMessageDate = New Global.System.Data.DataColumn("MessageDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMessageDate)
            Me.columnMessage = New Global.System.Data.DataColumn("Message", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMessage)
        End Sub
        
        ''' <summary>
        ''' The returned row is detached, so it belongs to no collection until it is passed to
        ''' AddAutoLogMessagesRow. Until then, assigning its fields raises no table events.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewAutoLogMessagesRow() As AutoLogMessagesRow
            Return CType(Me.NewRow,AutoLogMessagesRow)
        End Function
        
        ''' <summary>
        ''' Called by the base NewRow. It is what gives every row made that way the
        ''' AutoLogMessagesRow type that the casts in this class expect.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AutoLogMessagesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AutoLogMessagesRow)
        End Function
        
        ''' <summary>
        ''' The base handler runs first so handlers on the untyped RowChanged event see the change
        ''' before typed subscribers do.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' The backing field of the event is Nothing when there are no subscribers, and the
            ' check skips allocating event arguments in that case.
            If (Not (Me.AutoLogMessagesRowChangedEvent) Is Nothing) Then
                RaiseEvent AutoLogMessagesRowChanged(Me, New AutoLogMessagesRowChangeEvent(CType(e.Row,AutoLogMessagesRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Fires before a change is committed. A handler that throws here cancels the pending
        ''' change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AutoLogMessagesRowChangingEvent) Is Nothing) Then
                RaiseEvent AutoLogMessagesRowChanging(Me, New AutoLogMessagesRowChangeEvent(CType(e.Row,AutoLogMessagesRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Fires after a row is marked Deleted. The row can still be reached through e.Row, but
        ''' reading its current values now throws DeletedRowInaccessibleException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AutoLogMessagesRowDeletedEvent) Is Nothing) Then
                RaiseEvent AutoLogMessagesRowDeleted(Me, New AutoLogMessagesRowChangeEvent(CType(e.Row,AutoLogMessagesRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Fires before a row is marked Deleted. Throwing from a handler stops the deletion.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AutoLogMessagesRowDeletingEvent) Is Nothing) Then
                RaiseEvent AutoLogMessagesRowDeleting(Me, New AutoLogMessagesRowChangeEvent(CType(e.Row,AutoLogMessagesRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove acts as Delete followed by AcceptChanges on that row, so the row leaves the
        ''' table outright and no delete is left pending for a later database update.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveAutoLogMessagesRow(ByVal row As AutoLogMessagesRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Describes this table for XML schema export and registers the schema of the whole dataset
        ''' in xs. The dataset schema is added only when xs does not already hold a byte-identical
        ''' schema for the same target namespace, which avoids a duplicate when several tables of
        ''' one dataset register themselves.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As FastwareSQL = New FastwareSQL
            ' The first wildcard admits any number of elements, from none up to unbounded, from
            ' the XML Schema namespace. It is processed laxly, so elements that cannot be
            ' validated are still accepted.
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' The second wildcard requires at least one element from the diffgram namespace.
            ' MaxOccurs is not set, so it keeps its default of one.
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' The fixed namespace and tableTypeName attributes identify the dataset namespace and
            ' the typed table class that the schema type stands for.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "AutoLogMessagesDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' A fresh FastwareSQL is created only to read its namespace and its serializable
            ' schema. No data passes through it.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' The byte comparison below runs only when xs already has schemas under this target
            ' namespace. Otherwise the schema is added directly.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The dataset schema is written once into s1. Each candidate schema is then
                    ' written into s2 so the two can be compared byte for byte.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' SetLength(0) clears s2 before each candidate, so bytes from an earlier,
                        ' longer schema cannot linger past the end of a shorter one.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Schemas of different serialized length cannot match, so the byte loop
                        ' runs only when the lengths agree. For example, 812 bytes against 815
                        ' bytes skips straight to the next candidate.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' The loop reads one byte from each stream per pass. It stops when the
                            ' streams disagree or when s1 has been fully read.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' If every byte matched, s1 ends at its end position and the schema
                            ' counts as already registered. The Return still passes through
                            ' Finally, so both streams are closed.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The streams are closed in Finally, so they are released whether the method
                    ' returns early, finishes the loop or throws.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when xs has no schema for the namespace or none of the existing ones matched
            ' byte for byte.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class BatteryRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Cached in the constructor so each property reaches its column through a typed field,
        ''' without a lookup by name.
        ''' </summary>
        Private tableBattery As BatteryDataTable
        
        ''' <summary>
        ''' Rows are created through a DataRowBuilder from the owning table. The cast requires that
        ''' table to be a BatteryDataTable, otherwise construction throws InvalidCastException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBattery = CType(Me.Table,BatteryDataTable)
        End Sub
        
        ''' <summary>
        ''' Unlike the columns that follow, this getter casts without catching InvalidCastException,
        ''' and no IsbinNull or SetbinNull pair exists for it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bin() As String
            Get
                Return CType(Me(Me.tableBattery.binColumn),String)
            End Get
            Set
                Me(Me.tableBattery.binColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' CType of a DBNull value to String throws InvalidCastException, which is rethrown as
        ''' StrongTypingException with the column named. Callers should check IsbsnNull before
        ''' reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bsn() As String
            Get
                Try 
                    Return CType(Me(Me.tableBattery.bsnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bsn' in table 'Battery' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBattery.bsnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bmn() As String
            Get
                Try 
                    Return CType(Me(Me.tableBattery.bmnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bmn' in table 'Battery' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBattery.bmnColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This getter follows the same pattern for an Integer column: a stored DBNull makes the
        ''' cast fail, and the failure is reported as StrongTypingException. IsbvNull tells the two
        ''' cases apart.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bv() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableBattery.bvColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bv' in table 'Battery' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBattery.bvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bah() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableBattery.bahColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bah' in table 'Battery' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBattery.bahColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bm() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableBattery.bmColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bm' in table 'Battery' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBattery.bmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bsed() As String
            Get
                Try 
                    Return CType(Me(Me.tableBattery.bsedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bsed' in table 'Battery' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBattery.bsedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lookupgrp() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableBattery.lookupgrpColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lookupgrp' in table 'Battery' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBattery.lookupgrpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property reportlvl() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableBattery.reportlvlColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'reportlvl' in table 'Battery' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBattery.reportlvlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tagname() As String
            Get
                Try 
                    Return CType(Me(Me.tableBattery.tagnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tagname' in table 'Battery' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBattery.tagnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property longname() As String
            Get
                Try 
                    Return CType(Me(Me.tableBattery.longnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'longname' in table 'Battery' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBattery.longnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InfoID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableBattery.InfoIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InfoID' in table 'Battery' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBattery.InfoIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ScheduleID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableBattery.ScheduleIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ScheduleID' in table 'Battery' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBattery.ScheduleIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The PL_ properties cast directly with no StrongTypingException wrapping, and none of
        ''' them has an Is...Null or Set...Null helper.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PL_Data() As Boolean
            Get
                Return CType(Me(Me.tableBattery.PL_DataColumn),Boolean)
            End Get
            Set
                Me(Me.tableBattery.PL_DataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PL_Data_Version() As Integer
            Get
                Return CType(Me(Me.tableBattery.PL_Data_VersionColumn),Integer)
            End Get
            Set
                Me(Me.tableBattery.PL_Data_VersionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PL_BatteryType() As Integer
            Get
                Return CType(Me(Me.tableBattery.PL_BatteryTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableBattery.PL_BatteryTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PL_CableConfiguration() As Integer
            Get
                Return CType(Me(Me.tableBattery.PL_CableConfigurationColumn),Integer)
            End Get
            Set
                Me(Me.tableBattery.PL_CableConfigurationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PL_TruckName() As String
            Get
                Return CType(Me(Me.tableBattery.PL_TruckNameColumn),String)
            End Get
            Set
                Me(Me.tableBattery.PL_TruckNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PL_TruckType() As String
            Get
                Return CType(Me(Me.tableBattery.PL_TruckTypeColumn),String)
            End Get
            Set
                Me(Me.tableBattery.PL_TruckTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PL_Tag() As String
            Get
                Return CType(Me(Me.tableBattery.PL_TagColumn),String)
            End Get
            Set
                Me(Me.tableBattery.PL_TagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PL_BluetoothMAC() As String
            Get
                Return CType(Me(Me.tableBattery.PL_BluetoothMACColumn),String)
            End Get
            Set
                Me(Me.tableBattery.PL_BluetoothMACColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PL_StartingCycles() As Integer
            Get
                Return CType(Me(Me.tableBattery.PL_StartingCyclesColumn),Integer)
            End Get
            Set
                Me(Me.tableBattery.PL_StartingCyclesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PL_StartingAHRs() As Integer
            Get
                Return CType(Me(Me.tableBattery.PL_StartingAHRsColumn),Integer)
            End Get
            Set
                Me(Me.tableBattery.PL_StartingAHRsColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads through DataRow.IsNull, so it returns True for DBNull without the exception that
        ''' the bsn getter would raise.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbsnNull() As Boolean
            Return Me.IsNull(Me.tableBattery.bsnColumn)
        End Function
        
        ''' <summary>
        ''' Assigning Convert.DBNull goes through the row indexer, so RowChanging and RowChanged
        ''' fire, and a column that disallows DBNull rejects the value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbsnNull()
            Me(Me.tableBattery.bsnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbmnNull() As Boolean
            Return Me.IsNull(Me.tableBattery.bmnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbmnNull()
            Me(Me.tableBattery.bmnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbvNull() As Boolean
            Return Me.IsNull(Me.tableBattery.bvColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbvNull()
            Me(Me.tableBattery.bvColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbahNull() As Boolean
            Return Me.IsNull(Me.tableBattery.bahColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbahNull()
            Me(Me.tableBattery.bahColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbmNull() As Boolean
            Return Me.IsNull(Me.tableBattery.bmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbmNull()
            Me(Me.tableBattery.bmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbsedNull() As Boolean
            Return Me.IsNull(Me.tableBattery.bsedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbsedNull()
            Me(Me.tableBattery.bsedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslookupgrpNull() As Boolean
            Return Me.IsNull(Me.tableBattery.lookupgrpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlookupgrpNull()
            Me(Me.tableBattery.lookupgrpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsreportlvlNull() As Boolean
            Return Me.IsNull(Me.tableBattery.reportlvlColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetreportlvlNull()
            Me(Me.tableBattery.reportlvlColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstagnameNull() As Boolean
            Return Me.IsNull(Me.tableBattery.tagnameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettagnameNull()
            Me(Me.tableBattery.tagnameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslongnameNull() As Boolean
            Return Me.IsNull(Me.tableBattery.longnameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlongnameNull()
            Me(Me.tableBattery.longnameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInfoIDNull() As Boolean
            Return Me.IsNull(Me.tableBattery.InfoIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInfoIDNull()
            Me(Me.tableBattery.InfoIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScheduleIDNull() As Boolean
            Return Me.IsNull(Me.tableBattery.ScheduleIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScheduleIDNull()
            Me(Me.tableBattery.ScheduleIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Marks whether power-logger data is present and copies the configuration into the PL_
        ''' columns. PL_BluetoothMAC, PL_StartingCycles and PL_StartingAHRs are not set here.
        ''' </summary>
        Public Sub UpdatePowerLoggerFields(ByVal cfg As BDXrConfig)
            ' With no configuration, only the flag and the version are reset, to False and 0. The
            ' truck, tag, cable and battery-type columns keep whatever values they already held.
            If (cfg Is Nothing) Then
                Me.PL_Data = False
                Me.PL_Data_Version = 0
            Else
                Me.PL_Data = True
                ' The version is stored first and then read back through the PL_Data_Version
                ' getter, so the check below tests the value now in the row.
                Me.PL_Data_Version = cfg.EventVersion
                ' Only EventVersion 2 copies the descriptive fields. With EventVersion 1, for
                ' example, PL_Data becomes True and PL_Data_Version becomes 1, while PL_TruckName
                ' and the other fields keep their earlier values.
                If (Me.PL_Data_Version = 2) Then
                    Me.PL_TruckName = cfg.TruckName
                    Me.PL_TruckType = cfg.TruckType
                    Me.PL_Tag = cfg.Tag
                    Me.PL_CableConfiguration = cfg.CableConfiguration
                    Me.PL_BatteryType = cfg.BatteryType
                End If
            End If
        End Sub
    End Class
    
End Class
