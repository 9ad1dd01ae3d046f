Option Strict Off
Option Explicit On

Partial Public Class FASTWareDB
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ChargerDataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ChargerRowDeletingEvent) Is Nothing) Then
                RaiseEvent ChargerRowDeleting(Me, New ChargerRowChangeEvent(CType(e.Row,ChargerRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveChargerRow(ByVal row As ChargerRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As FASTWareDB = New FASTWareDB()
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
            attribute2.FixedValue = "ChargerDataTable"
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
    Partial Public Class MaxDataDataTable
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
        
        Private columnbelhigh As Global.System.Data.DataColumn
        
        Private columnbellow As Global.System.Data.DataColumn
        
        Private columneelhigh As Global.System.Data.DataColumn
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "MaxData"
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
        Public ReadOnly Property belhighColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbelhigh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bellowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbellow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property eelhighColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columneelhigh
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property btmindColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbtmind
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property btmintColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbtmint
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bscColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbsc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property escColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnesc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mcaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmca
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ahrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnahr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property timetkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntimetk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property timeccColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntimecc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property timecvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntimecv
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property timefinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntimefin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property timeeqColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntimeeq
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property rctColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrct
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As MaxDataRow
            Get
                Return CType(Me.Rows(index),MaxDataRow)
            End Get
        End Property
        
        Public Event MaxDataRowChanging As MaxDataRowChangeEventHandler
        
        Public Event MaxDataRowChanged As MaxDataRowChangeEventHandler
        
        Public Event MaxDataRowDeleting As MaxDataRowChangeEventHandler
        
        Public Event MaxDataRowDeleted As MaxDataRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddMaxDataRow(ByVal row As MaxDataRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddMaxDataRow( _
                    ByVal idx As String,  _
                    ByVal rectype As String,  _
                    ByVal cdata As Boolean,  _
                    ByVal bdata As Boolean,  _
                    ByVal transid As Integer,  _
                    ByVal bin As String,  _
                    ByVal cid As String,  _
                    ByVal bccn As Integer,  _
                    ByVal cd As Date,  _
                    ByVal cst As Integer,  _
                    ByVal tct As Integer,  _
                    ByVal pcv As Single,  _
                    ByVal ecv As Single,  _
                    ByVal mcv As Single,  _
                    ByVal bvmax As Single,  _
                    ByVal bvmaxd As Date,  _
                    ByVal bvmaxt As Integer,  _
                    ByVal bvmin As Single,  _
                    ByVal bvmind As Date,  _
                    ByVal bvmint As Integer,  _
                    ByVal belhigh As Boolean,  _
                    ByVal bellow As Boolean,  _
                    ByVal eelhigh As Boolean,  _
                    ByVal eellow As Boolean,  _
                    ByVal btb As Integer,  _
                    ByVal bte As Integer,  _
                    ByVal btmax As Integer,  _
                    ByVal btmaxd As Date,  _
                    ByVal btmaxt As Integer,  _
                    ByVal btmin As Single,  _
                    ByVal btmind As Date,  _
                    ByVal btmint As Integer,  _
                    ByVal bsc As Integer,  _
                    ByVal esc As Integer,  _
                    ByVal mca As Integer,  _
                    ByVal ahr As Integer,  _
                    ByVal timetk As Integer,  _
                    ByVal timecc As Integer,  _
                    ByVal timecv As Integer,  _
                    ByVal timefin As Integer,  _
                    ByVal timeeq As Integer,  _
                    ByVal rct As Integer) As MaxDataRow
            Dim rowMaxDataRow As MaxDataRow = CType(Me.NewRow,MaxDataRow)
            Dim columnValuesArray() As Object = New Object() {idx, rectype, cdata, bdata, transid, bin, cid, bccn, cd, cst, tct, pcv, ecv, mcv, bvmax, bvmaxd, bvmaxt, bvmin, bvmind, bvmint, belhigh, bellow, eelhigh, eellow, btb, bte, btmax, btmaxd, btmaxt, btmin, btmind, btmint, bsc, esc, mca, ahr, timetk, timecc, timecv, timefin, timeeq, rct}
            rowMaxDataRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMaxDataRow)
            Return rowMaxDataRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByidx(ByVal idx As String) As MaxDataRow
            Return CType(Me.Rows.Find(New Object() {idx}),MaxDataRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MaxDataDataTable = CType(MyBase.Clone,MaxDataDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MaxDataDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnidx = MyBase.Columns("idx")
            Me.columnrectype = MyBase.Columns("rectype")
            Me.columncdata = MyBase.Columns("cdata")
            Me.columnbdata = MyBase.Columns("bdata")
            Me.columntransid = MyBase.Columns("transid")
            Me.columnbin = MyBase.Columns("bin")
            Me.columncid = MyBase.Columns("cid")
            Me.columnbccn = MyBase.Columns("bccn")
            Me.columncd = MyBase.Columns("cd")
            Me.columncst = MyBase.Columns("cst")
            Me.columntct = MyBase.Columns("tct")
            Me.columnpcv = MyBase.Columns("pcv")
            Me.columnecv = MyBase.Columns("ecv")
            Me.columnmcv = MyBase.Columns("mcv")
            Me.columnbvmax = MyBase.Columns("bvmax")
            Me.columnbvmaxd = MyBase.Columns("bvmaxd")
            Me.columnbvmaxt = MyBase.Columns("bvmaxt")
            Me.columnbvmin = MyBase.Columns("bvmin")
            Me.columnbvmind = MyBase.Columns("bvmind")
            Me.columnbvmint = MyBase.Columns("bvmint")
            Me.columnbelhigh = MyBase.Columns("belhigh")
            Me.columnbellow = MyBase.Columns("bellow")
            Me.columneelhigh = MyBase.Columns("eelhigh")
            Me.columneellow = MyBase.Columns("eellow")
            Me.columnbtb = MyBase.Columns("btb")
            Me.columnbte = MyBase.Columns("bte")
            Me.columnbtmax = MyBase.Columns("btmax")
            Me.columnbtmaxd = MyBase.Columns("btmaxd")
            Me.columnbtmaxt = MyBase.Columns("btmaxt")
            Me.columnbtmin = MyBase.Columns("btmin")
            Me.columnbtmind = MyBase.Columns("btmind")
            Me.columnbtmint = MyBase.Columns("btmint")
            Me.columnbsc = MyBase.Columns("bsc")
            Me.columnesc = MyBase.Columns("esc")
            Me.columnmca = MyBase.Columns("mca")
            Me.columnahr = MyBase.Columns("ahr")
            Me.columntimetk = MyBase.Columns("timetk")
            Me.columntimecc = MyBase.Columns("timecc")
            Me.columntimecv = MyBase.Columns("timecv")
            Me.columntimefin = MyBase.Columns("timefin")
            Me.columntimeeq = MyBase.Columns("timeeq")
            Me.columnrct = MyBase.Columns("rct")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnidx = New Global.System.Data.DataColumn("idx", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidx)
            Me.columnrectype = New Global.System.Data.DataColumn("rectype", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrectype)
            Me.columncdata = New Global.System.Data.DataColumn("cdata", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncdata)
            Me.columnbdata = New Global.System.Data.DataColumn("bdata", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbdata)
            Me.columntransid = New Global.System.Data.DataColumn("transid", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntransid)
            Me.columnbin = New Global.System.Data.DataColumn("bin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbin)
            Me.columncid = New Global.System.Data.DataColumn("cid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncid)
            Me.columnbccn = New Global.System.Data.DataColumn("bccn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbccn)
            Me.columncd = New Global.System.Data.DataColumn("cd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncd)
            Me.columncst = New Global.System.Data.DataColumn("cst", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncst)
            Me.columntct = New Global.System.Data.DataColumn("tct", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntct)
            Me.columnpcv = New Global.System.Data.DataColumn("pcv", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpcv)
            Me.columnecv = New Global.System.Data.DataColumn("ecv", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnecv)
            Me.columnmcv = New Global.System.Data.DataColumn("mcv", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmcv)
            Me.columnbvmax = New Global.System.Data.DataColumn("bvmax", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbvmax)
            Me.columnbvmaxd = New Global.System.Data.DataColumn("bvmaxd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbvmaxd)
            Me.columnbvmaxt = New Global.System.Data.DataColumn("bvmaxt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbvmaxt)
            Me.columnbvmin = New Global.System.Data.DataColumn("bvmin", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbvmin)
            Me.columnbvmind = New Global.System.Data.DataColumn("bvmind", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbvmind)
            Me.columnbvmint = New Global.System.Data.DataColumn("bvmint", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbvmint)
            Me.columnbelhigh = New Global.System.Data.DataColumn("belhigh", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbelhigh)
            Me.columnbellow = New Global.System.Data.DataColumn("bellow", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbellow)
            Me.columneelhigh = New Global.System.Data.DataColumn("eelhigh", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columneelhigh)
            Me.columneellow = New Global.System.Data.DataColumn("eellow", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columneellow)
            Me.columnbtb = New Global.System.Data.DataColumn("btb", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbtb)
            Me.columnbte = New Global.System.Data.DataColumn("bte", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbte)
            Me.columnbtmax = New Global.System.Data.DataColumn("btmax", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbtmax)
            Me.columnbtmaxd = New Global.System.Data.DataColumn("btmaxd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbtmaxd)
            Me.columnbtmaxt = New Global.System.Data.DataColumn("btmaxt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbtmaxt)
            Me.columnbtmin = New Global.System.Data.DataColumn("btmin", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbtmin)
            Me.columnbtmind = New Global.System.Data.DataColumn("btmind", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbtmind)
            Me.columnbtmint = New Global.System.Data.DataColumn("btmint", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbtmint)
            Me.columnbsc = New Global.System.Data.DataColumn("bsc", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbsc)
            Me.columnesc = New Global.System.Data.DataColumn("esc", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnesc)
            Me.columnmca = New Global.System.Data.DataColumn("mca", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmca)
            Me.columnahr = New Global.System.Data.DataColumn("ahr", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnahr)
            Me.columntimetk = New Global.System.Data.DataColumn("timetk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntimetk)
            Me.columntimecc = New Global.System.Data.DataColumn("timecc", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntimecc)
            Me.columntimecv = New Global.System.Data.DataColumn("timecv", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntimecv)
            Me.columntimefin = New Global.System.Data.DataColumn("timefin", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntimefin)
            Me.columntimeeq = New Global.System.Data.DataColumn("timeeq", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntimeeq)
            Me.columnrct = New Global.System.Data.DataColumn("rct", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrct)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnidx}, true))
            Me.columnidx.AllowDBNull = false
            Me.columnidx.Unique = true
            Me.columnidx.MaxLength = 22
            Me.columnrectype.MaxLength = 1
            Me.columnbin.MaxLength = 10
            Me.columncid.MaxLength = 10
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewMaxDataRow() As MaxDataRow
            Return CType(Me.NewRow,MaxDataRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MaxDataRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MaxDataRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MaxDataRowChangedEvent) Is Nothing) Then
                RaiseEvent MaxDataRowChanged(Me, New MaxDataRowChangeEvent(CType(e.Row,MaxDataRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MaxDataRowChangingEvent) Is Nothing) Then
                RaiseEvent MaxDataRowChanging(Me, New MaxDataRowChangeEvent(CType(e.Row,MaxDataRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
