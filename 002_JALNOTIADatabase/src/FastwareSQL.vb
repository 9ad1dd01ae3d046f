' Defines strongly typed DataTable classes nested in a DataSet: a termination table keyed by an
' integer Code with a Reason and an IsError flag, and a charger table keyed by a string cid with
' numeric, name and Bluetooth address columns. The termination and charger tables build their
' columns and constraints in InitClass when constructed directly, while the deserialization
' constructor and Clone instead rebind the cached column fields by name through InitVars. Typed
' row events are raised from overrides of the base change hooks, after the base hook runs. The
' battery and termination tables expose a shared GetTypedTableSchema that describes the table to
' XML serialization and adds the containing data set's schema to the caller's schema set unless an
' identical copy is already there.
Option Strict Off
Option Explicit On

Partial Public Class FastwareSQL
    Inherits Global.System.Data.DataSet

    Partial Public Class BatteryDataTable
        Inherits Global.System.Data.DataTable

        ''' <summary>
        ''' Builds the complex type used to describe this table in XML schemas: a sequence of two
        ''' lax wildcards plus two fixed attributes. As a side effect it makes sure xs contains the
        ''' data set's own schema, comparing serialized bytes to avoid adding a copy that is already
        ''' present.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As FastwareSQL = New FastwareSQL
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            ' The first wildcard admits zero or more elements from the XML Schema namespace, so an
            ' inline schema may precede the data; Decimal.MaxValue is how XmlSchemaAny expresses
            ' an unbounded maximum, and Lax validates only elements whose declarations are known.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            ' The second wildcard requires at least one element from the diffgram namespace;
            ' MaxOccurs is left at its default of 1.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            ' A throwaway data set instance supplies the namespace, so the fixed value matches
            ' whatever namespace the data set serializes with.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            ' Fixed to this class name so a schema reader can tell which typed table the complex
            ' type stands for.
            attribute2.FixedValue = "BatteryDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Comparison is only needed when xs already holds schemas for the same target
            ' namespace; otherwise the schema goes straight to xs.Add below.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' Our schema is serialized once into s1, and each candidate from xs is
                    ' rewritten into s2, so both sides are compared in the same serialized form.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        ' Truncating s2 discards the previous candidate's bytes; without it a
                        ' shorter candidate would be compared against leftover data.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Equal lengths are checked first because streams of different length
                        ' cannot be byte-identical, which skips the byte loop for most candidates.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            ' Reads both streams in step, stopping at the first unequal pair or
                            ' when s1 is exhausted. Example: two identical 3-byte streams advance
                            ' s1.Position to 1, 2, 3 and stop at 3 = Length; a mismatch on the
                            ' first byte stops at position 1 and the next candidate is tried.
                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            ' When s1 has been read to its end the candidate is treated as the
                            ' same schema, so the type is returned without adding a duplicate to
                            ' xs.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    ' The Finally block closes both memory streams whether the loop returns early,
                    ' finishes without a match or throws.
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' Reached when xs had no schema for the namespace or none compared equal, so the data
            ' set schema is added before returning the type.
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
    Public Class TERMINATIONDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        ''' <summary>
        ''' Cached column references behind the typed accessors; InitClass sets them when the table
        ''' is built from scratch and InitVars rebinds them by name after deserialization or
        ''' cloning.
        ''' </summary>
        Private columnCode As Global.System.Data.DataColumn

        Private columnReason As Global.System.Data.DataColumn

        Private columnIsError As Global.System.Data.DataColumn

        ''' <summary>
        ''' BeginInit and EndInit bracket InitClass so the columns and the primary-key constraint
        ''' are added as one initialization of a table named TERMINATION.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "TERMINATION"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Copies table-level settings from an untyped table; table.DataSet must not be Nothing, or
        ''' the comparisons below throw NullReferenceException. No columns are created here, so the
        ''' column fields stay Nothing until InitVars is called.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only when they differ from the
            ' source's DataSet, so matching values keep being inherited from whichever data set
            ' this table joins.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared through ToString, that is by culture name, rather than by
            ' object reference.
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
        ''' The base constructor restores the columns from the serialized data, so only InitVars is
        ''' needed to point the cached fields at them; running InitClass here would try to add the
        ''' same column names a second time.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCode
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ReasonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReason
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property IsErrorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsError
            End Get
        End Property

        ''' <summary>
        ''' Same value as Rows.Count; Browsable(False) keeps it out of designer property lists.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Casts the base row to the typed row; an index outside 0 to Count - 1 throws from the
        ''' Rows collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As TERMINATIONRow
            Get
                Return CType(Me.Rows(index), TERMINATIONRow)
            End Get
        End Property

        ''' <summary>
        ''' The four typed events are raised by the OnRow overrides below, each after the matching
        ''' base hook has run.
        ''' </summary>
        Public Event TERMINATIONRowChanging As TERMINATIONRowChangeEventHandler

        Public Event TERMINATIONRowChanged As TERMINATIONRowChangeEventHandler

        Public Event TERMINATIONRowDeleting As TERMINATIONRowChangeEventHandler

        Public Event TERMINATIONRowDeleted As TERMINATIONRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddTERMINATIONRow(ByVal row As TERMINATIONRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddTERMINATIONRow(ByVal Code As Integer, ByVal Reason As String, ByVal IsError As Boolean) As TERMINATIONRow
            Dim rowTERMINATIONRow As TERMINATIONRow = CType(Me.NewRow, TERMINATIONRow)
            Dim columnValuesArray() As Object = New Object() {Code, Reason, IsError}
            rowTERMINATIONRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTERMINATIONRow)
            Return rowTERMINATIONRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindByCode(ByVal Code As Integer) As TERMINATIONRow
            Return CType(Me.Rows.Find(New Object() {Code}), TERMINATIONRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TERMINATIONDataTable = CType(MyBase.Clone, TERMINATIONDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TERMINATIONDataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnCode = MyBase.Columns("Code")
            Me.columnReason = MyBase.Columns("Reason")
            Me.columnIsError = MyBase.Columns("IsError")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnCode = New Global.System.Data.DataColumn("Code", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCode)
            Me.columnReason = New Global.System.Data.DataColumn("Reason", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReason)
            Me.columnIsError = New Global.System.Data.DataColumn("IsError", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsError)
            ' The True argument makes this constraint the primary key on Code, which is what
            ' Rows.Find in FindByCode searches; duplicate Codes are rejected.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCode}, True))
            Me.columnCode.AllowDBNull = False
            Me.columnCode.Unique = True
            Me.columnReason.AllowDBNull = False
            ' Reason is limited to 80 characters and, like Code and IsError, may not be DBNull.
            Me.columnReason.MaxLength = 80
            Me.columnIsError.AllowDBNull = False
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewTERMINATIONRow() As TERMINATIONRow
            Return CType(Me.NewRow, TERMINATIONRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TERMINATIONRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TERMINATIONRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TERMINATIONRowChangedEvent) Is Nothing) Then
                RaiseEvent TERMINATIONRowChanged(Me, New TERMINATIONRowChangeEvent(CType(e.Row, TERMINATIONRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TERMINATIONRowChangingEvent) Is Nothing) Then
                RaiseEvent TERMINATIONRowChanging(Me, New TERMINATIONRowChangeEvent(CType(e.Row, TERMINATIONRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TERMINATIONRowDeletedEvent) Is Nothing) Then
                RaiseEvent TERMINATIONRowDeleted(Me, New TERMINATIONRowChangeEvent(CType(e.Row, TERMINATIONRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TERMINATIONRowDeletingEvent) Is Nothing) Then
                RaiseEvent TERMINATIONRowDeleting(Me, New TERMINATIONRowChangeEvent(CType(e.Row, TERMINATIONRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveTERMINATIONRow(ByVal row As TERMINATIONRow)
            Me.Rows.Remove(row)
        End Sub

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
            ' This fixed value is the only difference from the battery table's version of this
            ' method.
            attribute2.FixedValue = "TERMINATIONDataTable"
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

                            ' Same byte-by-byte comparison as in the battery table: the loop stops
                            ' at the first unequal pair or when s1 has been fully read.
                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            ' A candidate read to the end of s1 counts as already present, so
                            ' nothing is added to xs.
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
            ' Added only when no stored schema for the namespace compared equal.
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
    Partial Public Class ChargerDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        ''' <summary>
        ''' Cached column references behind the charger accessors, filled by InitClass on
        ''' construction and by InitVars after deserialization or cloning.
        ''' </summary>
        Private columncid As Global.System.Data.DataColumn

        Private columncfv As Global.System.Data.DataColumn

        Private columncmn As Global.System.Data.DataColumn

        Private columnlookupgrp As Global.System.Data.DataColumn

        Private columnreportlvl As Global.System.Data.DataColumn

        Private columntagname As Global.System.Data.DataColumn

        Private columnlongname As Global.System.Data.DataColumn

        Private columnInfoID As Global.System.Data.DataColumn

        Private columnBluetoothAddress As Global.System.Data.DataColumn

        ''' <summary>
        ''' Builds a table named Charger, adding its nine columns and primary key between BeginInit
        ''' and EndInit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "Charger"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Same copying rules as the termination table: table.DataSet must be set, settings are
        ''' copied only where they differ from it, and the column fields stay Nothing until InitVars
        ''' runs.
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
        ''' The serialized data supplies the columns, and InitVars binds the cached fields to them
        ''' by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property cidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncid
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property cfvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncfv
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property cmnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncmn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property lookupgrpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlookupgrp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property reportlvlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnreportlvl
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property tagnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntagname
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property longnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlongname
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property InfoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInfoID
            End Get
        End Property

        ''' <summary>
        ''' Accessor for the BluetoothAddress column, which InitClass makes non-null and limits to
        ''' 17 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property BluetoothAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBluetoothAddress
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Index outside 0 to Count - 1 throws from Rows; the cast holds because NewRowFromBuilder
        ''' creates ChargerRow objects.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ChargerRow
            Get
                Return CType(Me.Rows(index), ChargerRow)
            End Get
        End Property

        ''' <summary>
        ''' ChargerRowChanging and ChargerRowChanged are raised from the OnRowChanging and
        ''' OnRowChanged overrides near the end of this class.
        ''' </summary>
        Public Event ChargerRowChanging As ChargerRowChangeEventHandler

        Public Event ChargerRowChanged As ChargerRowChangeEventHandler

        Public Event ChargerRowDeleting As ChargerRowChangeEventHandler

        Public Event ChargerRowDeleted As ChargerRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddChargerRow(ByVal row As ChargerRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddChargerRow(ByVal cid As String, ByVal cfv As String, ByVal cmn As Integer, ByVal lookupgrp As Integer, ByVal reportlvl As Integer, ByVal tagname As String, ByVal longname As String, ByVal InfoID As Integer, ByVal BluetoothAddress As String) As ChargerRow
            Dim rowChargerRow As ChargerRow = CType(Me.NewRow, ChargerRow)
            Dim columnValuesArray() As Object = New Object() {cid, cfv, cmn, lookupgrp, reportlvl, tagname, longname, InfoID, BluetoothAddress}
            rowChargerRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowChargerRow)
            Return rowChargerRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindBycid(ByVal cid As String) As ChargerRow
            Return CType(Me.Rows.Find(New Object() {cid}), ChargerRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ChargerDataTable = CType(MyBase.Clone, ChargerDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ChargerDataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columncid = MyBase.Columns("cid")
            Me.columncfv = MyBase.Columns("cfv")
            Me.columncmn = MyBase.Columns("cmn")
            Me.columnlookupgrp = MyBase.Columns("lookupgrp")
            Me.columnreportlvl = MyBase.Columns("reportlvl")
            Me.columntagname = MyBase.Columns("tagname")
            Me.columnlongname = MyBase.Columns("longname")
            Me.columnInfoID = MyBase.Columns("InfoID")
            Me.columnBluetoothAddress = MyBase.Columns("BluetoothAddress")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columncid = New Global.System.Data.DataColumn("cid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncid)
            Me.columncfv = New Global.System.Data.DataColumn("cfv", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncfv)
            Me.columncmn = New Global.System.Data.DataColumn("cmn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncmn)
            Me.columnlookupgrp = New Global.System.Data.DataColumn("lookupgrp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlookupgrp)
            Me.columnreportlvl = New Global.System.Data.DataColumn("reportlvl", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnreportlvl)
            Me.columntagname = New Global.System.Data.DataColumn("tagname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntagname)
            Me.columnlongname = New Global.System.Data.DataColumn("longname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlongname)
            Me.columnInfoID = New Global.System.Data.DataColumn("InfoID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInfoID)
            Me.columnBluetoothAddress = New Global.System.Data.DataColumn("BluetoothAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBluetoothAddress)
            ' With True as the last argument this constraint becomes the primary key on cid, which
            ' FindBycid relies on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncid}, True))
            Me.columncid.AllowDBNull = False
            Me.columncid.Unique = True
            ' Length limits: cid and cfv up to 10 characters, tagname up to 20 and longname up to
            ' 80.
            Me.columncid.MaxLength = 10
            Me.columncfv.MaxLength = 10
            Me.columntagname.MaxLength = 20
            Me.columnlongname.MaxLength = 80
            ' Besides cid, only BluetoothAddress may not be DBNull; the other seven columns accept
            ' missing values.
            Me.columnBluetoothAddress.AllowDBNull = False
            Me.columnBluetoothAddress.MaxLength = 17
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewChargerRow() As ChargerRow
            Return CType(Me.NewRow, ChargerRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ChargerRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ChargerRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ChargerRowChangedEvent) Is Nothing) Then
                RaiseEvent ChargerRowChanged(Me, New ChargerRowChangeEvent(CType(e.Row, ChargerRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ChargerRowChangingEvent) Is Nothing) Then
                RaiseEvent ChargerRowChanging(Me, New ChargerRowChangeEvent(CType(e.Row, ChargerRow), e.Action))
            End If
        End Sub

    End Class

End Class
