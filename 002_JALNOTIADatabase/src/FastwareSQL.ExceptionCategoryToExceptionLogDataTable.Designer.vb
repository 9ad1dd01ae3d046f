Imports System.Runtime.Serialization
Imports System.Xml
Imports System.ComponentModel

Partial Public Class FastwareSQL
    Inherits System.Data.DataSet

    Partial Public Class ExceptionCategoryDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        Public Event ExceptionCategoryRowDeleted As ExceptionCategoryRowChangeEventHandler

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddExceptionCategoryRow(ByVal row As ExceptionCategoryRow)
            Me.Rows.Add(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddExceptionCategoryRow(ByVal excctgid As Integer, ByVal excctgname As String, ByVal excctgdesc As String) As ExceptionCategoryRow
            Dim rowExceptionCategoryRow As ExceptionCategoryRow = CType(Me.NewRow, ExceptionCategoryRow)
            Dim columnValuesArray() As Object = New Object() {excctgid, excctgname, excctgdesc}
            rowExceptionCategoryRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowExceptionCategoryRow)
            Return rowExceptionCategoryRow
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindByexcctgid(ByVal excctgid As Integer) As ExceptionCategoryRow
            Return CType(Me.Rows.Find(New Object() {excctgid}), ExceptionCategoryRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As DataTable
            Dim cln As ExceptionCategoryDataTable = CType(MyBase.Clone, ExceptionCategoryDataTable)
            cln.InitVars()
            Return cln
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As DataTable
            Return New ExceptionCategoryDataTable()
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnexcctgid = Me.Columns("excctgid")
            Me.columnexcctgname = Me.Columns("excctgname")
            Me.columnexcctgdesc = Me.Columns("excctgdesc")
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnexcctgid = New DataColumn("excctgid", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexcctgid)
            Me.columnexcctgname = New DataColumn("excctgname", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexcctgname)
            Me.columnexcctgdesc = New DataColumn("excctgdesc", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexcctgdesc)
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnexcctgid}, True))
            Me.columnexcctgid.AllowDBNull = False
            Me.columnexcctgid.Unique = True
            Me.columnexcctgname.AllowDBNull = False
            Me.columnexcctgname.MaxLength = 40
            Me.columnexcctgdesc.AllowDBNull = False
            Me.columnexcctgdesc.MaxLength = 80
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewExceptionCategoryRow() As ExceptionCategoryRow
            Return CType(Me.NewRow, ExceptionCategoryRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ExceptionCategoryRow(builder)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(ExceptionCategoryRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ExceptionCategoryRowChangedEvent) Is Nothing) Then
                RaiseEvent ExceptionCategoryRowChanged(Me, New ExceptionCategoryRowChangeEvent(CType(e.Row, ExceptionCategoryRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ExceptionCategoryRowChangingEvent) Is Nothing) Then
                RaiseEvent ExceptionCategoryRowChanging(Me, New ExceptionCategoryRowChangeEvent(CType(e.Row, ExceptionCategoryRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ExceptionCategoryRowDeletedEvent) Is Nothing) Then
                RaiseEvent ExceptionCategoryRowDeleted(Me, New ExceptionCategoryRowChangeEvent(CType(e.Row, ExceptionCategoryRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ExceptionCategoryRowDeletingEvent) Is Nothing) Then
                RaiseEvent ExceptionCategoryRowDeleting(Me, New ExceptionCategoryRowChangeEvent(CType(e.Row, ExceptionCategoryRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveExceptionCategoryRow(ByVal row As ExceptionCategoryRow)
            Me.Rows.Remove(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            Dim ds As FastwareSQL = New FastwareSQL()
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ExceptionCategoryDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Try
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, System.Xml.Schema.XmlSchema)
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
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class ExceptionLogDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        Private columnexcid As DataColumn

        Private columnexcdate As DataColumn

        Private columnexcrecdate As DataColumn

        Private columnexctypeid As DataColumn

        Private columnidx As DataColumn

        Private columnbin As DataColumn

        Private columncid As DataColumn

        Private columnexcack As DataColumn

        Private columnexcackdate As DataColumn

        Private columnexcacknote As DataColumn

        Private columnexcsum As DataColumn

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "ExceptionLog"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As DataTable)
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

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property excidColumn() As DataColumn
            Get
                Return Me.columnexcid
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property excdateColumn() As DataColumn
            Get
                Return Me.columnexcdate
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property excrecdateColumn() As DataColumn
            Get
                Return Me.columnexcrecdate
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property exctypeidColumn() As DataColumn
            Get
                Return Me.columnexctypeid
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property idxColumn() As DataColumn
            Get
                Return Me.columnidx
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property binColumn() As DataColumn
            Get
                Return Me.columnbin
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property cidColumn() As DataColumn
            Get
                Return Me.columncid
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property excackColumn() As DataColumn
            Get
                Return Me.columnexcack
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property excackdateColumn() As DataColumn
            Get
                Return Me.columnexcackdate
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property excacknoteColumn() As DataColumn
            Get
                Return Me.columnexcacknote
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property excsumColumn() As DataColumn
            Get
                Return Me.columnexcsum
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ExceptionLogRow
            Get
                Return CType(Me.Rows(index), ExceptionLogRow)
            End Get
        End Property

        Public Event ExceptionLogRowChanging As ExceptionLogRowChangeEventHandler

        Public Event ExceptionLogRowChanged As ExceptionLogRowChangeEventHandler

        Public Event ExceptionLogRowDeleting As ExceptionLogRowChangeEventHandler

        Public Event ExceptionLogRowDeleted As ExceptionLogRowChangeEventHandler

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddExceptionLogRow(ByVal row As ExceptionLogRow)
            Me.Rows.Add(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddExceptionLogRow(ByVal excid As Integer, ByVal excdate As Date, ByVal excrecdate As Date, ByVal exctypeid As Integer, ByVal idx As String, ByVal bin As String, ByVal cid As String, ByVal excack As Boolean, ByVal excackdate As Date, ByVal excacknote As String, ByVal excsum As Integer) As ExceptionLogRow
            Dim rowExceptionLogRow As ExceptionLogRow = CType(Me.NewRow, ExceptionLogRow)
            Dim columnValuesArray() As Object = New Object() {excid, excdate, excrecdate, exctypeid, idx, bin, cid, excack, excackdate, excacknote, excsum}
            rowExceptionLogRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowExceptionLogRow)
            Return rowExceptionLogRow
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindByexcid(ByVal excid As Integer) As ExceptionLogRow
            Return CType(Me.Rows.Find(New Object() {excid}), ExceptionLogRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As DataTable
            Dim cln As ExceptionLogDataTable = CType(MyBase.Clone, ExceptionLogDataTable)
            cln.InitVars()
            Return cln
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As DataTable
            Return New ExceptionLogDataTable()
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnexcid = Me.Columns("excid")
            Me.columnexcdate = Me.Columns("excdate")
            Me.columnexcrecdate = Me.Columns("excrecdate")
            Me.columnexctypeid = Me.Columns("exctypeid")
            Me.columnidx = Me.Columns("idx")
            Me.columnbin = Me.Columns("bin")
            Me.columncid = Me.Columns("cid")
            Me.columnexcack = Me.Columns("excack")
            Me.columnexcackdate = Me.Columns("excackdate")
            Me.columnexcacknote = Me.Columns("excacknote")
            Me.columnexcsum = Me.Columns("excsum")
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnexcid = New DataColumn("excid", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexcid)
            Me.columnexcdate = New DataColumn("excdate", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexcdate)
            Me.columnexcrecdate = New DataColumn("excrecdate", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexcrecdate)
            Me.columnexctypeid = New DataColumn("exctypeid", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexctypeid)
            Me.columnidx = New DataColumn("idx", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidx)
            Me.columnbin = New DataColumn("bin", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbin)
            Me.columncid = New DataColumn("cid", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncid)
            Me.columnexcack = New DataColumn("excack", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexcack)
            Me.columnexcackdate = New DataColumn("excackdate", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexcackdate)
            Me.columnexcacknote = New DataColumn("excacknote", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexcacknote)
            Me.columnexcsum = New DataColumn("excsum", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexcsum)
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnexcid}, True))
            Me.columnexcid.AllowDBNull = False
            Me.columnexcid.Unique = True
            Me.columnexcdate.AllowDBNull = False
            Me.columnexcrecdate.AllowDBNull = False
            Me.columnexctypeid.AllowDBNull = False
            Me.columnidx.AllowDBNull = False
            Me.columnidx.MaxLength = 22
            Me.columnbin.AllowDBNull = False
            Me.columnbin.MaxLength = 10
            Me.columncid.AllowDBNull = False
            Me.columncid.MaxLength = 10
            Me.columnexcack.AllowDBNull = False
            Me.columnexcackdate.AllowDBNull = False
            Me.columnexcacknote.AllowDBNull = False
            Me.columnexcacknote.MaxLength = 80
            Me.columnexcsum.AllowDBNull = False
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewExceptionLogRow() As ExceptionLogRow
            Return CType(Me.NewRow, ExceptionLogRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ExceptionLogRow(builder)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(ExceptionLogRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ExceptionLogRowChangedEvent) Is Nothing) Then
                RaiseEvent ExceptionLogRowChanged(Me, New ExceptionLogRowChangeEvent(CType(e.Row, ExceptionLogRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ExceptionLogRowChangingEvent) Is Nothing) Then
                RaiseEvent ExceptionLogRowChanging(Me, New ExceptionLogRowChangeEvent(CType(e.Row, ExceptionLogRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ExceptionLogRowDeletedEvent) Is Nothing) Then
                RaiseEvent ExceptionLogRowDeleted(Me, New ExceptionLogRowChangeEvent(CType(e.Row, ExceptionLogRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ExceptionLogRowDeletingEvent) Is Nothing) Then
                RaiseEvent ExceptionLogRowDeleting(Me, New ExceptionLogRowChangeEvent(CType(e.Row, ExceptionLogRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveExceptionLogRow(ByVal row As ExceptionLogRow)
            Me.Rows.Remove(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            Dim ds As FastwareSQL = New FastwareSQL()
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ExceptionLogDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Try
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, System.Xml.Schema.XmlSchema)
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
            xs.Add(dsSchema)
            Return type
        End Function

        '新增例外記錄
        Public Function CheckThenAddExceptionLogRow(ByVal exceptionDate As DateTime, ByVal reportDate As DateTime, ByVal excType As Integer, ByVal key As String, ByVal BattID As String, ByVal ChargerID As String, ByVal ackFlag As Boolean, ByVal ackDate As DateTime, ByVal ackMsg As String, ByVal excValue As Integer) As Boolean
            Dim targetExLog As ExceptionLogRow      '搜尋之記錄
            Dim newExcId As Integer = 1
            Try
                For Each targetExLog In Rows
                    If targetExLog.excid >= newExcId Then newExcId = targetExLog.excid + 1
                    If targetExLog.excdate = exceptionDate Then         '時間相等?
                        If targetExLog.bin = BattID And targetExLog.cid = ChargerID Then        '電池、充電器 ID 相等?
                            If targetExLog.exctypeid = excType Then         '例外分類相等?
                                Return False
                            End If
                        End If
                    End If
                Next
            Catch ex As Exception
                Throw New Exception(My.Resources.MSG_ExceptionCheckError & ex.Message)
            End Try

            Try
                AddExceptionLogRow(newExcId, exceptionDate, reportDate, excType, key, BattID, ChargerID, ackFlag, ackDate, ackMsg, excValue)
            Catch ex As Exception
                Throw New Exception(My.Resources.MSG_ExceptionAddError & ex.Message)
            End Try

            Return True
        End Function
    End Class


End Class
