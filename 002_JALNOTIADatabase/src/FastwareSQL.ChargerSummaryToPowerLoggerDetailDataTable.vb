' Defines strongly typed DataTable classes nested in the FastwareSQL DataSet, each with fixed
' columns, typed row access and typed row events. Each table keeps references to its columns in
' fields. InitClass fills those fields when it creates the columns for a new table, and InitVars
' re-binds them by column name after cloning or deserialization, so both methods must use the same
' names. Row creation goes through NewRowFromBuilder, which guarantees the casts used by the
' indexers, finders and event overrides. Each table's shared GetTypedTableSchema gives XML
' serialization its schema type, and adds the DataSet's schema to the caller's schema set unless a
' byte-identical copy is already there.
Option Strict Off
Option Explicit On

Partial Public Class FastwareSQL
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ChargerSummaryDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Casts the row at the zero-based position to the typed row; an index outside 0 to Count-1
        ''' throws from the Rows collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ChargerSummaryRow
            Get
                Return CType(Me.Rows(index),ChargerSummaryRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The row should come from NewChargerSummaryRow; the Rows collection rejects a row that
        ''' already belongs to this table or to another one.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddChargerSummaryRow(ByVal row As ChargerSummaryRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds and appends a row in one step. The values are assigned through ItemArray by
        ''' position, so the parameter order must match the order in which InitClass adds the
        ''' columns. The column rules apply here too: cid must have a value, and strings longer than
        ''' their MaxLength, such as an 11-character cid, are rejected.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddChargerSummaryRow(ByVal cid As String, ByVal cfv As String, ByVal cmn As Integer, ByVal tagname As String, ByVal longname As String, ByVal Model As String, ByVal records As Integer, ByVal FirstData As Date, ByVal LastData As Date) As ChargerSummaryRow
            Dim rowChargerSummaryRow As ChargerSummaryRow = CType(Me.NewRow,ChargerSummaryRow)
            Dim columnValuesArray() As Object = New Object() {cid, cfv, cmn, tagname, longname, Model, records, FirstData, LastData}
            rowChargerSummaryRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowChargerSummaryRow)
            Return rowChargerSummaryRow
        End Function
        
        ''' <summary>
        ''' Lets For Each walk the table directly; items come from Rows untyped, so callers cast
        ''' each one to ChargerSummaryRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' After the base Clone copies the schema, InitVars points the copy's column fields at the
        ''' copy's own columns by name, so the typed accessors on the clone read the clone and not
        ''' this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ChargerSummaryDataTable = CType(MyBase.Clone,ChargerSummaryDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' The base class calls this when it needs a fresh table of the same type, as in Clone, so
        ''' the copy is a ChargerSummaryDataTable and the cast in Clone succeeds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ChargerSummaryDataTable
        End Function
        
        ''' <summary>
        ''' Only looks up existing columns by name and adds none; a name that is not in Columns
        ''' leaves its field as Nothing, so these names must match those in InitClass.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncid = MyBase.Columns("cid")
            Me.columncfv = MyBase.Columns("cfv")
            Me.columncmn = MyBase.Columns("cmn")
            Me.columntagname = MyBase.Columns("tagname")
            Me.columnlongname = MyBase.Columns("longname")
            Me.columnModel = MyBase.Columns("Model")
            Me.columnrecords = MyBase.Columns("records")
            Me.columnFirstData = MyBase.Columns("FirstData")
            Me.columnLastData = MyBase.Columns("LastData")
        End Sub
        
        ''' <summary>
        ''' Builds the schema from scratch. Each column maps to an XML element, and they are added
        ''' in the positional order that AddChargerSummaryRow's value array relies on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncid = New Global.System.Data.DataColumn("cid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncid)
            Me.columncfv = New Global.System.Data.DataColumn("cfv", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncfv)
            Me.columncmn = New Global.System.Data.DataColumn("cmn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncmn)
            Me.columntagname = New Global.System.Data.DataColumn("tagname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntagname)
            Me.columnlongname = New Global.System.Data.DataColumn("longname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlongname)
            Me.columnModel = New Global.System.Data.DataColumn("Model", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModel)
            Me.columnrecords = New Global.System.Data.DataColumn("records", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrecords)
            Me.columnFirstData = New Global.System.Data.DataColumn("FirstData", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstData)
            Me.columnLastData = New Global.System.Data.DataColumn("LastData", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastData)
            ' cid is the only column here that rejects DBNull. MaxLength caps string length: for
            ' example, tagname accepts at most 20 characters. The integer and date columns have no
            ' limits and may be DBNull.
            Me.columncid.AllowDBNull = false
            Me.columncid.MaxLength = 10
            Me.columncfv.MaxLength = 10
            Me.columntagname.MaxLength = 20
            Me.columnlongname.MaxLength = 80
            Me.columnModel.MaxLength = 80
        End Sub
        
        ''' <summary>
        ''' Returns a detached row with this table's columns; it is not part of Rows until it is
        ''' passed to AddChargerSummaryRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewChargerSummaryRow() As ChargerSummaryRow
            Return CType(Me.NewRow,ChargerSummaryRow)
        End Function
        
        ''' <summary>
        ''' The base NewRow calls this, so every row the table creates is a ChargerSummaryRow; that
        ''' is what keeps the casts in Item and in the event overrides valid.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ChargerSummaryRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base class which row type the table holds, for when it builds typed row
        ''' arrays.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ChargerSummaryRow)
        End Function
        
        ''' <summary>
        ''' The base handling runs first, so the untyped RowChanged event fires before
        ''' ChargerSummaryRowChanged; both carry the same row and action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ChargerSummaryRowChanged(Me, New ChargerSummaryRowChangeEvent(CType(e.Row,ChargerSummaryRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Same ordering for the notification raised before a change is applied: the untyped
        ''' RowChanging event comes before the typed one.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ChargerSummaryRowChanging(Me, New ChargerSummaryRowChangeEvent(CType(e.Row,ChargerSummaryRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raised after a row is deleted; base handling first, then the typed event with the same
        ''' row and action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ChargerSummaryRowDeleted(Me, New ChargerSummaryRowChangeEvent(CType(e.Row,ChargerSummaryRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raised before a row is deleted, in the same base-then-typed order.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ChargerSummaryRowDeleting(Me, New ChargerSummaryRowChangeEvent(CType(e.Row,ChargerSummaryRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Rows.Remove drops the row outright instead of marking it Deleted, so no deleted version
        ''' remains for a later update to act on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveChargerSummaryRow(ByVal row As ChargerSummaryRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Supplies the XML schema type for this table. It is a complex type whose sequence allows
        ''' schema content followed by a diffgram, with fixed attributes naming the DataSet
        ''' namespace and the table type. It also makes sure the DataSet's schema is in xs, adding
        ''' it only when no byte-identical schema is already registered under the same target
        ''' namespace.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            ' A throwaway DataSet instance, used only for its Namespace and its serializable
            ' schema.
            Dim ds As FastwareSQL = New FastwareSQL
            ' Allows zero or more elements from the XML Schema namespace, so an inline schema may
            ' come before the data; Lax validates them only where a definition is known.
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' Requires at least one element from the diffgram namespace after the optional schema
            ' content; it is the element that carries the row data.
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' The two fixed attributes record the DataSet namespace and the table type name, which
            ' is how the XML is tied back to this class.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ChargerSummaryDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' If xs already has schemas for this target namespace, each one is compared with the
            ' DataSet schema by its serialized bytes, and a match returns early without adding a
            ' duplicate.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The DataSet schema is written once into s1. Each candidate is written into
                    ' s2, which is truncated first so its length reflects only the current
                    ' candidate.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Streams of different lengths cannot match, so the byte loop runs only
                        ' when the lengths are equal. The loop stops at the first differing byte
                        ' or at the end of s1.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 means every byte matched. For example, two
                            ' 500-byte streams that agree throughout leave Position at 500, which
                            ' equals Length, so the type is returned and xs is left unchanged.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Both streams are closed on every exit path, including the early Return from
                    ' inside the loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when xs has no schema for the namespace or none matched byte for byte; the
            ' DataSet schema is added before the type is returned.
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
    Public Class PowerLoggerSummaryDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Column references that InitClass sets for a new table and InitVars rebinds after cloning
        ''' or deserialization; the typed column properties return them as they are.
        ''' </summary>
        Private columnSumID As Global.System.Data.DataColumn
        
        Private columnbin As Global.System.Data.DataColumn
        
        Private columnStartDate As Global.System.Data.DataColumn
        
        Private columnEndDate As Global.System.Data.DataColumn
        
        Private columnNote As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Builds an empty table named PowerLoggerSummary. InitClass runs between BeginInit and
        ''' EndInit, so the columns and the SumID constraint are set up as one initialization.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PowerLoggerSummary"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies the name and settings from an existing table. CaseSensitive, Locale and Namespace
        ''' are copied only where the source differs from its DataSet, so otherwise this table keeps
        ''' taking them from whatever DataSet it joins. No columns are added and no column fields
        ''' are set here. The source table must belong to a DataSet, or the comparisons throw.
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
        ''' Deserialization constructor: the base restores the columns and rows from the serialized
        ''' data, then InitVars binds the column fields to them by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Each of these column properties returns the DataColumn held in its field, for use in
        ''' expressions, bindings and lookups without string names.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property binColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StartDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EndDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEndDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote
            End Get
        End Property
        
        ''' <summary>
        ''' Same value as Rows.Count; Browsable(false) hides it from property grids.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Casts the row at the zero-based position; an index outside 0 to Count-1 throws from the
        ''' Rows collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As PowerLoggerSummaryRow
            Get
                Return CType(Me.Rows(index),PowerLoggerSummaryRow)
            End Get
        End Property
        
        ''' <summary>
        ''' These typed events are raised from the On overrides below, each after the base DataTable
        ''' has raised its matching untyped event.
        ''' </summary>
        Public Event PowerLoggerSummaryRowChanging As PowerLoggerSummaryRowChangeEventHandler
        
        Public Event PowerLoggerSummaryRowChanged As PowerLoggerSummaryRowChangeEventHandler
        
        Public Event PowerLoggerSummaryRowDeleting As PowerLoggerSummaryRowChangeEventHandler
        
        Public Event PowerLoggerSummaryRowDeleted As PowerLoggerSummaryRowChangeEventHandler
        
        ''' <summary>
        ''' The row should come from NewPowerLoggerSummaryRow. Its SumID must be set and must not
        ''' already exist in the table, or the unique constraint throws on add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPowerLoggerSummaryRow(ByVal row As PowerLoggerSummaryRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Values go into ItemArray by column position, so SumID, bin, StartDate, EndDate and Note
        ''' must stay in InitClass's order. A SumID already in the table fails the primary key, and
        ''' a bin over 10 characters fails its MaxLength.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPowerLoggerSummaryRow(ByVal SumID As Integer, ByVal bin As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal Note As String) As PowerLoggerSummaryRow
            Dim rowPowerLoggerSummaryRow As PowerLoggerSummaryRow = CType(Me.NewRow,PowerLoggerSummaryRow)
            Dim columnValuesArray() As Object = New Object() {SumID, bin, StartDate, EndDate, Note}
            rowPowerLoggerSummaryRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPowerLoggerSummaryRow)
            Return rowPowerLoggerSummaryRow
        End Function
        
        ''' <summary>
        ''' Looks the row up through the primary key that Constraint1 sets in InitClass, and returns
        ''' Nothing when no row has that SumID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBySumID(ByVal SumID As Integer) As PowerLoggerSummaryRow
            Return CType(Me.Rows.Find(New Object() {SumID}),PowerLoggerSummaryRow)
        End Function
        
        ''' <summary>
        ''' Lets For Each walk the table; items come from Rows untyped and need a cast to
        ''' PowerLoggerSummaryRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' After the base Clone copies the schema, InitVars binds the copy's column fields to the
        ''' copy's own columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PowerLoggerSummaryDataTable = CType(MyBase.Clone,PowerLoggerSummaryDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Keeps copies made by the base class, such as in Clone, of this typed class so the cast
        ''' in Clone holds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PowerLoggerSummaryDataTable
        End Function
        
        ''' <summary>
        ''' Only looks up existing columns by name; a missing name leaves its field as Nothing, so
        ''' these names must match those in InitClass.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnSumID = MyBase.Columns("SumID")
            Me.columnbin = MyBase.Columns("bin")
            Me.columnStartDate = MyBase.Columns("StartDate")
            Me.columnEndDate = MyBase.Columns("EndDate")
            Me.columnNote = MyBase.Columns("Note")
        End Sub
        
        ''' <summary>
        ''' Creates the five columns in the order the add method's value array expects, then adds
        ''' the key and length rules.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnSumID = New Global.System.Data.DataColumn("SumID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumID)
            Me.columnbin = New Global.System.Data.DataColumn("bin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbin)
            Me.columnStartDate = New Global.System.Data.DataColumn("StartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartDate)
            Me.columnEndDate = New Global.System.Data.DataColumn("EndDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndDate)
            Me.columnNote = New Global.System.Data.DataColumn("Note", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNote)
            ' The final True makes Constraint1 the table's primary key on SumID, which FindBySumID
            ' depends on; AllowDBNull False and Unique True state the same rules on the column
            ' itself.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnSumID}, true))
            Me.columnSumID.AllowDBNull = false
            Me.columnSumID.Unique = true
            ' bin holds at most 10 characters and Note at most 50. bin, StartDate, EndDate and
            ' Note may be DBNull.
            Me.columnbin.MaxLength = 10
            Me.columnNote.MaxLength = 50
        End Sub
        
        ''' <summary>
        ''' Returns a detached row with this table's columns; SumID must be given a unique value
        ''' before the row is added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPowerLoggerSummaryRow() As PowerLoggerSummaryRow
            Return CType(Me.NewRow,PowerLoggerSummaryRow)
        End Function
        
        ''' <summary>
        ''' The base NewRow calls this, so every row the table creates is a PowerLoggerSummaryRow,
        ''' which keeps the casts in Item, FindBySumID and the events valid.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PowerLoggerSummaryRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base class which row type the table holds, for when it builds typed row
        ''' arrays.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PowerLoggerSummaryRow)
        End Function
        
        ''' <summary>
        ''' Base handling first, so the untyped RowChanged event fires before
        ''' PowerLoggerSummaryRowChanged, both with the same row and action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent PowerLoggerSummaryRowChanged(Me, New PowerLoggerSummaryRowChangeEvent(CType(e.Row,PowerLoggerSummaryRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Same base-then-typed order for the notification raised before a change is applied.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent PowerLoggerSummaryRowChanging(Me, New PowerLoggerSummaryRowChangeEvent(CType(e.Row,PowerLoggerSummaryRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raised after a row is deleted, with the base event first and then the typed one.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent PowerLoggerSummaryRowDeleted(Me, New PowerLoggerSummaryRowChangeEvent(CType(e.Row,PowerLoggerSummaryRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raised before a row is deleted, in the same order.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent PowerLoggerSummaryRowDeleting(Me, New PowerLoggerSummaryRowChangeEvent(CType(e.Row,PowerLoggerSummaryRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Drops the row outright instead of marking it Deleted, so no deleted version remains to
        ''' act on later.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePowerLoggerSummaryRow(ByVal row As PowerLoggerSummaryRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Builds the same schema type as the ChargerSummary table, but with tableTypeName fixed to
        ''' PowerLoggerSummaryDataTable. It adds the DataSet schema to xs unless a byte-identical
        ''' copy is already registered under its target namespace.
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
            attribute2.FixedValue = "PowerLoggerSummaryDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Each existing schema for the namespace is serialized and compared with the DataSet
            ' schema byte for byte; equal lengths with no differing byte count as a match.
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
                    ' Both streams are closed on every exit path, including the early Return on a
                    ' match.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when nothing matched, so the DataSet schema is added once before the type is
            ' returned.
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
    Partial Public Class PowerLoggerDetailDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Builds an empty table named PowerLoggerDetail; as in the other tables, InitClass is
        ''' bracketed by BeginInit and EndInit so the schema is set up as one initialization.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PowerLoggerDetail"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
    End Class
    
End Class
