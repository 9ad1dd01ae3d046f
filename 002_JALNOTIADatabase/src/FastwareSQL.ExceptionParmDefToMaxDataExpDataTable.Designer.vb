Option Strict Off
Option Explicit On

Partial Public Class FastwareSQL
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ExceptionParmDefDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ExceptionParmDefRowDeletedEvent) Is Nothing) Then
                RaiseEvent ExceptionParmDefRowDeleted(Me, New ExceptionParmDefRowChangeEvent(CType(e.Row,ExceptionParmDefRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ExceptionParmDefRowDeletingEvent) Is Nothing) Then
                RaiseEvent ExceptionParmDefRowDeleting(Me, New ExceptionParmDefRowChangeEvent(CType(e.Row,ExceptionParmDefRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveExceptionParmDefRow(ByVal row As ExceptionParmDefRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As FastwareSQL = New FastwareSQL()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ExceptionParmDefDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
    Partial Public Class ExceptionTypeDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnexctypeid As Global.System.Data.DataColumn
        
        Private columnexcctgid As Global.System.Data.DataColumn
        
        Private columnexctypename As Global.System.Data.DataColumn
        
        Private columnexctypedesc As Global.System.Data.DataColumn
        
        Private columnexctypesourcepl As Global.System.Data.DataColumn
        
        Private columnexctypesourceexp As Global.System.Data.DataColumn
        
        Private columnexctypesortindex As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ExceptionType"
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
        Public ReadOnly Property exctypeidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexctypeid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property excctgidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexcctgid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property exctypenameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexctypename
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property exctypedescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexctypedesc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property exctypesourceplColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexctypesourcepl
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property exctypesourceexpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexctypesourceexp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property exctypesortindexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexctypesortindex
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ExceptionTypeRow
            Get
                Return CType(Me.Rows(index),ExceptionTypeRow)
            End Get
        End Property
        
        Public Event ExceptionTypeRowChanging As ExceptionTypeRowChangeEventHandler
        
        Public Event ExceptionTypeRowChanged As ExceptionTypeRowChangeEventHandler
        
        Public Event ExceptionTypeRowDeleting As ExceptionTypeRowChangeEventHandler
        
        Public Event ExceptionTypeRowDeleted As ExceptionTypeRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddExceptionTypeRow(ByVal row As ExceptionTypeRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddExceptionTypeRow(ByVal exctypeid As Integer, ByVal excctgid As Integer, ByVal exctypename As String, ByVal exctypedesc As String, ByVal exctypesourcepl As Boolean, ByVal exctypesourceexp As Boolean, ByVal exctypesortindex As Integer) As ExceptionTypeRow
            Dim rowExceptionTypeRow As ExceptionTypeRow = CType(Me.NewRow,ExceptionTypeRow)
            Dim columnValuesArray() As Object = New Object() {exctypeid, excctgid, exctypename, exctypedesc, exctypesourcepl, exctypesourceexp, exctypesortindex}
            rowExceptionTypeRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowExceptionTypeRow)
            Return rowExceptionTypeRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByexctypeid(ByVal exctypeid As Integer) As ExceptionTypeRow
            Return CType(Me.Rows.Find(New Object() {exctypeid}),ExceptionTypeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ExceptionTypeDataTable = CType(MyBase.Clone,ExceptionTypeDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ExceptionTypeDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnexctypeid = MyBase.Columns("exctypeid")
            Me.columnexcctgid = MyBase.Columns("excctgid")
            Me.columnexctypename = MyBase.Columns("exctypename")
            Me.columnexctypedesc = MyBase.Columns("exctypedesc")
            Me.columnexctypesourcepl = MyBase.Columns("exctypesourcepl")
            Me.columnexctypesourceexp = MyBase.Columns("exctypesourceexp")
            Me.columnexctypesortindex = MyBase.Columns("exctypesortindex")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnexctypeid = New Global.System.Data.DataColumn("exctypeid", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexctypeid)
            Me.columnexcctgid = New Global.System.Data.DataColumn("excctgid", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexcctgid)
            Me.columnexctypename = New Global.System.Data.DataColumn("exctypename", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexctypename)
            Me.columnexctypedesc = New Global.System.Data.DataColumn("exctypedesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexctypedesc)
            Me.columnexctypesourcepl = New Global.System.Data.DataColumn("exctypesourcepl", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexctypesourcepl)
            Me.columnexctypesourceexp = New Global.System.Data.DataColumn("exctypesourceexp", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexctypesourceexp)
            Me.columnexctypesortindex = New Global.System.Data.DataColumn("exctypesortindex", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexctypesortindex)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnexctypeid}, true))
            Me.columnexctypeid.AllowDBNull = false
            Me.columnexctypeid.Unique = true
            Me.columnexcctgid.AllowDBNull = false
            Me.columnexctypename.AllowDBNull = false
            Me.columnexctypename.MaxLength = 40
            Me.columnexctypedesc.MaxLength = 80
            Me.columnexctypesourcepl.AllowDBNull = false
            Me.columnexctypesourceexp.AllowDBNull = false
            Me.columnexctypesortindex.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewExceptionTypeRow() As ExceptionTypeRow
            Return CType(Me.NewRow,ExceptionTypeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ExceptionTypeRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ExceptionTypeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ExceptionTypeRowChangedEvent) Is Nothing) Then
                RaiseEvent ExceptionTypeRowChanged(Me, New ExceptionTypeRowChangeEvent(CType(e.Row,ExceptionTypeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ExceptionTypeRowChangingEvent) Is Nothing) Then
                RaiseEvent ExceptionTypeRowChanging(Me, New ExceptionTypeRowChangeEvent(CType(e.Row,ExceptionTypeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ExceptionTypeRowDeletedEvent) Is Nothing) Then
                RaiseEvent ExceptionTypeRowDeleted(Me, New ExceptionTypeRowChangeEvent(CType(e.Row,ExceptionTypeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ExceptionTypeRowDeletingEvent) Is Nothing) Then
                RaiseEvent ExceptionTypeRowDeleting(Me, New ExceptionTypeRowChangeEvent(CType(e.Row,ExceptionTypeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveExceptionTypeRow(ByVal row As ExceptionTypeRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As FastwareSQL = New FastwareSQL()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ExceptionTypeDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MaxDataExpDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnidx As Global.System.Data.DataColumn
        
        Private columnrectype As Global.System.Data.DataColumn
        
        Private columncdata As Global.System.Data.DataColumn
        
        Private columnbdata As Global.System.Data.DataColumn
        
        Private columntransid As Global.System.Data.DataColumn
        
        Private columnbin As Global.System.Data.DataColumn
        
        Private columncid As Global.System.Data.DataColumn
        
        Private columnbccn As Global.System.Data.DataColumn
        
        Private columncd As Global.System.Data.DataColumn
        
        Private columncst As Global.System.Data.DataColumn
        
        Private columntct As Global.System.Data.DataColumn
        
        Private columnpcv As Global.System.Data.DataColumn
        
        Private columnecv As Global.System.Data.DataColumn
        
        Private columnmcv As Global.System.Data.DataColumn
        
        Private columnbvmax As Global.System.Data.DataColumn
        
        Private columnbvmaxd As Global.System.Data.DataColumn
        
        Private columnbvmaxt As Global.System.Data.DataColumn
        
        Private columnbvmin As Global.System.Data.DataColumn
        
        Private columnbvmind As Global.System.Data.DataColumn
        
        Private columnbvmint As Global.System.Data.DataColumn
        
        Private columnbellow As Global.System.Data.DataColumn
        
        Private columneellow As Global.System.Data.DataColumn
        
        Private columnbtb As Global.System.Data.DataColumn
        
        Private columnbte As Global.System.Data.DataColumn
        
        Private columnbtmax As Global.System.Data.DataColumn
        
        Private columnbtmaxd As Global.System.Data.DataColumn
        
        Private columnbtmaxt As Global.System.Data.DataColumn
        
        Private columnbtmin As Global.System.Data.DataColumn
        
        Private columnbtmind As Global.System.Data.DataColumn
        
        Private columnbtmint As Global.System.Data.DataColumn
        
        Private columnbsc As Global.System.Data.DataColumn
        
        Private columnesc As Global.System.Data.DataColumn
        
        Private columnmca As Global.System.Data.DataColumn
        
        Private columnahr As Global.System.Data.DataColumn
        
        Private columntimetk As Global.System.Data.DataColumn
        
        Private columntimecc As Global.System.Data.DataColumn
        
        Private columntimecv As Global.System.Data.DataColumn
        
        Private columntimefin As Global.System.Data.DataColumn
        
        Private columntimeeq As Global.System.Data.DataColumn
        
        Private columnrct As Global.System.Data.DataColumn
        
        Private columnmixtime As Global.System.Data.DataColumn
        
        Private columnappday As Global.System.Data.DataColumn
        
        Private columnpl_maxcurrent As Global.System.Data.DataColumn
        
        Private columnpl_maxcurrentd As Global.System.Data.DataColumn
        
        Private columnpl_min2secvolts As Global.System.Data.DataColumn
        
        Private columnpl_min10secvolts As Global.System.Data.DataColumn
        
        Private columnpl_diagnostic As Global.System.Data.DataColumn
        
        Private columnpl_finish As Global.System.Data.DataColumn
        
        Private columnpl_equalize As Global.System.Data.DataColumn
        
        Private columnpl_ahrsfloat As Global.System.Data.DataColumn
        
        Private columnpl_truckID As Global.System.Data.DataColumn
        
        Private columnpl_totalFinishSecs As Global.System.Data.DataColumn
        
        Private columnpl_continuousFinishSecs As Global.System.Data.DataColumn
        
        Public Event MaxDataExpRowChanging As MaxDataExpRowChangeEventHandler
        
        Public Event MaxDataExpRowChanged As MaxDataExpRowChangeEventHandler
        
        Public Event MaxDataExpRowDeleting As MaxDataExpRowChangeEventHandler
        
        Public Event MaxDataExpRowDeleted As MaxDataExpRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "MaxDataExp"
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
        Public ReadOnly Property idxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidx
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property rectypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrectype
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cdataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncdata
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bdataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbdata
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property transidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntransid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property binColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bccnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbccn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cstColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncst
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tctColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntct
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pcvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpcv
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ecvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnecv
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mcvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmcv
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bvmaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbvmax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bvmaxdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbvmaxd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bvmaxtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbvmaxt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bvminColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbvmin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bvmindColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbvmind
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bvmintColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbvmint
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bellowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbellow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property eellowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columneellow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property btbColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbtb
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbte
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property btmaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbtmax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property btmaxdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbtmaxd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property btmaxtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbtmaxt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property btminColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbtmin
            End Get
        End Property
        
    End Class
    
End Class
