Partial Public Class FASTWareDB
    Inherits Global.System.Data.DataSet

    Partial Public Class DailyMaxMinDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private  Sub InitClass()
            Me.columnbin = New Global.System.Data.DataColumn("bin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbin)
            Me.columnMaxPlugInDate = New Global.System.Data.DataColumn("MaxPlugInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxPlugInDate)
            Me.columnMaxAHRDate = New Global.System.Data.DataColumn("MaxAHRDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxAHRDate)
            Me.columnMaxDischargeAHRDate = New Global.System.Data.DataColumn("MaxDischargeAHRDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxDischargeAHRDate)
            Me.columnMaxPlugIns = New Global.System.Data.DataColumn("MaxPlugIns", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxPlugIns)
            Me.columnMaxAHR = New Global.System.Data.DataColumn("MaxAHR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxAHR)
            Me.columnMaxDischargeAHR = New Global.System.Data.DataColumn("MaxDischargeAHR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxDischargeAHR)
            Me.columnTotalChargeDays = New Global.System.Data.DataColumn("TotalChargeDays", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalChargeDays)
            Me.columnTotalDischargeDays = New Global.System.Data.DataColumn("TotalDischargeDays", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalDischargeDays)
            Me.columnTotalIdleDays = New Global.System.Data.DataColumn("TotalIdleDays", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIdleDays)
            Me.columnTotalDays = New Global.System.Data.DataColumn("TotalDays", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalDays)
            Me.columnAverageAHR = New Global.System.Data.DataColumn("AverageAHR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAverageAHR)
            Me.columnAverageDischargeAHR = New Global.System.Data.DataColumn("AverageDischargeAHR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAverageDischargeAHR)
            Me.columnAveragePlugIns = New Global.System.Data.DataColumn("AveragePlugIns", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAveragePlugIns)
            Me.columnMinAHR = New Global.System.Data.DataColumn("MinAHR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinAHR)
            Me.columnMinDischargeAHR = New Global.System.Data.DataColumn("MinDischargeAHR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinDischargeAHR)
            Me.columnMinPlugIns = New Global.System.Data.DataColumn("MinPlugIns", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinPlugIns)
            Me.columnMinAHRDate = New Global.System.Data.DataColumn("MinAHRDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinAHRDate)
            Me.columnMinDischargeAHRDate = New Global.System.Data.DataColumn("MinDischargeAHRDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinDischargeAHRDate)
            Me.columnMinPlugInDate = New Global.System.Data.DataColumn("MinPlugInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinPlugInDate)
            Me.columnMaxAHRDayCount = New Global.System.Data.DataColumn("MaxAHRDayCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxAHRDayCount)
            Me.columnMinAHRDayCount = New Global.System.Data.DataColumn("MinAHRDayCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinAHRDayCount)
            Me.columnMaxDischargeAHRDayCount = New Global.System.Data.DataColumn("MaxDischargeAHRDayCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxDischargeAHRDayCount)
            Me.columnMinDischargeAHRDayCount = New Global.System.Data.DataColumn("MinDischargeAHRDayCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinDischargeAHRDayCount)
            Me.columnMaxPlugInDayCount = New Global.System.Data.DataColumn("MaxPlugInDayCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxPlugInDayCount)
            Me.columnMinPlugInDayCount = New Global.System.Data.DataColumn("MinPlugInDayCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinPlugInDayCount)
            Me.columnMinIdleTime = New Global.System.Data.DataColumn("MinIdleTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinIdleTime)
            Me.columnMaxIdleTime = New Global.System.Data.DataColumn("MaxIdleTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxIdleTime)
            Me.columnMaxVoltage = New Global.System.Data.DataColumn("MaxVoltage", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxVoltage)
            Me.columnMaxVoltageDate = New Global.System.Data.DataColumn("MaxVoltageDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxVoltageDate)
            Me.columnMaxVoltageDayCount = New Global.System.Data.DataColumn("MaxVoltageDayCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxVoltageDayCount)
            Me.columnMinVoltage = New Global.System.Data.DataColumn("MinVoltage", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinVoltage)
            Me.columnMinVoltageDate = New Global.System.Data.DataColumn("MinVoltageDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinVoltageDate)
            Me.columnMinVoltageDayCount = New Global.System.Data.DataColumn("MinVoltageDayCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinVoltageDayCount)
            Me.columnMaxTemperature = New Global.System.Data.DataColumn("MaxTemperature", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxTemperature)
            Me.columnMaxTemperatureDate = New Global.System.Data.DataColumn("MaxTemperatureDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxTemperatureDate)
            Me.columnMaxTemperatureDayCount = New Global.System.Data.DataColumn("MaxTemperatureDayCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxTemperatureDayCount)
            Me.columnMinTemperature = New Global.System.Data.DataColumn("MinTemperature", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinTemperature)
            Me.columnMinTemperatureDate = New Global.System.Data.DataColumn("MinTemperatureDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinTemperatureDate)
            Me.columnMinTemperatureDayCount = New Global.System.Data.DataColumn("MinTemperatureDayCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinTemperatureDayCount)
            Me.columnbin.MaxLength = 10
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewDailyMaxMinRow() As DailyMaxMinRow
            Return CType(Me.NewRow,DailyMaxMinRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DailyMaxMinRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DailyMaxMinRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DailyMaxMinRowChanged(Me, New DailyMaxMinRowChangeEvent(CType(e.Row,DailyMaxMinRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DailyMaxMinRowChanging(Me, New DailyMaxMinRowChangeEvent(CType(e.Row,DailyMaxMinRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DailyMaxMinRowDeleted(Me, New DailyMaxMinRowChangeEvent(CType(e.Row,DailyMaxMinRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DailyMaxMinRowDeleting(Me, New DailyMaxMinRowChangeEvent(CType(e.Row,DailyMaxMinRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveDailyMaxMinRow(ByVal row As DailyMaxMinRow)
            Me.Rows.Remove(row)
        End Sub
        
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
            attribute2.FixedValue = "DailyMaxMinDataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class BatteryRow
        Inherits Global.System.Data.DataRow
        
        Private tableBattery As BatteryDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBattery = CType(Me.Table,BatteryDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bin() As String
            Get
                Try 
                    Return CType(Me(Me.tableBattery.binColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bin' in table 'Battery' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBattery.binColumn) = value
            End Set
        End Property
        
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
        Public Function IsbinNull() As Boolean
            Return Me.IsNull(Me.tableBattery.binColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbinNull()
            Me(Me.tableBattery.binColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbsnNull() As Boolean
            Return Me.IsNull(Me.tableBattery.bsnColumn)
        End Function
        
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
        Public Function GetManufacturerRows() As ManufacturerRow()
            If (Me.Table.ChildRelations("BatMfg") Is Nothing) Then
                Return New ManufacturerRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("BatMfg")),ManufacturerRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ChargerRow
        Inherits Global.System.Data.DataRow
        
        Private tableCharger As ChargerDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCharger = CType(Me.Table,ChargerDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cid() As String
            Get
                Return CType(Me(Me.tableCharger.cidColumn),String)
            End Get
            Set
                Me(Me.tableCharger.cidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cfv() As String
            Get
                Try 
                    Return CType(Me(Me.tableCharger.cfvColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cfv' in table 'Charger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCharger.cfvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cmn() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCharger.cmnColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cmn' in table 'Charger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCharger.cmnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lookupgrp() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCharger.lookupgrpColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lookupgrp' in table 'Charger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCharger.lookupgrpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property reportlvl() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCharger.reportlvlColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'reportlvl' in table 'Charger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCharger.reportlvlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tagname() As String
            Get
                Try 
                    Return CType(Me(Me.tableCharger.tagnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tagname' in table 'Charger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCharger.tagnameColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
