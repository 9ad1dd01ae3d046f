Option Strict Off
Option Explicit On

Partial Public Class FASTWareDB
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LogAuditDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FileNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFileName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateMergedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateMerged
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ChargerIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChargerID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FirmwareVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFirmwareVersion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateUploadedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateUploaded
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RecordsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRecords
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RecordsAddedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRecordsAdded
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As LogAuditRow
            Get
                Return CType(Me.Rows(index),LogAuditRow)
            End Get
        End Property
        
        Public Event LogAuditRowChanging As LogAuditRowChangeEventHandler
        
        Public Event LogAuditRowChanged As LogAuditRowChangeEventHandler
        
        Public Event LogAuditRowDeleting As LogAuditRowChangeEventHandler
        
        Public Event LogAuditRowDeleted As LogAuditRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLogAuditRow(ByVal row As LogAuditRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLogAuditRow(ByVal LogID As Integer, ByVal FileName As String, ByVal DateMerged As Date, ByVal ChargerID As String, ByVal FirmwareVersion As String, ByVal DateUploaded As Date, ByVal Records As Integer, ByVal RecordsAdded As Integer) As LogAuditRow
            Dim rowLogAuditRow As LogAuditRow = CType(Me.NewRow,LogAuditRow)
            Dim columnValuesArray() As Object = New Object() {LogID, FileName, DateMerged, ChargerID, FirmwareVersion, DateUploaded, Records, RecordsAdded}
            rowLogAuditRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLogAuditRow)
            Return rowLogAuditRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LogAuditDataTable = CType(MyBase.Clone,LogAuditDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LogAuditDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnLogID = Me.Columns("LogID")
            Me.columnFileName = Me.Columns("FileName")
            Me.columnDateMerged = Me.Columns("DateMerged")
            Me.columnChargerID = Me.Columns("ChargerID")
            Me.columnFirmwareVersion = Me.Columns("FirmwareVersion")
            Me.columnDateUploaded = Me.Columns("DateUploaded")
            Me.columnRecords = Me.Columns("Records")
            Me.columnRecordsAdded = Me.Columns("RecordsAdded")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnLogID = New Global.System.Data.DataColumn("LogID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLogID)
            Me.columnFileName = New Global.System.Data.DataColumn("FileName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFileName)
            Me.columnDateMerged = New Global.System.Data.DataColumn("DateMerged", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDateMerged)
            Me.columnChargerID = New Global.System.Data.DataColumn("ChargerID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnChargerID)
            Me.columnFirmwareVersion = New Global.System.Data.DataColumn("FirmwareVersion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFirmwareVersion)
            Me.columnDateUploaded = New Global.System.Data.DataColumn("DateUploaded", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDateUploaded)
            Me.columnRecords = New Global.System.Data.DataColumn("Records", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnRecords)
            Me.columnRecordsAdded = New Global.System.Data.DataColumn("RecordsAdded", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnRecordsAdded)
            Me.columnFileName.MaxLength = 80
            Me.columnChargerID.MaxLength = 10
            Me.columnFirmwareVersion.MaxLength = 10
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLogAuditRow() As LogAuditRow
            Return CType(Me.NewRow,LogAuditRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LogAuditRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LogAuditRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.LogAuditRowChangedEvent) Is Nothing) Then
                RaiseEvent LogAuditRowChanged(Me, New LogAuditRowChangeEvent(CType(e.Row,LogAuditRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.LogAuditRowChangingEvent) Is Nothing) Then
                RaiseEvent LogAuditRowChanging(Me, New LogAuditRowChangeEvent(CType(e.Row,LogAuditRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.LogAuditRowDeletedEvent) Is Nothing) Then
                RaiseEvent LogAuditRowDeleted(Me, New LogAuditRowChangeEvent(CType(e.Row,LogAuditRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.LogAuditRowDeletingEvent) Is Nothing) Then
                RaiseEvent LogAuditRowDeleting(Me, New LogAuditRowChangeEvent(CType(e.Row,LogAuditRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveLogAuditRow(ByVal row As LogAuditRow)
            Me.Rows.Remove(row)
        End Sub
        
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
            attribute2.FixedValue = "LogAuditDataTable"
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
    Partial Public Class DailySummaryDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnbin As Global.System.Data.DataColumn
        
        Private columncd As Global.System.Data.DataColumn
        
        Private columnAHRTotal As Global.System.Data.DataColumn
        
        Private columnPlugInTotal As Global.System.Data.DataColumn
        
        Private columnDischargeAHRTotal As Global.System.Data.DataColumn
        
        Private columnChargeTime As Global.System.Data.DataColumn
        
        Private columnDischargeTime As Global.System.Data.DataColumn
        
        Private columnIdleTime As Global.System.Data.DataColumn
        
        Private columnMaxTemp As Global.System.Data.DataColumn
        
        Private columnMinTemp As Global.System.Data.DataColumn
        
        Private columnMaxVoltage As Global.System.Data.DataColumn
        
        Private columnMinVoltage As Global.System.Data.DataColumn
        
        Private columnMaxSOC As Global.System.Data.DataColumn
        
        Private columnMinSOC As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DailySummary"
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
        Public ReadOnly Property cdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AHRTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAHRTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PlugInTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlugInTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DischargeAHRTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDischargeAHRTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ChargeTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChargeTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DischargeTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDischargeTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IdleTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdleTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxTempColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxTemp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinTempColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinTemp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxVoltageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxVoltage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinVoltageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinVoltage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxSOCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxSOC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinSOCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinSOC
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DailySummaryRow
            Get
                Return CType(Me.Rows(index),DailySummaryRow)
            End Get
        End Property
        
        Public Event DailySummaryRowChanging As DailySummaryRowChangeEventHandler
        
        Public Event DailySummaryRowChanged As DailySummaryRowChangeEventHandler
        
        Public Event DailySummaryRowDeleting As DailySummaryRowChangeEventHandler
        
        Public Event DailySummaryRowDeleted As DailySummaryRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDailySummaryRow(ByVal row As DailySummaryRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDailySummaryRow(ByVal bin As String, ByVal cd As Date, ByVal AHRTotal As Integer, ByVal PlugInTotal As Integer, ByVal DischargeAHRTotal As Integer, ByVal ChargeTime As Integer, ByVal DischargeTime As Integer, ByVal IdleTime As Integer, ByVal MaxTemp As Integer, ByVal MinTemp As Integer, ByVal MaxVoltage As Single, ByVal MinVoltage As Single, ByVal MaxSOC As Integer, ByVal MinSOC As Integer) As DailySummaryRow
            Dim rowDailySummaryRow As DailySummaryRow = CType(Me.NewRow,DailySummaryRow)
            Dim columnValuesArray() As Object = New Object() {bin, cd, AHRTotal, PlugInTotal, DischargeAHRTotal, ChargeTime, DischargeTime, IdleTime, MaxTemp, MinTemp, MaxVoltage, MinVoltage, MaxSOC, MinSOC}
            rowDailySummaryRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDailySummaryRow)
            Return rowDailySummaryRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DailySummaryDataTable = CType(MyBase.Clone,DailySummaryDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DailySummaryDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnbin = Me.Columns("bin")
            Me.columncd = Me.Columns("cd")
            Me.columnAHRTotal = Me.Columns("AHRTotal")
            Me.columnPlugInTotal = Me.Columns("PlugInTotal")
            Me.columnDischargeAHRTotal = Me.Columns("DischargeAHRTotal")
            Me.columnChargeTime = Me.Columns("ChargeTime")
            Me.columnDischargeTime = Me.Columns("DischargeTime")
            Me.columnIdleTime = Me.Columns("IdleTime")
            Me.columnMaxTemp = Me.Columns("MaxTemp")
            Me.columnMinTemp = Me.Columns("MinTemp")
            Me.columnMaxVoltage = Me.Columns("MaxVoltage")
            Me.columnMinVoltage = Me.Columns("MinVoltage")
            Me.columnMaxSOC = Me.Columns("MaxSOC")
            Me.columnMinSOC = Me.Columns("MinSOC")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnbin = New Global.System.Data.DataColumn("bin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnbin)
            Me.columncd = New Global.System.Data.DataColumn("cd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncd)
            Me.columnAHRTotal = New Global.System.Data.DataColumn("AHRTotal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnAHRTotal)
            Me.columnPlugInTotal = New Global.System.Data.DataColumn("PlugInTotal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPlugInTotal)
            Me.columnDischargeAHRTotal = New Global.System.Data.DataColumn("DischargeAHRTotal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDischargeAHRTotal)
            Me.columnChargeTime = New Global.System.Data.DataColumn("ChargeTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnChargeTime)
            Me.columnDischargeTime = New Global.System.Data.DataColumn("DischargeTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDischargeTime)
            Me.columnIdleTime = New Global.System.Data.DataColumn("IdleTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIdleTime)
            Me.columnMaxTemp = New Global.System.Data.DataColumn("MaxTemp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnMaxTemp)
            Me.columnMinTemp = New Global.System.Data.DataColumn("MinTemp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnMinTemp)
            Me.columnMaxVoltage = New Global.System.Data.DataColumn("MaxVoltage", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnMaxVoltage)
            Me.columnMinVoltage = New Global.System.Data.DataColumn("MinVoltage", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnMinVoltage)
            Me.columnMaxSOC = New Global.System.Data.DataColumn("MaxSOC", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnMaxSOC)
            Me.columnMinSOC = New Global.System.Data.DataColumn("MinSOC", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnMinSOC)
            Me.columnbin.MaxLength = 10
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDailySummaryRow() As DailySummaryRow
            Return CType(Me.NewRow,DailySummaryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DailySummaryRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DailySummaryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DailySummaryRowChangedEvent) Is Nothing) Then
                RaiseEvent DailySummaryRowChanged(Me, New DailySummaryRowChangeEvent(CType(e.Row,DailySummaryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DailySummaryRowChangingEvent) Is Nothing) Then
                RaiseEvent DailySummaryRowChanging(Me, New DailySummaryRowChangeEvent(CType(e.Row,DailySummaryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DailySummaryRowDeletedEvent) Is Nothing) Then
                RaiseEvent DailySummaryRowDeleted(Me, New DailySummaryRowChangeEvent(CType(e.Row,DailySummaryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DailySummaryRowDeletingEvent) Is Nothing) Then
                RaiseEvent DailySummaryRowDeleting(Me, New DailySummaryRowChangeEvent(CType(e.Row,DailySummaryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDailySummaryRow(ByVal row As DailySummaryRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
