Option Strict Off
Option Explicit On

Partial Public Class FastwareSQL
    Inherits Global.System.Data.DataSet
    
    Partial Public Class vwDailyMaxMinDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnbin = MyBase.Columns("bin")
            Me.columnappday = MyBase.Columns("appday")
            Me.columnMinPCV = MyBase.Columns("MinPCV")
            Me.columnmaxPCV = MyBase.Columns("maxPCV")
            Me.columnMinECV = MyBase.Columns("MinECV")
            Me.columnMaxECV = MyBase.Columns("MaxECV")
            Me.columnMinBTB = MyBase.Columns("MinBTB")
            Me.columnMaxBTB = MyBase.Columns("MaxBTB")
            Me.columnMinBTE = MyBase.Columns("MinBTE")
            Me.columnMaxBTE = MyBase.Columns("MaxBTE")
            Me.columnMinTCT = MyBase.Columns("MinTCT")
            Me.columnMaxTCT = MyBase.Columns("MaxTCT")
            Me.columnMinBVMAX = MyBase.Columns("MinBVMAX")
            Me.columnMaxBVMAX = MyBase.Columns("MaxBVMAX")
            Me.columnMinBVMIN = MyBase.Columns("MinBVMIN")
            Me.columnMaxBVMIN = MyBase.Columns("MaxBVMIN")
            Me.columnMinBTMIN = MyBase.Columns("MinBTMIN")
            Me.columnMaxBTMIN = MyBase.Columns("MaxBTMIN")
            Me.columnMinBTMAX = MyBase.Columns("MinBTMAX")
            Me.columnMaxBTMAX = MyBase.Columns("MaxBTMAX")
            Me.columnMinBSC = MyBase.Columns("MinBSC")
            Me.columnMaxBSC = MyBase.Columns("MaxBSC")
            Me.columnMinESC = MyBase.Columns("MinESC")
            Me.columnMaxESC = MyBase.Columns("MaxESC")
            Me.columnMinMCA = MyBase.Columns("MinMCA")
            Me.columnMaxMCA = MyBase.Columns("MaxMCA")
            Me.columnMinAHR = MyBase.Columns("MinAHR")
            Me.columnMaxAHR = MyBase.Columns("MaxAHR")
            Me.columnPlugIns = MyBase.Columns("PlugIns")
            Me.columnAHRs = MyBase.Columns("AHRs")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnbin = New Global.System.Data.DataColumn("bin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbin)
            Me.columnappday = New Global.System.Data.DataColumn("appday", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnappday)
            Me.columnMinPCV = New Global.System.Data.DataColumn("MinPCV", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinPCV)
            Me.columnmaxPCV = New Global.System.Data.DataColumn("maxPCV", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmaxPCV)
            Me.columnMinECV = New Global.System.Data.DataColumn("MinECV", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinECV)
            Me.columnMaxECV = New Global.System.Data.DataColumn("MaxECV", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxECV)
            Me.columnMinBTB = New Global.System.Data.DataColumn("MinBTB", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinBTB)
            Me.columnMaxBTB = New Global.System.Data.DataColumn("MaxBTB", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxBTB)
            Me.columnMinBTE = New Global.System.Data.DataColumn("MinBTE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinBTE)
            Me.columnMaxBTE = New Global.System.Data.DataColumn("MaxBTE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxBTE)
            Me.columnMinTCT = New Global.System.Data.DataColumn("MinTCT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinTCT)
            Me.columnMaxTCT = New Global.System.Data.DataColumn("MaxTCT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxTCT)
            Me.columnMinBVMAX = New Global.System.Data.DataColumn("MinBVMAX", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinBVMAX)
            Me.columnMaxBVMAX = New Global.System.Data.DataColumn("MaxBVMAX", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxBVMAX)
            Me.columnMinBVMIN = New Global.System.Data.DataColumn("MinBVMIN", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinBVMIN)
            Me.columnMaxBVMIN = New Global.System.Data.DataColumn("MaxBVMIN", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxBVMIN)
            Me.columnMinBTMIN = New Global.System.Data.DataColumn("MinBTMIN", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinBTMIN)
            Me.columnMaxBTMIN = New Global.System.Data.DataColumn("MaxBTMIN", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxBTMIN)
            Me.columnMinBTMAX = New Global.System.Data.DataColumn("MinBTMAX", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinBTMAX)
            Me.columnMaxBTMAX = New Global.System.Data.DataColumn("MaxBTMAX", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxBTMAX)
            Me.columnMinBSC = New Global.System.Data.DataColumn("MinBSC", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinBSC)
            Me.columnMaxBSC = New Global.System.Data.DataColumn("MaxBSC", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxBSC)
            Me.columnMinESC = New Global.System.Data.DataColumn("MinESC", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinESC)
            Me.columnMaxESC = New Global.System.Data.DataColumn("MaxESC", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxESC)
            Me.columnMinMCA = New Global.System.Data.DataColumn("MinMCA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinMCA)
            Me.columnMaxMCA = New Global.System.Data.DataColumn("MaxMCA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxMCA)
            Me.columnMinAHR = New Global.System.Data.DataColumn("MinAHR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinAHR)
            Me.columnMaxAHR = New Global.System.Data.DataColumn("MaxAHR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxAHR)
            Me.columnPlugIns = New Global.System.Data.DataColumn("PlugIns", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlugIns)
            Me.columnAHRs = New Global.System.Data.DataColumn("AHRs", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAHRs)
            Me.columnbin.MaxLength = 10
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewvwDailyMaxMinRow() As vwDailyMaxMinRow
            Return CType(Me.NewRow,vwDailyMaxMinRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New vwDailyMaxMinRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(vwDailyMaxMinRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.vwDailyMaxMinRowChangedEvent) Is Nothing) Then
                RaiseEvent vwDailyMaxMinRowChanged(Me, New vwDailyMaxMinRowChangeEvent(CType(e.Row,vwDailyMaxMinRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.vwDailyMaxMinRowChangingEvent) Is Nothing) Then
                RaiseEvent vwDailyMaxMinRowChanging(Me, New vwDailyMaxMinRowChangeEvent(CType(e.Row,vwDailyMaxMinRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.vwDailyMaxMinRowDeletedEvent) Is Nothing) Then
                RaiseEvent vwDailyMaxMinRowDeleted(Me, New vwDailyMaxMinRowChangeEvent(CType(e.Row,vwDailyMaxMinRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.vwDailyMaxMinRowDeletingEvent) Is Nothing) Then
                RaiseEvent vwDailyMaxMinRowDeleting(Me, New vwDailyMaxMinRowChangeEvent(CType(e.Row,vwDailyMaxMinRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovevwDailyMaxMinRow(ByVal row As vwDailyMaxMinRow)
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
            attribute2.FixedValue = "vwDailyMaxMinDataTable"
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
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DailyChargeSummaryDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnbin As Global.System.Data.DataColumn
        
        Private columnappDay As Global.System.Data.DataColumn
        
        Private columnAHR As Global.System.Data.DataColumn
        
        Private columnDailyChargeTime As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DailyChargeSummary"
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
        Public ReadOnly Property binColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property appDayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnappDay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AHRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAHR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DailyChargeTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDailyChargeTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DailyChargeSummaryRow
            Get
                Return CType(Me.Rows(index),DailyChargeSummaryRow)
            End Get
        End Property
        
        Public Event DailyChargeSummaryRowChanging As DailyChargeSummaryRowChangeEventHandler
        
        Public Event DailyChargeSummaryRowChanged As DailyChargeSummaryRowChangeEventHandler
        
        Public Event DailyChargeSummaryRowDeleting As DailyChargeSummaryRowChangeEventHandler
        
        Public Event DailyChargeSummaryRowDeleted As DailyChargeSummaryRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDailyChargeSummaryRow(ByVal row As DailyChargeSummaryRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDailyChargeSummaryRow(ByVal bin As String, ByVal appDay As Date, ByVal AHR As Integer, ByVal DailyChargeTime As Integer, ByVal Type As String) As DailyChargeSummaryRow
            Dim rowDailyChargeSummaryRow As DailyChargeSummaryRow = CType(Me.NewRow,DailyChargeSummaryRow)
            Dim columnValuesArray() As Object = New Object() {bin, appDay, AHR, DailyChargeTime, Type}
            rowDailyChargeSummaryRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDailyChargeSummaryRow)
            Return rowDailyChargeSummaryRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DailyChargeSummaryDataTable = CType(MyBase.Clone,DailyChargeSummaryDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DailyChargeSummaryDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnbin = MyBase.Columns("bin")
            Me.columnappDay = MyBase.Columns("appDay")
            Me.columnAHR = MyBase.Columns("AHR")
            Me.columnDailyChargeTime = MyBase.Columns("DailyChargeTime")
            Me.columnType = MyBase.Columns("Type")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnbin = New Global.System.Data.DataColumn("bin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbin)
            Me.columnappDay = New Global.System.Data.DataColumn("appDay", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnappDay)
            Me.columnAHR = New Global.System.Data.DataColumn("AHR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAHR)
            Me.columnDailyChargeTime = New Global.System.Data.DataColumn("DailyChargeTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDailyChargeTime)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnbin.AllowDBNull = false
            Me.columnbin.MaxLength = 10
            Me.columnappDay.AllowDBNull = false
            Me.columnType.ReadOnly = true
            Me.columnType.MaxLength = 6
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDailyChargeSummaryRow() As DailyChargeSummaryRow
            Return CType(Me.NewRow,DailyChargeSummaryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DailyChargeSummaryRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DailyChargeSummaryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DailyChargeSummaryRowChangedEvent) Is Nothing) Then
                RaiseEvent DailyChargeSummaryRowChanged(Me, New DailyChargeSummaryRowChangeEvent(CType(e.Row,DailyChargeSummaryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DailyChargeSummaryRowChangingEvent) Is Nothing) Then
                RaiseEvent DailyChargeSummaryRowChanging(Me, New DailyChargeSummaryRowChangeEvent(CType(e.Row,DailyChargeSummaryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DailyChargeSummaryRowDeletedEvent) Is Nothing) Then
                RaiseEvent DailyChargeSummaryRowDeleted(Me, New DailyChargeSummaryRowChangeEvent(CType(e.Row,DailyChargeSummaryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DailyChargeSummaryRowDeletingEvent) Is Nothing) Then
                RaiseEvent DailyChargeSummaryRowDeleting(Me, New DailyChargeSummaryRowChangeEvent(CType(e.Row,DailyChargeSummaryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDailyChargeSummaryRow(ByVal row As DailyChargeSummaryRow)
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
            attribute2.FixedValue = "DailyChargeSummaryDataTable"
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
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DailyDischargeSummaryDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnbin As Global.System.Data.DataColumn
        
        Private columnappDay As Global.System.Data.DataColumn
        
        Private columnAHR As Global.System.Data.DataColumn
        
        Private columnDischargeTime As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DailyDischargeSummary"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public Event DailyDischargeSummaryRowChanging As DailyDischargeSummaryRowChangeEventHandler
        
        Public Event DailyDischargeSummaryRowChanged As DailyDischargeSummaryRowChangeEventHandler
        
        Public Event DailyDischargeSummaryRowDeleting As DailyDischargeSummaryRowChangeEventHandler
        
        Public Event DailyDischargeSummaryRowDeleted As DailyDischargeSummaryRowChangeEventHandler
        
    End Class
    
End Class
