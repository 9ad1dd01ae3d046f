' Defines typed DataTable classes nested in the FastwareSQL DataSet: a case-insensitive
' name-to-code lookup and XML schema export for the manufacturer table, the full Schedule table
' with ten typed columns, and the ShiftBreak table's constructors, column accessors, events and
' row helpers. Each table keeps cached DataColumn fields that are filled either by InitClass,
' which creates the columns, or by InitVars, which looks existing columns up by name after cloning
' or deserialization, so the typed column properties return the table's real columns. The
' row-event overrides forward each DataTable event as a typed event carrying the typed row.
' GetTypedTableSchema builds the XML schema type for a table and registers the whole DataSet
' schema in the caller's schema set unless a matching copy is already there.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml

Partial Public Class FastwareSQL
    Inherits DataSet
    
    Partial Public Class ManufacturerDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable
        
        ''' <summary>
        ''' Builds the complex type describing this table for XML serialization: a sequence that
        ''' accepts any XML Schema content followed by one diffgram element, tagged with fixed
        ''' namespace and tableTypeName attributes. As a side effect it adds the FastwareSQL DataSet
        ''' schema to xs, unless xs already holds a schema for the same target namespace whose
        ''' serialized bytes pass the comparison below; in that case it returns without adding, so
        ''' repeated calls do not register the same schema twice.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            ' A fresh DataSet instance is created only to read its Namespace and its serializable
            ' schema.
            Dim ds As FastwareSQL = New FastwareSQL
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 with MaxOccurs Decimal.MaxValue makes this wildcard optional and
            ' effectively unbounded, so an inline schema may appear any number of times or not at
            ' all.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MinOccurs 1 with the default MaxOccurs of 1 means exactly one diffgram element is
            ' expected after any schema content.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            ' Fixing the namespace attribute to the DataSet's own namespace lets a reader tie this
            ' table type back to the DataSet it belongs to.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ManufacturerDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Comparison is needed only when xs already has schemas for this target namespace;
            ' otherwise control falls through and the schema is added.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The DataSet schema is serialized once into s1; each candidate is serialized
                    ' into s2 inside the loop so the two can be compared byte by byte.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' Truncating s2 clears the previous candidate's bytes, so its Length
                        ' reflects only the current candidate.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Candidates of a different serialized length are skipped without reading
                        ' any bytes, e.g. a 1200-byte s1 against a 1180-byte candidate.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' The empty loop body is intentional: the condition itself advances
                            ' both streams one byte at a time and stops when s1 is exhausted or a
                            ' pair of bytes differs.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' A candidate counts as matching when the loop has consumed all of s1;
                            ' then type is returned and xs is left unchanged. If bytes differ at
                            ' index 37, ReadByte has already moved Position to 38, which is not
                            ' the length, so the next candidate is tried.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both streams on every exit path, including the
                    ' early Return from inside the loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when the namespace was absent or no candidate matched, so xs gains the
            ' DataSet schema needed to resolve the returned type.
            xs.Add(dsSchema)
            Return type
        End Function
        
        ''' <summary>
        ''' Scans rows in collection order and returns the Code of the first row whose Manufacturer
        ''' equals name after upper-casing both sides, so "abc" matches a row holding "Abc". The
        ''' result is typed Object because it carries either that Code value or the Integer -1 when
        ''' no row matches, including on an empty table; callers must test for -1 before treating
        ''' the result as a code.
        ''' </summary>
        Public Function IndexOf(ByVal name As String) As Object
            For Each row As ManufacturerRow In Me.Rows
                If row.Manufacturer.ToUpper = name.ToUpper Then
                    Return row.Code
                End If
            Next
            Return -1
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class ScheduleDataTable
        Inherits DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Cached column references, set by InitClass for a new table or by InitVars after cloning
        ''' or deserialization; the typed column properties return only these fields.
        ''' </summary>
        Private columnScheduleID As DataColumn
        
        Private columnScheduleName As DataColumn
        
        Private columnWorkdays As DataColumn
        
        ''' <summary>
        ''' The seven Finish flags, one per weekday from Monday to Sunday, are Boolean columns that
        ''' InitClass marks as non-null.
        ''' </summary>
        Private columnFinishMon As DataColumn
        
        Private columnFinishTue As DataColumn
        
        Private columnFinishWed As DataColumn
        
        Private columnFinishThu As DataColumn
        
        Private columnFinishFri As DataColumn
        
        Private columnFinishSat As DataColumn
        
        Private columnFinishSun As DataColumn
        
        ''' <summary>
        ''' Sets TableName to "Schedule" and builds the columns between BeginInit and EndInit so
        ''' column and constraint setup is applied as one initialization.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New
            Me.TableName = "Schedule"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies table-level settings, not columns or rows, from an existing table. Case
        ''' sensitivity, locale and namespace are copied only when they differ from the owning
        ''' DataSet's, so otherwise they keep following the DataSet; table.DataSet must not be
        ''' Nothing because it is read here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared through their ToString text, i.e. by culture name.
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
        ''' The base constructor restores columns and rows from serialized data; InitVars then
        ''' rebinds the cached fields, without which the column properties would return Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ScheduleIDColumn() As DataColumn
            Get
                Return Me.columnScheduleID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ScheduleNameColumn() As DataColumn
            Get
                Return Me.columnScheduleName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property WorkdaysColumn() As DataColumn
            Get
                Return Me.columnWorkdays
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property FinishMonColumn() As DataColumn
            Get
                Return Me.columnFinishMon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property FinishTueColumn() As DataColumn
            Get
                Return Me.columnFinishTue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property FinishWedColumn() As DataColumn
            Get
                Return Me.columnFinishWed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property FinishThuColumn() As DataColumn
            Get
                Return Me.columnFinishThu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property FinishFriColumn() As DataColumn
            Get
                Return Me.columnFinishFri
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property FinishSatColumn() As DataColumn
            Get
                Return Me.columnFinishSat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property FinishSunColumn() As DataColumn
            Get
                Return Me.columnFinishSun
            End Get
        End Property
        
        ''' <summary>
        ''' Same value as Rows.Count, so rows marked Deleted but not yet accepted are still counted;
        ''' Browsable(False) hides it from property grids.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Casts the row at the given position to ScheduleRow; an index outside 0 to Count - 1
        ''' throws from the Rows collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ScheduleRow
            Get
                Return CType(Me.Rows(index),ScheduleRow)
            End Get
        End Property
        
        ''' <summary>
        ''' These four typed events are raised by the OnRow overrides below, and only when a handler
        ''' is attached.
        ''' </summary>
        Public Event ScheduleRowChanging As ScheduleRowChangeEventHandler
        
        Public Event ScheduleRowChanged As ScheduleRowChangeEventHandler
        
        Public Event ScheduleRowDeleting As ScheduleRowChangeEventHandler
        
        Public Event ScheduleRowDeleted As ScheduleRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row made by NewScheduleRow; Rows.Add applies the table's constraints, so a
        ''' Nothing or duplicate ScheduleID is rejected.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddScheduleRow(ByVal row As ScheduleRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Values are placed by position into ItemArray, so their order must match the column order
        ''' built in InitClass. For example AddScheduleRow(3, "Day", 5, True, True, True, True,
        ''' True, False, False) stores ScheduleID 3 and Finish flags set Monday to Friday; a second
        ''' call with ScheduleID 3 fails in Rows.Add and the row is not added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddScheduleRow(ByVal ScheduleID As Integer, ByVal ScheduleName As String, ByVal Workdays As Integer, ByVal FinishMon As Boolean, ByVal FinishTue As Boolean, ByVal FinishWed As Boolean, ByVal FinishThu As Boolean, ByVal FinishFri As Boolean, ByVal FinishSat As Boolean, ByVal FinishSun As Boolean) As ScheduleRow
            Dim rowScheduleRow As ScheduleRow = CType(Me.NewRow,ScheduleRow)
            Dim columnValuesArray() As Object = New Object() {ScheduleID, ScheduleName, Workdays, FinishMon, FinishTue, FinishWed, FinishThu, FinishFri, FinishSat, FinishSun}
            rowScheduleRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowScheduleRow)
            Return rowScheduleRow
        End Function
        
        ''' <summary>
        ''' Rows.Find searches the primary key that InitClass sets on ScheduleID and returns Nothing
        ''' when no row has the given value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindByScheduleID(ByVal ScheduleID As Integer) As ScheduleRow
            Return CType(Me.Rows.Find(New Object() {ScheduleID}),ScheduleRow)
        End Function
        
        ''' <summary>
        ''' Enumerates the underlying Rows collection, so For Each yields untyped items that must be
        ''' cast to ScheduleRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' The base Clone copies the schema into the instance returned by CreateInstance; InitVars
        ''' then points the cached fields at the clone's own columns rather than the source table's.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As DataTable
            Dim cln As ScheduleDataTable = CType(MyBase.Clone,ScheduleDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Returning the typed class makes the base Clone and Copy produce a ScheduleDataTable,
        ''' which the cast in Clone depends on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As DataTable
            Return New ScheduleDataTable
        End Function
        
        ''' <summary>
        ''' Columns are found by name, so a table whose column names differ from these leaves the
        ''' matching fields as Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnScheduleID = MyBase.Columns("ScheduleID")
            Me.columnScheduleName = MyBase.Columns("ScheduleName")
            Me.columnWorkdays = MyBase.Columns("Workdays")
            Me.columnFinishMon = MyBase.Columns("FinishMon")
            Me.columnFinishTue = MyBase.Columns("FinishTue")
            Me.columnFinishWed = MyBase.Columns("FinishWed")
            Me.columnFinishThu = MyBase.Columns("FinishThu")
            Me.columnFinishFri = MyBase.Columns("FinishFri")
            Me.columnFinishSat = MyBase.Columns("FinishSat")
            Me.columnFinishSun = MyBase.Columns("FinishSun")
        End Sub
        
        ''' <summary>
        ''' The order in which columns are added here defines the ItemArray positions that
        ''' AddScheduleRow relies on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnScheduleID = New DataColumn("ScheduleID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScheduleID)
            Me.columnScheduleName = New DataColumn("ScheduleName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScheduleName)
            Me.columnWorkdays = New DataColumn("Workdays", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkdays)
            Me.columnFinishMon = New DataColumn("FinishMon", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinishMon)
            Me.columnFinishTue = New DataColumn("FinishTue", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinishTue)
            Me.columnFinishWed = New DataColumn("FinishWed", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinishWed)
            Me.columnFinishThu = New DataColumn("FinishThu", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinishThu)
            Me.columnFinishFri = New DataColumn("FinishFri", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinishFri)
            Me.columnFinishSat = New DataColumn("FinishSat", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinishSat)
            Me.columnFinishSun = New DataColumn("FinishSun", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinishSun)
            ' The True argument makes Constraint1 the table's primary key on ScheduleID, which
            ' FindByScheduleID requires.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnScheduleID}, true))
            Me.columnScheduleID.AllowDBNull = false
            Me.columnScheduleID.Unique = true
            ' A ScheduleName longer than 20 characters is rejected when assigned; ScheduleName is
            ' the only column here left nullable.
            Me.columnScheduleName.MaxLength = 20
            ' Workdays and all seven Finish flags are non-null, so a row cannot be added until
            ' each has a value.
            Me.columnWorkdays.AllowDBNull = false
            Me.columnFinishMon.AllowDBNull = false
            Me.columnFinishTue.AllowDBNull = false
            Me.columnFinishWed.AllowDBNull = false
            Me.columnFinishThu.AllowDBNull = false
            Me.columnFinishFri.AllowDBNull = false
            Me.columnFinishSat.AllowDBNull = false
            Me.columnFinishSun.AllowDBNull = false
        End Sub
        
        ''' <summary>
        ''' The row comes from NewRowFromBuilder, has this table's schema and stays detached until
        ''' it is added to Rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewScheduleRow() As ScheduleRow
            Return CType(Me.NewRow,ScheduleRow)
        End Function
        
        ''' <summary>
        ''' Overriding the builder hook makes every NewRow call on this table produce a ScheduleRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ScheduleRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base table which row class to use when it creates row arrays.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(ScheduleRow)
        End Function
        
        ''' <summary>
        ''' The base handler runs first, so the untyped RowChanged event fires before the typed one;
        ''' the backing field check skips building event arguments when nothing is attached, and the
        ''' cast holds because this table only creates ScheduleRow objects.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ScheduleRowChangedEvent) Is Nothing) Then
                RaiseEvent ScheduleRowChanged(Me, New ScheduleRowChangeEvent(CType(e.Row,ScheduleRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised before a change is applied, so a handler that throws here stops the change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ScheduleRowChangingEvent) Is Nothing) Then
                RaiseEvent ScheduleRowChanging(Me, New ScheduleRowChangeEvent(CType(e.Row,ScheduleRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Follows the same pattern for completed deletions, with the base event first and then the
        ''' typed event.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ScheduleRowDeletedEvent) Is Nothing) Then
                RaiseEvent ScheduleRowDeleted(Me, New ScheduleRowChangeEvent(CType(e.Row,ScheduleRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised before a row is deleted, so a handler that throws here stops the deletion.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ScheduleRowDeletingEvent) Is Nothing) Then
                RaiseEvent ScheduleRowDeleting(Me, New ScheduleRowChangeEvent(CType(e.Row,ScheduleRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove takes the row out of the collection at once instead of marking it Deleted,
        ''' so the removal is not kept as a pending change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveScheduleRow(ByVal row As ScheduleRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Same schema construction and duplicate check as the manufacturer table's version,
        ''' differing only in the tableTypeName value; the XmlSchemaProviderAttribute on this class
        ''' names this method.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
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
            attribute2.FixedValue = "ScheduleDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' When xs already holds a schema for this namespace that passes the byte comparison,
            ' type is returned without adding dsSchema again.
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
            ' Reached when no matching schema is present, so xs gains the DataSet schema that the
            ' returned type refers to.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class ShiftBreakDataTable
        Inherits DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Sets TableName to "ShiftBreak" and builds the columns between BeginInit and EndInit so
        ''' setup is applied as one initialization.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New
            Me.TableName = "ShiftBreak"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies table-level settings, not columns or rows, from an existing table; case
        ''' sensitivity, locale and namespace are copied only when they differ from the owning
        ''' DataSet's, and table.DataSet must not be Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As DataTable)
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
        ''' The base constructor restores columns and rows from serialized data; InitVars then
        ''' rebinds the cached column fields by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Returns the cached column field, which InitClass or InitVars sets during construction or
        ''' cloning.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property BreakIDColumn() As DataColumn
            Get
                Return Me.columnBreakID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ShiftIDColumn() As DataColumn
            Get
                Return Me.columnShiftID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property BreakStartColumn() As DataColumn
            Get
                Return Me.columnBreakStart
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property BreakEndColumn() As DataColumn
            Get
                Return Me.columnBreakEnd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property BreakChargeColumn() As DataColumn
            Get
                Return Me.columnBreakCharge
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property BreakFinishColumn() As DataColumn
            Get
                Return Me.columnBreakFinish
            End Get
        End Property
        
        ''' <summary>
        ''' Same value as Rows.Count, including rows marked Deleted but not yet accepted;
        ''' Browsable(False) hides it from property grids.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Casts the row at the given position to ShiftBreakRow; an out-of-range index throws from
        ''' the Rows collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ShiftBreakRow
            Get
                Return CType(Me.Rows(index),ShiftBreakRow)
            End Get
        End Property
        
        ''' <summary>
        ''' These four typed events are raised for row changes and deletions once a handler is
        ''' attached.
        ''' </summary>
        Public Event ShiftBreakRowChanging As ShiftBreakRowChangeEventHandler
        
        Public Event ShiftBreakRowChanged As ShiftBreakRowChangeEventHandler
        
        Public Event ShiftBreakRowDeleting As ShiftBreakRowChangeEventHandler
        
        Public Event ShiftBreakRowDeleted As ShiftBreakRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row made from this table's schema; Rows.Add applies the table's constraints and
        ''' rejects the row if one is broken.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddShiftBreakRow(ByVal row As ShiftBreakRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Values go by position into ItemArray in the order BreakID, ShiftID, BreakStart,
        ''' BreakEnd, BreakCharge, BreakFinish, which must match the table's column order. For
        ''' example AddShiftBreakRow(1, 4, start, finish, True, False) stores break 1 for shift 4
        ''' and returns the added row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddShiftBreakRow(ByVal BreakID As Integer, ByVal ShiftID As Integer, ByVal BreakStart As Date, ByVal BreakEnd As Date, ByVal BreakCharge As Boolean, ByVal BreakFinish As Boolean) As ShiftBreakRow
            Dim rowShiftBreakRow As ShiftBreakRow = CType(Me.NewRow,ShiftBreakRow)
            Dim columnValuesArray() As Object = New Object() {BreakID, ShiftID, BreakStart, BreakEnd, BreakCharge, BreakFinish}
            rowShiftBreakRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowShiftBreakRow)
            Return rowShiftBreakRow
        End Function
        
        ''' <summary>
        ''' Rows.Find needs a primary key on BreakID and throws MissingPrimaryKeyException if the
        ''' table has none; when no row has the given value it returns Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindByBreakID(ByVal BreakID As Integer) As ShiftBreakRow
            Return CType(Me.Rows.Find(New Object() {BreakID}),ShiftBreakRow)
        End Function
        
        ''' <summary>
        ''' Enumerates the underlying Rows collection, so For Each yields untyped items that must be
        ''' cast to ShiftBreakRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' After the base Clone copies the schema, InitVars points the cached fields at the clone's
        ''' own columns rather than the source table's.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As DataTable
            Dim cln As ShiftBreakDataTable = CType(MyBase.Clone,ShiftBreakDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Returning the typed class makes the base Clone and Copy produce a ShiftBreakDataTable,
        ''' which the cast in Clone depends on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As DataTable
            Return New ShiftBreakDataTable
        End Function
        
        ''' <summary>
        ''' Columns are found by name, so any renamed column leaves its field as Nothing and its
        ''' typed property then returns Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnBreakID = MyBase.Columns("BreakID")
            Me.columnShiftID = MyBase.Columns("ShiftID")
            Me.columnBreakStart = MyBase.Columns("BreakStart")
            Me.columnBreakEnd = MyBase.Columns("BreakEnd")
            Me.columnBreakCharge = MyBase.Columns("BreakCharge")
            Me.columnBreakFinish = MyBase.Columns("BreakFinish")
        End Sub
        
    End Class
    
End Class
