Partial Public Class FASTWareDB
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DailySummaryDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
            attribute2.FixedValue = "DailySummaryDataTable"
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
    Partial Public Class DailyMaxMinDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnbin As Global.System.Data.DataColumn
        
        Private columnMaxPlugInDate As Global.System.Data.DataColumn
        
        Private columnMaxAHRDate As Global.System.Data.DataColumn
        
        Private columnMaxDischargeAHRDate As Global.System.Data.DataColumn
        
        Private columnMaxPlugIns As Global.System.Data.DataColumn
        
        Private columnMaxAHR As Global.System.Data.DataColumn
        
        Private columnMaxDischargeAHR As Global.System.Data.DataColumn
        
        Private columnTotalChargeDays As Global.System.Data.DataColumn
        
        Private columnTotalDischargeDays As Global.System.Data.DataColumn
        
        Private columnTotalIdleDays As Global.System.Data.DataColumn
        
        Private columnTotalDays As Global.System.Data.DataColumn
        
        Private columnAverageAHR As Global.System.Data.DataColumn
        
        Private columnAverageDischargeAHR As Global.System.Data.DataColumn
        
        Private columnAveragePlugIns As Global.System.Data.DataColumn
        
        Private columnMinAHR As Global.System.Data.DataColumn
        
        Private columnMinDischargeAHR As Global.System.Data.DataColumn
        
        Private columnMinPlugIns As Global.System.Data.DataColumn
        
        Private columnMinAHRDate As Global.System.Data.DataColumn
        
        Private columnMinDischargeAHRDate As Global.System.Data.DataColumn
        
        Private columnMinPlugInDate As Global.System.Data.DataColumn
        
        Private columnMaxAHRDayCount As Global.System.Data.DataColumn
        
        Private columnMinAHRDayCount As Global.System.Data.DataColumn
        
        Private columnMaxDischargeAHRDayCount As Global.System.Data.DataColumn
        
        Private columnMinDischargeAHRDayCount As Global.System.Data.DataColumn
        
        Private columnMaxPlugInDayCount As Global.System.Data.DataColumn
        
        Private columnMinPlugInDayCount As Global.System.Data.DataColumn
        
        Private columnMinIdleTime As Global.System.Data.DataColumn
        
        Private columnMaxIdleTime As Global.System.Data.DataColumn
        
        Private columnMaxVoltage As Global.System.Data.DataColumn
        
        Private columnMaxVoltageDate As Global.System.Data.DataColumn
        
        Private columnMaxVoltageDayCount As Global.System.Data.DataColumn
        
        Private columnMinVoltage As Global.System.Data.DataColumn
        
        Private columnMinVoltageDate As Global.System.Data.DataColumn
        
        Private columnMinVoltageDayCount As Global.System.Data.DataColumn
        
        Private columnMaxTemperature As Global.System.Data.DataColumn
        
        Private columnMaxTemperatureDate As Global.System.Data.DataColumn
        
        Private columnMaxTemperatureDayCount As Global.System.Data.DataColumn
        
        Private columnMinTemperature As Global.System.Data.DataColumn
        
        Private columnMinTemperatureDate As Global.System.Data.DataColumn
        
        Private columnMinTemperatureDayCount As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DailyMaxMin"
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
        Public ReadOnly Property MaxPlugInDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxPlugInDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxAHRDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxAHRDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxDischargeAHRDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxDischargeAHRDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxPlugInsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxPlugIns
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxAHRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxAHR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxDischargeAHRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxDischargeAHR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalChargeDaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalChargeDays
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalDischargeDaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalDischargeDays
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalIdleDaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIdleDays
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalDaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalDays
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AverageAHRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAverageAHR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AverageDischargeAHRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAverageDischargeAHR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AveragePlugInsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAveragePlugIns
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinAHRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinAHR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinDischargeAHRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinDischargeAHR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinPlugInsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinPlugIns
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinAHRDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinAHRDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinDischargeAHRDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinDischargeAHRDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinPlugInDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinPlugInDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxAHRDayCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxAHRDayCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinAHRDayCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinAHRDayCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxDischargeAHRDayCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxDischargeAHRDayCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinDischargeAHRDayCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinDischargeAHRDayCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxPlugInDayCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxPlugInDayCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinPlugInDayCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinPlugInDayCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinIdleTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinIdleTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxIdleTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxIdleTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxVoltageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxVoltage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxVoltageDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxVoltageDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxVoltageDayCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxVoltageDayCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinVoltageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinVoltage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinVoltageDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinVoltageDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinVoltageDayCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinVoltageDayCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxTemperatureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxTemperature
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxTemperatureDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxTemperatureDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxTemperatureDayCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxTemperatureDayCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinTemperatureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinTemperature
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinTemperatureDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinTemperatureDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinTemperatureDayCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinTemperatureDayCount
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DailyMaxMinRow
            Get
                Return CType(Me.Rows(index),DailyMaxMinRow)
            End Get
        End Property
        
        Public Event DailyMaxMinRowChanging As DailyMaxMinRowChangeEventHandler
        
        Public Event DailyMaxMinRowChanged As DailyMaxMinRowChangeEventHandler
        
        Public Event DailyMaxMinRowDeleting As DailyMaxMinRowChangeEventHandler
        
        Public Event DailyMaxMinRowDeleted As DailyMaxMinRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDailyMaxMinRow(ByVal row As DailyMaxMinRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDailyMaxMinRow( _
                    ByVal bin As String,  _
                    ByVal MaxPlugInDate As Date,  _
                    ByVal MaxAHRDate As Date,  _
                    ByVal MaxDischargeAHRDate As Date,  _
                    ByVal MaxPlugIns As Integer,  _
                    ByVal MaxAHR As Integer,  _
                    ByVal MaxDischargeAHR As Integer,  _
                    ByVal TotalChargeDays As Integer,  _
                    ByVal TotalDischargeDays As Integer,  _
                    ByVal TotalIdleDays As Integer,  _
                    ByVal TotalDays As Integer,  _
                    ByVal AverageAHR As Integer,  _
                    ByVal AverageDischargeAHR As Integer,  _
                    ByVal AveragePlugIns As Integer,  _
                    ByVal MinAHR As Integer,  _
                    ByVal MinDischargeAHR As Integer,  _
                    ByVal MinPlugIns As Integer,  _
                    ByVal MinAHRDate As Date,  _
                    ByVal MinDischargeAHRDate As Date,  _
                    ByVal MinPlugInDate As Date,  _
                    ByVal MaxAHRDayCount As Integer,  _
                    ByVal MinAHRDayCount As Integer,  _
                    ByVal MaxDischargeAHRDayCount As Integer,  _
                    ByVal MinDischargeAHRDayCount As Integer,  _
                    ByVal MaxPlugInDayCount As Integer,  _
                    ByVal MinPlugInDayCount As Integer,  _
                    ByVal MinIdleTime As Integer,  _
                    ByVal MaxIdleTime As Integer,  _
                    ByVal MaxVoltage As Single,  _
                    ByVal MaxVoltageDate As Date,  _
                    ByVal MaxVoltageDayCount As Integer,  _
                    ByVal MinVoltage As Single,  _
                    ByVal MinVoltageDate As Date,  _
                    ByVal MinVoltageDayCount As Integer,  _
                    ByVal MaxTemperature As Single,  _
                    ByVal MaxTemperatureDate As Date,  _
                    ByVal MaxTemperatureDayCount As Integer,  _
                    ByVal MinTemperature As Single,  _
                    ByVal MinTemperatureDate As Date,  _
                    ByVal MinTemperatureDayCount As Integer) As DailyMaxMinRow
            Dim rowDailyMaxMinRow As DailyMaxMinRow = CType(Me.NewRow,DailyMaxMinRow)
            Dim columnValuesArray() As Object = New Object() {bin, MaxPlugInDate, MaxAHRDate, MaxDischargeAHRDate, MaxPlugIns, MaxAHR, MaxDischargeAHR, TotalChargeDays, TotalDischargeDays, TotalIdleDays, TotalDays, AverageAHR, AverageDischargeAHR, AveragePlugIns, MinAHR, MinDischargeAHR, MinPlugIns, MinAHRDate, MinDischargeAHRDate, MinPlugInDate, MaxAHRDayCount, MinAHRDayCount, MaxDischargeAHRDayCount, MinDischargeAHRDayCount, MaxPlugInDayCount, MinPlugInDayCount, MinIdleTime, MaxIdleTime, MaxVoltage, MaxVoltageDate, MaxVoltageDayCount, MinVoltage, MinVoltageDate, MinVoltageDayCount, MaxTemperature, MaxTemperatureDate, MaxTemperatureDayCount, MinTemperature, MinTemperatureDate, MinTemperatureDayCount}
            rowDailyMaxMinRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDailyMaxMinRow)
            Return rowDailyMaxMinRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DailyMaxMinDataTable = CType(MyBase.Clone,DailyMaxMinDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DailyMaxMinDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnbin = MyBase.Columns("bin")
            Me.columnMaxPlugInDate = MyBase.Columns("MaxPlugInDate")
            Me.columnMaxAHRDate = MyBase.Columns("MaxAHRDate")
            Me.columnMaxDischargeAHRDate = MyBase.Columns("MaxDischargeAHRDate")
            Me.columnMaxPlugIns = MyBase.Columns("MaxPlugIns")
            Me.columnMaxAHR = MyBase.Columns("MaxAHR")
            Me.columnMaxDischargeAHR = MyBase.Columns("MaxDischargeAHR")
            Me.columnTotalChargeDays = MyBase.Columns("TotalChargeDays")
            Me.columnTotalDischargeDays = MyBase.Columns("TotalDischargeDays")
            Me.columnTotalIdleDays = MyBase.Columns("TotalIdleDays")
            Me.columnTotalDays = MyBase.Columns("TotalDays")
            Me.columnAverageAHR = MyBase.Columns("AverageAHR")
            Me.columnAverageDischargeAHR = MyBase.Columns("AverageDischargeAHR")
            Me.columnAveragePlugIns = MyBase.Columns("AveragePlugIns")
            Me.columnMinAHR = MyBase.Columns("MinAHR")
            Me.columnMinDischargeAHR = MyBase.Columns("MinDischargeAHR")
            Me.columnMinPlugIns = MyBase.Columns("MinPlugIns")
            Me.columnMinAHRDate = MyBase.Columns("MinAHRDate")
            Me.columnMinDischargeAHRDate = MyBase.Columns("MinDischargeAHRDate")
            Me.columnMinPlugInDate = MyBase.Columns("MinPlugInDate")
            Me.columnMaxAHRDayCount = MyBase.Columns("MaxAHRDayCount")
            Me.columnMinAHRDayCount = MyBase.Columns("MinAHRDayCount")
            Me.columnMaxDischargeAHRDayCount = MyBase.Columns("MaxDischargeAHRDayCount")
            Me.columnMinDischargeAHRDayCount = MyBase.Columns("MinDischargeAHRDayCount")
            Me.columnMaxPlugInDayCount = MyBase.Columns("MaxPlugInDayCount")
            Me.columnMinPlugInDayCount = MyBase.Columns("MinPlugInDayCount")
            Me.columnMinIdleTime = MyBase.Columns("MinIdleTime")
            Me.columnMaxIdleTime = MyBase.Columns("MaxIdleTime")
            Me.columnMaxVoltage = MyBase.Columns("MaxVoltage")
            Me.columnMaxVoltageDate = MyBase.Columns("MaxVoltageDate")
            Me.columnMaxVoltageDayCount = MyBase.Columns("MaxVoltageDayCount")
            Me.columnMinVoltage = MyBase.Columns("MinVoltage")
            Me.columnMinVoltageDate = MyBase.Columns("MinVoltageDate")
            Me.columnMinVoltageDayCount = MyBase.Columns("MinVoltageDayCount")
            Me.columnMaxTemperature = MyBase.Columns("MaxTemperature")
            Me.columnMaxTemperatureDate = MyBase.Columns("MaxTemperatureDate")
            Me.columnMaxTemperatureDayCount = MyBase.Columns("MaxTemperatureDayCount")
            Me.columnMinTemperature = MyBase.Columns("MinTemperature")
            Me.columnMinTemperatureDate = MyBase.Columns("MinTemperatureDate")
            Me.columnMinTemperatureDayCount = MyBase.Columns("MinTemperatureDayCount")
        End Sub
        
    End Class
    
End Class
