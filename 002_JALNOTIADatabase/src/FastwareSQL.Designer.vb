<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("FastwareSQL"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class FastwareSQL
    Inherits Global.System.Data.DataSet
    
    Private tableBattery As BatteryDataTable
    
    Private tableTERMINATION As TERMINATIONDataTable
    
    Private tableCharger As ChargerDataTable
    
    Private tableChargerModel As ChargerModelDataTable
    
    Private tableDailySummary As DailySummaryDataTable
    
    Private tableDatabaseInfo_Common As DatabaseInfo_CommonDataTable
    
    Private tableExceptionCategory As ExceptionCategoryDataTable
    
    Private tableExceptionLog As ExceptionLogDataTable
    
    Private tableExceptionParameter As ExceptionParameterDataTable
    
    Private tableLogAudit As LogAuditDataTable
    
    Private tablelookupgrp As lookupgrpDataTable
    
    Private tableManufacturer As ManufacturerDataTable
    
    Private tableSchedule As ScheduleDataTable
    
    Private tableShiftBreak As ShiftBreakDataTable
    
    Private tableShift As ShiftDataTable
    
    Private tableStartEndMaxData As StartEndMaxDataDataTable
    
    Private tableBatterySummary As BatterySummaryDataTable
    
    Private tableChargerSummary As ChargerSummaryDataTable
    
    Private tablePowerLoggerSummary As PowerLoggerSummaryDataTable
    
    Private tablePowerLoggerDetail As PowerLoggerDetailDataTable
    
    Private tablevwDailyMaxMin As vwDailyMaxMinDataTable
    
    Private tableDailyChargeSummary As DailyChargeSummaryDataTable
    
    Private tableDailyDischargeSummary As DailyDischargeSummaryDataTable
    
    Private tableDailyIdleSummary As DailyIdleSummaryDataTable
    
    Private tableDischargeProfile As DischargeProfileDataTable
    
    Private tableDischargeProfileDates As DischargeProfileDatesDataTable
    
    Private tableDatabaseInfo As DatabaseInfoDataTable
    
    Private tableExclusionList As ExclusionListDataTable
    
    Private tableInclusionList As InclusionListDataTable
    
    Private tableExceptionParmDef As ExceptionParmDefDataTable
    
    Private tableExceptionType As ExceptionTypeDataTable
    
    Private tableMaxDataExp As MaxDataExpDataTable
    
    Private tableReportData As ReportDataDataTable
    
    Private tableCycle As CycleDataTable
    
    Private tableTruck As TruckDataTable
    
    Private tableAutoLogGroup As AutoLogGroupDataTable
    
    Private tableAutoLogGroupDevices As AutoLogGroupDevicesDataTable
    
    Private tableBluetoothDevices As BluetoothDevicesDataTable
    
    Private tableDisplayTrucks As DisplayTrucksDataTable
    
    Private tableFleet_DailyActivitySlice As Fleet_DailyActivitySliceDataTable
    
    Private tableDisplayExceptions As DisplayExceptionsDataTable
    
    Private tableDisplayBatteries As DisplayBatteriesDataTable
    
    Private tableDisplayChargers As DisplayChargersDataTable
    
    Private tableDailyFinEqSummary As DailyFinEqSummaryDataTable
    
    Private tableAutoLogMessages As AutoLogMessagesDataTable
    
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
            If (Not (ds.Tables("TERMINATION")) Is Nothing) Then
                MyBase.Tables.Add(New TERMINATIONDataTable(ds.Tables("TERMINATION")))
            End If
            If (Not (ds.Tables("Charger")) Is Nothing) Then
                MyBase.Tables.Add(New ChargerDataTable(ds.Tables("Charger")))
            End If
            If (Not (ds.Tables("ChargerModel")) Is Nothing) Then
                MyBase.Tables.Add(New ChargerModelDataTable(ds.Tables("ChargerModel")))
            End If
            If (Not (ds.Tables("DailySummary")) Is Nothing) Then
                MyBase.Tables.Add(New DailySummaryDataTable(ds.Tables("DailySummary")))
            End If
            If (Not (ds.Tables("DatabaseInfo_Common")) Is Nothing) Then
                MyBase.Tables.Add(New DatabaseInfo_CommonDataTable(ds.Tables("DatabaseInfo_Common")))
            End If
            If (Not (ds.Tables("ExceptionCategory")) Is Nothing) Then
                MyBase.Tables.Add(New ExceptionCategoryDataTable(ds.Tables("ExceptionCategory")))
            End If
            If (Not (ds.Tables("ExceptionLog")) Is Nothing) Then
                MyBase.Tables.Add(New ExceptionLogDataTable(ds.Tables("ExceptionLog")))
            End If
            If (Not (ds.Tables("ExceptionParameter")) Is Nothing) Then
                MyBase.Tables.Add(New ExceptionParameterDataTable(ds.Tables("ExceptionParameter")))
            End If
            If (Not (ds.Tables("LogAudit")) Is Nothing) Then
                MyBase.Tables.Add(New LogAuditDataTable(ds.Tables("LogAudit")))
            End If
            If (Not (ds.Tables("lookupgrp")) Is Nothing) Then
                MyBase.Tables.Add(New lookupgrpDataTable(ds.Tables("lookupgrp")))
            End If
            If (Not (ds.Tables("Manufacturer")) Is Nothing) Then
                MyBase.Tables.Add(New ManufacturerDataTable(ds.Tables("Manufacturer")))
            End If
            If (Not (ds.Tables("Schedule")) Is Nothing) Then
                MyBase.Tables.Add(New ScheduleDataTable(ds.Tables("Schedule")))
            End If
            If (Not (ds.Tables("ShiftBreak")) Is Nothing) Then
                MyBase.Tables.Add(New ShiftBreakDataTable(ds.Tables("ShiftBreak")))
            End If
            If (Not (ds.Tables("Shift")) Is Nothing) Then
                MyBase.Tables.Add(New ShiftDataTable(ds.Tables("Shift")))
            End If
            If (Not (ds.Tables("StartEndMaxData")) Is Nothing) Then
                MyBase.Tables.Add(New StartEndMaxDataDataTable(ds.Tables("StartEndMaxData")))
            End If
            If (Not (ds.Tables("BatterySummary")) Is Nothing) Then
                MyBase.Tables.Add(New BatterySummaryDataTable(ds.Tables("BatterySummary")))
            End If
            If (Not (ds.Tables("ChargerSummary")) Is Nothing) Then
                MyBase.Tables.Add(New ChargerSummaryDataTable(ds.Tables("ChargerSummary")))
            End If
            If (Not (ds.Tables("PowerLoggerSummary")) Is Nothing) Then
                MyBase.Tables.Add(New PowerLoggerSummaryDataTable(ds.Tables("PowerLoggerSummary")))
            End If
            If (Not (ds.Tables("PowerLoggerDetail")) Is Nothing) Then
                MyBase.Tables.Add(New PowerLoggerDetailDataTable(ds.Tables("PowerLoggerDetail")))
            End If
            If (Not (ds.Tables("vwDailyMaxMin")) Is Nothing) Then
                MyBase.Tables.Add(New vwDailyMaxMinDataTable(ds.Tables("vwDailyMaxMin")))
            End If
            If (Not (ds.Tables("DailyChargeSummary")) Is Nothing) Then
                MyBase.Tables.Add(New DailyChargeSummaryDataTable(ds.Tables("DailyChargeSummary")))
            End If
            If (Not (ds.Tables("DailyDischargeSummary")) Is Nothing) Then
                MyBase.Tables.Add(New DailyDischargeSummaryDataTable(ds.Tables("DailyDischargeSummary")))
            End If
            If (Not (ds.Tables("DailyIdleSummary")) Is Nothing) Then
                MyBase.Tables.Add(New DailyIdleSummaryDataTable(ds.Tables("DailyIdleSummary")))
            End If
            If (Not (ds.Tables("DischargeProfile")) Is Nothing) Then
                MyBase.Tables.Add(New DischargeProfileDataTable(ds.Tables("DischargeProfile")))
            End If
            If (Not (ds.Tables("DischargeProfileDates")) Is Nothing) Then
                MyBase.Tables.Add(New DischargeProfileDatesDataTable(ds.Tables("DischargeProfileDates")))
            End If
            If (Not (ds.Tables("DatabaseInfo")) Is Nothing) Then
                MyBase.Tables.Add(New DatabaseInfoDataTable(ds.Tables("DatabaseInfo")))
            End If
            If (Not (ds.Tables("ExclusionList")) Is Nothing) Then
                MyBase.Tables.Add(New ExclusionListDataTable(ds.Tables("ExclusionList")))
            End If
            If (Not (ds.Tables("InclusionList")) Is Nothing) Then
                MyBase.Tables.Add(New InclusionListDataTable(ds.Tables("InclusionList")))
            End If
            If (Not (ds.Tables("ExceptionParmDef")) Is Nothing) Then
                MyBase.Tables.Add(New ExceptionParmDefDataTable(ds.Tables("ExceptionParmDef")))
            End If
            If (Not (ds.Tables("ExceptionType")) Is Nothing) Then
                MyBase.Tables.Add(New ExceptionTypeDataTable(ds.Tables("ExceptionType")))
            End If
            If (Not (ds.Tables("MaxDataExp")) Is Nothing) Then
                MyBase.Tables.Add(New MaxDataExpDataTable(ds.Tables("MaxDataExp")))
            End If
            If (Not (ds.Tables("ReportData")) Is Nothing) Then
                MyBase.Tables.Add(New ReportDataDataTable(ds.Tables("ReportData")))
            End If
            If (Not (ds.Tables("Cycle")) Is Nothing) Then
                MyBase.Tables.Add(New CycleDataTable(ds.Tables("Cycle")))
            End If
            If (Not (ds.Tables("Truck")) Is Nothing) Then
                MyBase.Tables.Add(New TruckDataTable(ds.Tables("Truck")))
            End If
            If (Not (ds.Tables("AutoLogGroup")) Is Nothing) Then
                MyBase.Tables.Add(New AutoLogGroupDataTable(ds.Tables("AutoLogGroup")))
            End If
            If (Not (ds.Tables("AutoLogGroupDevices")) Is Nothing) Then
                MyBase.Tables.Add(New AutoLogGroupDevicesDataTable(ds.Tables("AutoLogGroupDevices")))
            End If
            If (Not (ds.Tables("BluetoothDevices")) Is Nothing) Then
                MyBase.Tables.Add(New BluetoothDevicesDataTable(ds.Tables("BluetoothDevices")))
            End If
            If (Not (ds.Tables("DisplayTrucks")) Is Nothing) Then
                MyBase.Tables.Add(New DisplayTrucksDataTable(ds.Tables("DisplayTrucks")))
            End If
            If (Not (ds.Tables("Fleet_DailyActivitySlice")) Is Nothing) Then
                MyBase.Tables.Add(New Fleet_DailyActivitySliceDataTable(ds.Tables("Fleet_DailyActivitySlice")))
            End If
            If (Not (ds.Tables("DisplayExceptions")) Is Nothing) Then
                MyBase.Tables.Add(New DisplayExceptionsDataTable(ds.Tables("DisplayExceptions")))
            End If
            If (Not (ds.Tables("DisplayBatteries")) Is Nothing) Then
                MyBase.Tables.Add(New DisplayBatteriesDataTable(ds.Tables("DisplayBatteries")))
            End If
            If (Not (ds.Tables("DisplayChargers")) Is Nothing) Then
                MyBase.Tables.Add(New DisplayChargersDataTable(ds.Tables("DisplayChargers")))
            End If
            If (Not (ds.Tables("DailyFinEqSummary")) Is Nothing) Then
                MyBase.Tables.Add(New DailyFinEqSummaryDataTable(ds.Tables("DailyFinEqSummary")))
            End If
            If (Not (ds.Tables("AutoLogMessages")) Is Nothing) Then
                MyBase.Tables.Add(New AutoLogMessagesDataTable(ds.Tables("AutoLogMessages")))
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
    Public ReadOnly Property TERMINATION() As TERMINATIONDataTable
        Get
            Return Me.tableTERMINATION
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
    Public ReadOnly Property ChargerModel() As ChargerModelDataTable
        Get
            Return Me.tableChargerModel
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
    Public ReadOnly Property DatabaseInfo_Common() As DatabaseInfo_CommonDataTable
        Get
            Return Me.tableDatabaseInfo_Common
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
    Public ReadOnly Property ExceptionLog() As ExceptionLogDataTable
        Get
            Return Me.tableExceptionLog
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
    Public ReadOnly Property LogAudit() As LogAuditDataTable
        Get
            Return Me.tableLogAudit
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
    Public ReadOnly Property Manufacturer() As ManufacturerDataTable
        Get
            Return Me.tableManufacturer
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
    Public ReadOnly Property ShiftBreak() As ShiftBreakDataTable
        Get
            Return Me.tableShiftBreak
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
    Public ReadOnly Property StartEndMaxData() As StartEndMaxDataDataTable
        Get
            Return Me.tableStartEndMaxData
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BatterySummary() As BatterySummaryDataTable
        Get
            Return Me.tableBatterySummary
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ChargerSummary() As ChargerSummaryDataTable
        Get
            Return Me.tableChargerSummary
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PowerLoggerSummary() As PowerLoggerSummaryDataTable
        Get
            Return Me.tablePowerLoggerSummary
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PowerLoggerDetail() As PowerLoggerDetailDataTable
        Get
            Return Me.tablePowerLoggerDetail
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vwDailyMaxMin() As vwDailyMaxMinDataTable
        Get
            Return Me.tablevwDailyMaxMin
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DailyChargeSummary() As DailyChargeSummaryDataTable
        Get
            Return Me.tableDailyChargeSummary
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DailyDischargeSummary() As DailyDischargeSummaryDataTable
        Get
            Return Me.tableDailyDischargeSummary
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DailyIdleSummary() As DailyIdleSummaryDataTable
        Get
            Return Me.tableDailyIdleSummary
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DischargeProfile() As DischargeProfileDataTable
        Get
            Return Me.tableDischargeProfile
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DischargeProfileDates() As DischargeProfileDatesDataTable
        Get
            Return Me.tableDischargeProfileDates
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
    Public ReadOnly Property ExclusionList() As ExclusionListDataTable
        Get
            Return Me.tableExclusionList
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property InclusionList() As InclusionListDataTable
        Get
            Return Me.tableInclusionList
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
    Public ReadOnly Property ExceptionType() As ExceptionTypeDataTable
        Get
            Return Me.tableExceptionType
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MaxDataExp() As MaxDataExpDataTable
        Get
            Return Me.tableMaxDataExp
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReportData() As ReportDataDataTable
        Get
            Return Me.tableReportData
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Cycle() As CycleDataTable
        Get
            Return Me.tableCycle
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Truck() As TruckDataTable
        Get
            Return Me.tableTruck
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AutoLogGroup() As AutoLogGroupDataTable
        Get
            Return Me.tableAutoLogGroup
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AutoLogGroupDevices() As AutoLogGroupDevicesDataTable
        Get
            Return Me.tableAutoLogGroupDevices
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BluetoothDevices() As BluetoothDevicesDataTable
        Get
            Return Me.tableBluetoothDevices
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DisplayTrucks() As DisplayTrucksDataTable
        Get
            Return Me.tableDisplayTrucks
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Fleet_DailyActivitySlice() As Fleet_DailyActivitySliceDataTable
        Get
            Return Me.tableFleet_DailyActivitySlice
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DisplayExceptions() As DisplayExceptionsDataTable
        Get
            Return Me.tableDisplayExceptions
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DisplayBatteries() As DisplayBatteriesDataTable
        Get
            Return Me.tableDisplayBatteries
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DisplayChargers() As DisplayChargersDataTable
        Get
            Return Me.tableDisplayChargers
        End Get
    End Property
    
End Class
