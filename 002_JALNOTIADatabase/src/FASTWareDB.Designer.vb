Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("FASTWareDB"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class FASTWareDB
    Inherits Global.System.Data.DataSet
    
    Private tableBattery As BatteryDataTable
    
    Private tableCharger As ChargerDataTable
    
    Private tableMaxData As MaxDataDataTable
    
    Private tableTERMINATION As TERMINATIONDataTable
    
    Private tableManufacturer As ManufacturerDataTable
    
    Private tableExceptionLog As ExceptionLogDataTable
    
    Private tableExceptionType As ExceptionTypeDataTable
    
    Private tableExceptionCategory As ExceptionCategoryDataTable
    
    Private tableExceptionParameter As ExceptionParameterDataTable
    
    Private tableExceptionParmDef As ExceptionParmDefDataTable
    
    Private tablelookupgrp As lookupgrpDataTable
    
    Private tableChargerModel As ChargerModelDataTable
    
    Private tableSchedule As ScheduleDataTable
    
    Private tableShift As ShiftDataTable
    
    Private tableShiftBreak As ShiftBreakDataTable
    
    Private tableDatabaseInfo As DatabaseInfoDataTable
    
    Private tableLogAudit As LogAuditDataTable
    
    Private tableDailySummary As DailySummaryDataTable
    
    Private tableDailyMaxMin As DailyMaxMinDataTable
    
    Private relationBatMfg As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Battery")) Is Nothing) Then
                MyBase.Tables.Add(New BatteryDataTable(ds.Tables("Battery")))
            End If
            If (Not (ds.Tables("Charger")) Is Nothing) Then
                MyBase.Tables.Add(New ChargerDataTable(ds.Tables("Charger")))
            End If
            If (Not (ds.Tables("MaxData")) Is Nothing) Then
                MyBase.Tables.Add(New MaxDataDataTable(ds.Tables("MaxData")))
            End If
            If (Not (ds.Tables("TERMINATION")) Is Nothing) Then
                MyBase.Tables.Add(New TERMINATIONDataTable(ds.Tables("TERMINATION")))
            End If
            If (Not (ds.Tables("Manufacturer")) Is Nothing) Then
                MyBase.Tables.Add(New ManufacturerDataTable(ds.Tables("Manufacturer")))
            End If
            If (Not (ds.Tables("ExceptionLog")) Is Nothing) Then
                MyBase.Tables.Add(New ExceptionLogDataTable(ds.Tables("ExceptionLog")))
            End If
            If (Not (ds.Tables("ExceptionType")) Is Nothing) Then
                MyBase.Tables.Add(New ExceptionTypeDataTable(ds.Tables("ExceptionType")))
            End If
            If (Not (ds.Tables("ExceptionCategory")) Is Nothing) Then
                MyBase.Tables.Add(New ExceptionCategoryDataTable(ds.Tables("ExceptionCategory")))
            End If
            If (Not (ds.Tables("ExceptionParameter")) Is Nothing) Then
                MyBase.Tables.Add(New ExceptionParameterDataTable(ds.Tables("ExceptionParameter")))
            End If
            If (Not (ds.Tables("ExceptionParmDef")) Is Nothing) Then
                MyBase.Tables.Add(New ExceptionParmDefDataTable(ds.Tables("ExceptionParmDef")))
            End If
            If (Not (ds.Tables("lookupgrp")) Is Nothing) Then
                MyBase.Tables.Add(New lookupgrpDataTable(ds.Tables("lookupgrp")))
            End If
            If (Not (ds.Tables("ChargerModel")) Is Nothing) Then
                MyBase.Tables.Add(New ChargerModelDataTable(ds.Tables("ChargerModel")))
            End If
            If (Not (ds.Tables("Schedule")) Is Nothing) Then
                MyBase.Tables.Add(New ScheduleDataTable(ds.Tables("Schedule")))
            End If
            If (Not (ds.Tables("Shift")) Is Nothing) Then
                MyBase.Tables.Add(New ShiftDataTable(ds.Tables("Shift")))
            End If
            If (Not (ds.Tables("ShiftBreak")) Is Nothing) Then
                MyBase.Tables.Add(New ShiftBreakDataTable(ds.Tables("ShiftBreak")))
            End If
            If (Not (ds.Tables("DatabaseInfo")) Is Nothing) Then
                MyBase.Tables.Add(New DatabaseInfoDataTable(ds.Tables("DatabaseInfo")))
            End If
            If (Not (ds.Tables("LogAudit")) Is Nothing) Then
                MyBase.Tables.Add(New LogAuditDataTable(ds.Tables("LogAudit")))
            End If
            If (Not (ds.Tables("DailySummary")) Is Nothing) Then
                MyBase.Tables.Add(New DailySummaryDataTable(ds.Tables("DailySummary")))
            End If
            If (Not (ds.Tables("DailyMaxMin")) Is Nothing) Then
                MyBase.Tables.Add(New DailyMaxMinDataTable(ds.Tables("DailyMaxMin")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Battery() As BatteryDataTable
        Get
            Return Me.tableBattery
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Charger() As ChargerDataTable
        Get
            Return Me.tableCharger
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MaxData() As MaxDataDataTable
        Get
            Return Me.tableMaxData
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TERMINATION() As TERMINATIONDataTable
        Get
            Return Me.tableTERMINATION
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Manufacturer() As ManufacturerDataTable
        Get
            Return Me.tableManufacturer
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ExceptionLog() As ExceptionLogDataTable
        Get
            Return Me.tableExceptionLog
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ExceptionType() As ExceptionTypeDataTable
        Get
            Return Me.tableExceptionType
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ExceptionCategory() As ExceptionCategoryDataTable
        Get
            Return Me.tableExceptionCategory
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ExceptionParameter() As ExceptionParameterDataTable
        Get
            Return Me.tableExceptionParameter
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ExceptionParmDef() As ExceptionParmDefDataTable
        Get
            Return Me.tableExceptionParmDef
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property lookupgrp() As lookupgrpDataTable
        Get
            Return Me.tablelookupgrp
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ChargerModel() As ChargerModelDataTable
        Get
            Return Me.tableChargerModel
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Schedule() As ScheduleDataTable
        Get
            Return Me.tableSchedule
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Shift() As ShiftDataTable
        Get
            Return Me.tableShift
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ShiftBreak() As ShiftBreakDataTable
        Get
            Return Me.tableShiftBreak
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DatabaseInfo() As DatabaseInfoDataTable
        Get
            Return Me.tableDatabaseInfo
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LogAudit() As LogAuditDataTable
        Get
            Return Me.tableLogAudit
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DailySummary() As DailySummaryDataTable
        Get
            Return Me.tableDailySummary
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DailyMaxMin() As DailyMaxMinDataTable
        Get
            Return Me.tableDailyMaxMin
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As FASTWareDB = CType(MyBase.Clone,FASTWareDB)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Battery")) Is Nothing) Then
                MyBase.Tables.Add(New BatteryDataTable(ds.Tables("Battery")))
            End If
            If (Not (ds.Tables("Charger")) Is Nothing) Then
                MyBase.Tables.Add(New ChargerDataTable(ds.Tables("Charger")))
            End If
            If (Not (ds.Tables("MaxData")) Is Nothing) Then
                MyBase.Tables.Add(New MaxDataDataTable(ds.Tables("MaxData")))
            End If
            If (Not (ds.Tables("TERMINATION")) Is Nothing) Then
                MyBase.Tables.Add(New TERMINATIONDataTable(ds.Tables("TERMINATION")))
            End If
            If (Not (ds.Tables("Manufacturer")) Is Nothing) Then
                MyBase.Tables.Add(New ManufacturerDataTable(ds.Tables("Manufacturer")))
            End If
            If (Not (ds.Tables("ExceptionLog")) Is Nothing) Then
                MyBase.Tables.Add(New ExceptionLogDataTable(ds.Tables("ExceptionLog")))
            End If
            If (Not (ds.Tables("ExceptionType")) Is Nothing) Then
                MyBase.Tables.Add(New ExceptionTypeDataTable(ds.Tables("ExceptionType")))
            End If
            If (Not (ds.Tables("ExceptionCategory")) Is Nothing) Then
                MyBase.Tables.Add(New ExceptionCategoryDataTable(ds.Tables("ExceptionCategory")))
            End If
            If (Not (ds.Tables("ExceptionParameter")) Is Nothing) Then
                MyBase.Tables.Add(New ExceptionParameterDataTable(ds.Tables("ExceptionParameter")))
            End If
            If (Not (ds.Tables("ExceptionParmDef")) Is Nothing) Then
                MyBase.Tables.Add(New ExceptionParmDefDataTable(ds.Tables("ExceptionParmDef")))
            End If
            If (Not (ds.Tables("lookupgrp")) Is Nothing) Then
                MyBase.Tables.Add(New lookupgrpDataTable(ds.Tables("lookupgrp")))
            End If
            If (Not (ds.Tables("ChargerModel")) Is Nothing) Then
                MyBase.Tables.Add(New ChargerModelDataTable(ds.Tables("ChargerModel")))
            End If
            If (Not (ds.Tables("Schedule")) Is Nothing) Then
                MyBase.Tables.Add(New ScheduleDataTable(ds.Tables("Schedule")))
            End If
            If (Not (ds.Tables("Shift")) Is Nothing) Then
                MyBase.Tables.Add(New ShiftDataTable(ds.Tables("Shift")))
            End If
            If (Not (ds.Tables("ShiftBreak")) Is Nothing) Then
                MyBase.Tables.Add(New ShiftBreakDataTable(ds.Tables("ShiftBreak")))
            End If
            If (Not (ds.Tables("DatabaseInfo")) Is Nothing) Then
                MyBase.Tables.Add(New DatabaseInfoDataTable(ds.Tables("DatabaseInfo")))
            End If
            If (Not (ds.Tables("LogAudit")) Is Nothing) Then
                MyBase.Tables.Add(New LogAuditDataTable(ds.Tables("LogAudit")))
            End If
            If (Not (ds.Tables("DailySummary")) Is Nothing) Then
                MyBase.Tables.Add(New DailySummaryDataTable(ds.Tables("DailySummary")))
            End If
            If (Not (ds.Tables("DailyMaxMin")) Is Nothing) Then
                MyBase.Tables.Add(New DailyMaxMinDataTable(ds.Tables("DailyMaxMin")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableBattery = CType(MyBase.Tables("Battery"),BatteryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBattery) Is Nothing) Then
                Me.tableBattery.InitVars
            End If
        End If
        Me.tableCharger = CType(MyBase.Tables("Charger"),ChargerDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCharger) Is Nothing) Then
                Me.tableCharger.InitVars
            End If
        End If
        Me.tableMaxData = CType(MyBase.Tables("MaxData"),MaxDataDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMaxData) Is Nothing) Then
                Me.tableMaxData.InitVars
            End If
        End If
        Me.tableTERMINATION = CType(MyBase.Tables("TERMINATION"),TERMINATIONDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTERMINATION) Is Nothing) Then
                Me.tableTERMINATION.InitVars
            End If
        End If
        Me.tableManufacturer = CType(MyBase.Tables("Manufacturer"),ManufacturerDataTable)
        If (initTable = true) Then
            If (Not (Me.tableManufacturer) Is Nothing) Then
                Me.tableManufacturer.InitVars
            End If
        End If
        Me.tableExceptionLog = CType(MyBase.Tables("ExceptionLog"),ExceptionLogDataTable)
        If (initTable = true) Then
            If (Not (Me.tableExceptionLog) Is Nothing) Then
                Me.tableExceptionLog.InitVars
            End If
        End If
        Me.tableExceptionType = CType(MyBase.Tables("ExceptionType"),ExceptionTypeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableExceptionType) Is Nothing) Then
                Me.tableExceptionType.InitVars
            End If
        End If
        Me.tableExceptionCategory = CType(MyBase.Tables("ExceptionCategory"),ExceptionCategoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableExceptionCategory) Is Nothing) Then
                Me.tableExceptionCategory.InitVars
            End If
        End If
        Me.tableExceptionParameter = CType(MyBase.Tables("ExceptionParameter"),ExceptionParameterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableExceptionParameter) Is Nothing) Then
                Me.tableExceptionParameter.InitVars
            End If
        End If
        Me.tableExceptionParmDef = CType(MyBase.Tables("ExceptionParmDef"),ExceptionParmDefDataTable)
        If (initTable = true) Then
            If (Not (Me.tableExceptionParmDef) Is Nothing) Then
                Me.tableExceptionParmDef.InitVars
            End If
        End If
        Me.tablelookupgrp = CType(MyBase.Tables("lookupgrp"),lookupgrpDataTable)
        If (initTable = true) Then
            If (Not (Me.tablelookupgrp) Is Nothing) Then
                Me.tablelookupgrp.InitVars
            End If
        End If
        Me.tableChargerModel = CType(MyBase.Tables("ChargerModel"),ChargerModelDataTable)
        If (initTable = true) Then
            If (Not (Me.tableChargerModel) Is Nothing) Then
                Me.tableChargerModel.InitVars
            End If
        End If
        Me.tableSchedule = CType(MyBase.Tables("Schedule"),ScheduleDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSchedule) Is Nothing) Then
                Me.tableSchedule.InitVars
            End If
        End If
        Me.tableShift = CType(MyBase.Tables("Shift"),ShiftDataTable)
        If (initTable = true) Then
            If (Not (Me.tableShift) Is Nothing) Then
                Me.tableShift.InitVars
            End If
        End If
        Me.tableShiftBreak = CType(MyBase.Tables("ShiftBreak"),ShiftBreakDataTable)
        If (initTable = true) Then
            If (Not (Me.tableShiftBreak) Is Nothing) Then
                Me.tableShiftBreak.InitVars
            End If
        End If
        Me.tableDatabaseInfo = CType(MyBase.Tables("DatabaseInfo"),DatabaseInfoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDatabaseInfo) Is Nothing) Then
                Me.tableDatabaseInfo.InitVars
            End If
        End If
        Me.tableLogAudit = CType(MyBase.Tables("LogAudit"),LogAuditDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLogAudit) Is Nothing) Then
                Me.tableLogAudit.InitVars
            End If
        End If
        Me.tableDailySummary = CType(MyBase.Tables("DailySummary"),DailySummaryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDailySummary) Is Nothing) Then
                Me.tableDailySummary.InitVars
            End If
        End If
        Me.tableDailyMaxMin = CType(MyBase.Tables("DailyMaxMin"),DailyMaxMinDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDailyMaxMin) Is Nothing) Then
                Me.tableDailyMaxMin.InitVars
            End If
        End If
        Me.relationBatMfg = Me.Relations("BatMfg")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "FASTWareDB"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/FASTWareDB.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableBattery = New BatteryDataTable()
        MyBase.Tables.Add(Me.tableBattery)
        Me.tableCharger = New ChargerDataTable()
        MyBase.Tables.Add(Me.tableCharger)
        Me.tableMaxData = New MaxDataDataTable()
        MyBase.Tables.Add(Me.tableMaxData)
        Me.tableTERMINATION = New TERMINATIONDataTable()
        MyBase.Tables.Add(Me.tableTERMINATION)
        Me.tableManufacturer = New ManufacturerDataTable()
        MyBase.Tables.Add(Me.tableManufacturer)
        Me.tableExceptionLog = New ExceptionLogDataTable()
        MyBase.Tables.Add(Me.tableExceptionLog)
        Me.tableExceptionType = New ExceptionTypeDataTable()
        MyBase.Tables.Add(Me.tableExceptionType)
        Me.tableExceptionCategory = New ExceptionCategoryDataTable()
        MyBase.Tables.Add(Me.tableExceptionCategory)
        Me.tableExceptionParameter = New ExceptionParameterDataTable()
        MyBase.Tables.Add(Me.tableExceptionParameter)
        Me.tableExceptionParmDef = New ExceptionParmDefDataTable()
        MyBase.Tables.Add(Me.tableExceptionParmDef)
        Me.tablelookupgrp = New lookupgrpDataTable()
        MyBase.Tables.Add(Me.tablelookupgrp)
        Me.tableChargerModel = New ChargerModelDataTable()
        MyBase.Tables.Add(Me.tableChargerModel)
        Me.tableSchedule = New ScheduleDataTable()
        MyBase.Tables.Add(Me.tableSchedule)
        Me.tableShift = New ShiftDataTable()
        MyBase.Tables.Add(Me.tableShift)
        Me.tableShiftBreak = New ShiftBreakDataTable()
        MyBase.Tables.Add(Me.tableShiftBreak)
        Me.tableDatabaseInfo = New DatabaseInfoDataTable()
        MyBase.Tables.Add(Me.tableDatabaseInfo)
        Me.tableLogAudit = New LogAuditDataTable()
        MyBase.Tables.Add(Me.tableLogAudit)
        Me.tableDailySummary = New DailySummaryDataTable()
        MyBase.Tables.Add(Me.tableDailySummary)
        Me.tableDailyMaxMin = New DailyMaxMinDataTable()
        MyBase.Tables.Add(Me.tableDailyMaxMin)
        Me.relationBatMfg = New Global.System.Data.DataRelation("BatMfg", New Global.System.Data.DataColumn() {Me.tableBattery.bmColumn}, New Global.System.Data.DataColumn() {Me.tableManufacturer.CodeColumn}, false)
        Me.Relations.Add(Me.relationBatMfg)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeBattery() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCharger() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeMaxData() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTERMINATION() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeManufacturer() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeExceptionLog() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeExceptionType() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeExceptionCategory() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeExceptionParameter() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeExceptionParmDef() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializelookupgrp() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeChargerModel() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSchedule() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeShift() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeShiftBreak() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDatabaseInfo() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLogAudit() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDailySummary() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDailyMaxMin() As Boolean
        Return false
    End Function
End Class
