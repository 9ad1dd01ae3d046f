' Defines typed in-memory tables for schedules, shifts and shift breaks inside the FASTWareDB
' DataSet, so callers work with ScheduleRow, ShiftRow and ShiftBreakRow instead of plain DataRow.
' A new table runs InitClass between BeginInit and EndInit to create its columns and key
' constraint. Deserialization and Clone instead rebind the column fields by name through InitVars,
' so the names used in InitClass and InitVars must stay identical. Row events from the DataTable
' base are re-raised as typed events after the base handler runs. GetTypedTableSchema describes
' each table for XML serialization and adds the dataset schema to the caller's schema set only
' when no byte-identical copy is already there.
#Region "Namespaces"

Imports JALNOTIA.Common


#End Region

Partial Public Class FASTWareDB
    Inherits System.Data.DataSet

    Partial Public Class ScheduleDataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Creates the row through NewRow, which yields a ScheduleRow because of NewRowFromBuilder,
        ''' then fills every column at once and appends it. Rows.Add throws if ScheduleID repeats an
        ''' existing key, and a ScheduleName over 20 characters is rejected by the column's
        ''' MaxLength.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddScheduleRow(ByVal ScheduleID As Integer, ByVal ScheduleName As String, ByVal Workdays As Integer, ByVal FinishMon As Boolean, ByVal FinishTue As Boolean, ByVal FinishWed As Boolean, ByVal FinishThu As Boolean, ByVal FinishFri As Boolean, ByVal FinishSat As Boolean, ByVal FinishSun As Boolean) As ScheduleRow
            Dim rowScheduleRow As ScheduleRow = CType(Me.NewRow, ScheduleRow)
            ' Positions must follow the column order in InitClass: ScheduleID, ScheduleName,
            ' Workdays, then FinishMon through FinishSun. For example, (3, "Night", 5, True,
            ' False, ...) puts 5 in Workdays and True in FinishMon.
            Dim columnValuesArray() As Object = New Object() {ScheduleID, ScheduleName, Workdays, FinishMon, FinishTue, FinishWed, FinishThu, FinishFri, FinishSat, FinishSun}
            rowScheduleRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowScheduleRow)
            Return rowScheduleRow
        End Function

        ''' <summary>
        ''' Rows.Find searches the primary key, which the UniqueConstraint created in InitClass sets
        ''' to ScheduleID. It returns Nothing when no row has that ID.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindByScheduleID(ByVal ScheduleID As Integer) As ScheduleRow
            Return CType(Me.Rows.Find(New Object() {ScheduleID}), ScheduleRow)
        End Function

        ''' <summary>
        ''' Enumerates the Rows collection as plain objects, so each item must be cast to
        ''' ScheduleRow. Rows marked deleted but not yet accepted are still included.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' InitVars refreshes the column fields from the clone's own Columns collection, so the
        ''' typed column properties refer to columns of the clone.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As ScheduleDataTable = CType(MyBase.Clone, ScheduleDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' The DataTable base calls this when it needs a fresh table of the same type. That is why
        ''' the CType in Clone succeeds.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New ScheduleDataTable
        End Function

        ''' <summary>
        ''' Looks each column up by name. A name that is absent leaves its field Nothing rather than
        ''' throwing.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnScheduleID = Me.Columns("ScheduleID")
            Me.columnScheduleName = Me.Columns("ScheduleName")
            Me.columnWorkdays = Me.Columns("Workdays")
            Me.columnFinishMon = Me.Columns("FinishMon")
            Me.columnFinishTue = Me.Columns("FinishTue")
            Me.columnFinishWed = Me.Columns("FinishWed")
            Me.columnFinishThu = Me.Columns("FinishThu")
            Me.columnFinishFri = Me.Columns("FinishFri")
            Me.columnFinishSat = Me.Columns("FinishSat")
            Me.columnFinishSun = Me.Columns("FinishSun")
        End Sub

        ''' <summary>
        ''' The order of Columns.Add here fixes the ItemArray positions that AddScheduleRow fills.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnScheduleID = New System.Data.DataColumn("ScheduleID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnScheduleID)
            Me.columnScheduleName = New System.Data.DataColumn("ScheduleName", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnScheduleName)
            Me.columnWorkdays = New System.Data.DataColumn("Workdays", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnWorkdays)
            Me.columnFinishMon = New System.Data.DataColumn("FinishMon", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFinishMon)
            Me.columnFinishTue = New System.Data.DataColumn("FinishTue", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFinishTue)
            Me.columnFinishWed = New System.Data.DataColumn("FinishWed", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFinishWed)
            Me.columnFinishThu = New System.Data.DataColumn("FinishThu", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFinishThu)
            Me.columnFinishFri = New System.Data.DataColumn("FinishFri", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFinishFri)
            Me.columnFinishSat = New System.Data.DataColumn("FinishSat", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFinishSat)
            Me.columnFinishSun = New System.Data.DataColumn("FinishSun", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFinishSun)
            ' The final True marks ScheduleID as the table's primary key, which FindByScheduleID
            ' depends on. The AllowDBNull and Unique settings below keep every row keyed by a
            ' distinct, non-null ID.
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnScheduleID}, True))
            Me.columnScheduleID.AllowDBNull = False
            Me.columnScheduleID.Unique = True
            ' Values longer than 20 characters are rejected when assigned, not truncated.
            Me.columnScheduleName.MaxLength = 20
        End Sub

        ''' <summary>
        ''' Returns a detached row that has defaults and no key value. It joins the table only after
        ''' it is passed to Rows.Add.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewScheduleRow() As ScheduleRow
            Return CType(Me.NewRow, ScheduleRow)
        End Function

        ''' <summary>
        ''' The base NewRow calls this, so every row created by the table is a ScheduleRow. The
        ''' casts throughout the class rely on it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New ScheduleRow(builder)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(ScheduleRow)
        End Function

        ''' <summary>
        ''' The base handler runs first, so RowChanged subscribers see the change before typed
        ''' subscribers. The typed event arguments are only allocated when a handler is attached.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ScheduleRowChangedEvent) Is Nothing) Then
                RaiseEvent ScheduleRowChanged(Me, New ScheduleRowChangeEvent(CType(e.Row, ScheduleRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Same pattern as OnRowChanged. It fires before the change is committed and carries the
        ''' same row and action.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ScheduleRowChangingEvent) Is Nothing) Then
                RaiseEvent ScheduleRowChanging(Me, New ScheduleRowChangeEvent(CType(e.Row, ScheduleRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Forwards the base RowDeleted notification as ScheduleRowDeleted, wrapping the row as a
        ''' ScheduleRow.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ScheduleRowDeletedEvent) Is Nothing) Then
                RaiseEvent ScheduleRowDeleted(Me, New ScheduleRowChangeEvent(CType(e.Row, ScheduleRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Forwards the base RowDeleting notification, raised before the deletion takes effect, as
        ''' ScheduleRowDeleting.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ScheduleRowDeletingEvent) Is Nothing) Then
                RaiseEvent ScheduleRowDeleting(Me, New ScheduleRowChangeEvent(CType(e.Row, ScheduleRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Rows.Remove takes the row out of the table immediately instead of marking it deleted. As
        ''' a result, no pending deletion remains for a later update to send.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveScheduleRow(ByVal row As ScheduleRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Builds the XML complex type that stands for this table. It is a sequence of any number
        ''' of XML Schema elements followed by at least one diffgram element, plus fixed namespace
        ''' and tableTypeName attributes. It also makes sure the full FASTWareDB schema is present
        ''' in xs.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
            Dim ds As FASTWareDB = New FASTWareDB
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 with MaxOccurs of Decimal.MaxValue allows zero to unbounded inline
            ' schema elements.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' Exactly one minimum: the serialized table must carry a diffgram element.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            ' Taken from a freshly constructed FASTWareDB, so the attribute always matches the
            ' dataset's default namespace.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ScheduleDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' This is the schema of the whole dataset, not just this table. Every table's schema
            ' method registers the same document.
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' When xs already holds schemas for this target namespace, each is serialized and
            ' compared with the dataset schema. A match returns early so the same schema is not
            ' added twice.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream
                Try
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, System.Xml.Schema.XmlSchema)
                        ' Reuses one buffer for each candidate schema by emptying it before
                        ' writing.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Equal lengths are checked first, so only same-sized serializations get
                        ' the byte comparison.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            ' Reads both streams in step and exits at the end of s1 or when a pair
                            ' of bytes differ.
                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            ' Reaching the end of s1 is taken as a match, and the existing schema
                            ' is left in place.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    ' This Finally block also runs on the early Return inside the loop, so both
                    ' streams are closed on every path.
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' Reached when no schema matched or the namespace was absent. The type is returned in
            ' both cases.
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
     Public Class ShiftDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        ''' <summary>
        ''' These column fields are set by InitClass on construction and by InitVars after
        ''' deserialization or Clone. The matching Column properties return them.
        ''' </summary>
        Private columnShiftID As Global.System.Data.DataColumn

        Private columnScheduleID As Global.System.Data.DataColumn

        Private columnShiftNum As Global.System.Data.DataColumn

        Private columnShiftStart As Global.System.Data.DataColumn

        Private columnShiftEnd As Global.System.Data.DataColumn

        ''' <summary>
        ''' BeginInit and EndInit bracket InitClass, so the columns and constraint are set up as one
        ''' initialization.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            ' "Shift" is the table name that identifies this table in the dataset and its XML.
            Me.TableName = "Shift"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Copies table-level settings from another table without creating any columns. The table
        ''' must belong to a DataSet, because table.DataSet is read for each comparison.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only when they differ from the
            ' source's DataSet, so settings inherited from the dataset stay inherited.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their culture name strings.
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
        ''' The base constructor restores columns and rows from the serialized data. InitVars then
        ''' points the column fields at those restored columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' This and the following Column properties expose the DataColumn objects, for use in
        ''' expressions, sorting or indexing rows by column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ShiftIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiftID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ScheduleIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScheduleID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ShiftNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiftNum
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ShiftStartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiftStart
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ShiftEndColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiftEnd
            End Get
        End Property

        ''' <summary>
        ''' Counts every entry in Rows, including rows marked deleted but not yet accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Indexes by position in Rows and casts to ShiftRow. An index outside 0 to Count-1 throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ShiftRow
            Get
                Return CType(Me.Rows(index), ShiftRow)
            End Get
        End Property

        ''' <summary>
        ''' Typed events, each raised by the matching OnRow override after its base notification.
        ''' </summary>
        Public Event ShiftRowChanging As ShiftRowChangeEventHandler

        Public Event ShiftRowChanged As ShiftRowChangeEventHandler

        Public Event ShiftRowDeleting As ShiftRowChangeEventHandler

        Public Event ShiftRowDeleted As ShiftRowChangeEventHandler

        ''' <summary>
        ''' The row should come from NewShiftRow. A row that already belongs to a table cannot be
        ''' added, and a duplicate ShiftID violates the key constraint.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddShiftRow(ByVal row As ShiftRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Same approach as AddScheduleRow. The value order ShiftID, ScheduleID, ShiftNum,
        ''' ShiftStart, ShiftEnd must match the column order in InitClass.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddShiftRow(ByVal ShiftID As Integer, ByVal ScheduleID As Integer, ByVal ShiftNum As Integer, ByVal ShiftStart As Date, ByVal ShiftEnd As Date) As ShiftRow
            Dim rowShiftRow As ShiftRow = CType(Me.NewRow, ShiftRow)
            Dim columnValuesArray() As Object = New Object() {ShiftID, ScheduleID, ShiftNum, ShiftStart, ShiftEnd}
            rowShiftRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowShiftRow)
            Return rowShiftRow
        End Function

        ''' <summary>
        ''' Looks up by the ShiftID primary key and returns Nothing when absent.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindByShiftID(ByVal ShiftID As Integer) As ShiftRow
            Return CType(Me.Rows.Find(New Object() {ShiftID}), ShiftRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' Rebinds the column fields of the clone through InitVars, as in ScheduleDataTable.Clone.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ShiftDataTable = CType(MyBase.Clone, ShiftDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Lets base operations such as Clone produce a ShiftDataTable, which the cast in Clone
        ''' requires.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ShiftDataTable
        End Function

        ''' <summary>
        ''' Name lookups must match the names given in InitClass, or the field stays Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnShiftID = Me.Columns("ShiftID")
            Me.columnScheduleID = Me.Columns("ScheduleID")
            Me.columnShiftNum = Me.Columns("ShiftNum")
            Me.columnShiftStart = Me.Columns("ShiftStart")
            Me.columnShiftEnd = Me.Columns("ShiftEnd")
        End Sub

        ''' <summary>
        ''' Column order here sets the ItemArray positions used by AddShiftRow. ShiftStart and
        ''' ShiftEnd hold Date values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnShiftID = New Global.System.Data.DataColumn("ShiftID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnShiftID)
            Me.columnScheduleID = New Global.System.Data.DataColumn("ScheduleID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnScheduleID)
            Me.columnShiftNum = New Global.System.Data.DataColumn("ShiftNum", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnShiftNum)
            Me.columnShiftStart = New Global.System.Data.DataColumn("ShiftStart", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnShiftStart)
            Me.columnShiftEnd = New Global.System.Data.DataColumn("ShiftEnd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnShiftEnd)
            ' ShiftID becomes the primary key used by FindByShiftID. It cannot be null and must be
            ' unique.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnShiftID}, True))
            Me.columnShiftID.AllowDBNull = False
            Me.columnShiftID.Unique = True
        End Sub

        ''' <summary>
        ''' Returns a detached ShiftRow. It must be passed to AddShiftRow or Rows.Add before it is
        ''' part of the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewShiftRow() As ShiftRow
            Return CType(Me.NewRow, ShiftRow)
        End Function

        ''' <summary>
        ''' Makes every row created by this table a ShiftRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ShiftRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ShiftRow)
        End Function

        ''' <summary>
        ''' Base listeners are notified first. The typed event is raised only when a handler is
        ''' attached.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ShiftRowChangedEvent) Is Nothing) Then
                RaiseEvent ShiftRowChanged(Me, New ShiftRowChangeEvent(CType(e.Row, ShiftRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Fires before the change is committed, with the same row and action as the base event.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ShiftRowChangingEvent) Is Nothing) Then
                RaiseEvent ShiftRowChanging(Me, New ShiftRowChangeEvent(CType(e.Row, ShiftRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Forwards the base RowDeleted notification as ShiftRowDeleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ShiftRowDeletedEvent) Is Nothing) Then
                RaiseEvent ShiftRowDeleted(Me, New ShiftRowChangeEvent(CType(e.Row, ShiftRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Forwards the base RowDeleting notification as ShiftRowDeleting.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ShiftRowDeletingEvent) Is Nothing) Then
                RaiseEvent ShiftRowDeleting(Me, New ShiftRowChangeEvent(CType(e.Row, ShiftRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Removes the row outright instead of marking it deleted, so no pending deletion remains.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveShiftRow(ByVal row As ShiftRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Builds the same schema shape as ScheduleDataTable.GetTypedTableSchema. Only the fixed
        ''' tableTypeName value differs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As FASTWareDB = New FASTWareDB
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
            ' Names this table's class in the serialized schema.
            attribute2.FixedValue = "ShiftDataTable"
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
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' Adds the dataset schema only when no byte-identical copy was found above.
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
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        ''' <summary>
        ''' Initialization is bracketed by BeginInit and EndInit, as in ShiftDataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            ' "ShiftBreak" is the table name used in the dataset and its XML.
            Me.TableName = "ShiftBreak"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Copies only the settings that differ from the source's DataSet, and creates no columns.
        ''' The source table must belong to a DataSet.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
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
        ''' After the base restores the serialized columns, InitVars rebinds the column fields by
        ''' name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' This and the following properties return the column fields for break ID, owning shift
        ''' ID, break start, end, charge and finish.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property BreakIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBreakID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ShiftIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiftID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property BreakStartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBreakStart
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property BreakEndColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBreakEnd
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property BreakChargeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBreakCharge
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property BreakFinishColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBreakFinish
            End Get
        End Property

        ''' <summary>
        ''' Includes rows marked deleted but not yet accepted, because it reads Rows.Count.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Position-based access cast to ShiftBreakRow. An index outside 0 to Count-1 throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ShiftBreakRow
            Get
                Return CType(Me.Rows(index), ShiftBreakRow)
            End Get
        End Property

        ''' <summary>
        ''' Typed counterpart of the base RowChanging event, carrying ShiftBreakRow arguments.
        ''' </summary>
        Public Event ShiftBreakRowChanging As ShiftBreakRowChangeEventHandler
    End Class

End Class
