Partial Public Class FastwareSQL
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DailyFinEqSummary() As DailyFinEqSummaryDataTable
        Get
            Return Me.tableDailyFinEqSummary
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AutoLogMessages() As AutoLogMessagesDataTable
        Get
            Return Me.tableAutoLogMessages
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
        Dim cln As FastwareSQL = CType(MyBase.Clone,FastwareSQL)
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
        Me.tableTERMINATION = CType(MyBase.Tables("TERMINATION"),TERMINATIONDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTERMINATION) Is Nothing) Then
                Me.tableTERMINATION.InitVars
            End If
        End If
        Me.tableCharger = CType(MyBase.Tables("Charger"),ChargerDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCharger) Is Nothing) Then
                Me.tableCharger.InitVars
            End If
        End If
        Me.tableChargerModel = CType(MyBase.Tables("ChargerModel"),ChargerModelDataTable)
        If (initTable = true) Then
            If (Not (Me.tableChargerModel) Is Nothing) Then
                Me.tableChargerModel.InitVars
            End If
        End If
        Me.tableDailySummary = CType(MyBase.Tables("DailySummary"),DailySummaryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDailySummary) Is Nothing) Then
                Me.tableDailySummary.InitVars
            End If
        End If
        Me.tableDatabaseInfo_Common = CType(MyBase.Tables("DatabaseInfo_Common"),DatabaseInfo_CommonDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDatabaseInfo_Common) Is Nothing) Then
                Me.tableDatabaseInfo_Common.InitVars
            End If
        End If
        Me.tableExceptionCategory = CType(MyBase.Tables("ExceptionCategory"),ExceptionCategoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableExceptionCategory) Is Nothing) Then
                Me.tableExceptionCategory.InitVars
            End If
        End If
        Me.tableExceptionLog = CType(MyBase.Tables("ExceptionLog"),ExceptionLogDataTable)
        If (initTable = true) Then
            If (Not (Me.tableExceptionLog) Is Nothing) Then
                Me.tableExceptionLog.InitVars
            End If
        End If
        Me.tableExceptionParameter = CType(MyBase.Tables("ExceptionParameter"),ExceptionParameterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableExceptionParameter) Is Nothing) Then
                Me.tableExceptionParameter.InitVars
            End If
        End If
        Me.tableLogAudit = CType(MyBase.Tables("LogAudit"),LogAuditDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLogAudit) Is Nothing) Then
                Me.tableLogAudit.InitVars
            End If
        End If
        Me.tablelookupgrp = CType(MyBase.Tables("lookupgrp"),lookupgrpDataTable)
        If (initTable = true) Then
            If (Not (Me.tablelookupgrp) Is Nothing) Then
                Me.tablelookupgrp.InitVars
            End If
        End If
        Me.tableManufacturer = CType(MyBase.Tables("Manufacturer"),ManufacturerDataTable)
        If (initTable = true) Then
            If (Not (Me.tableManufacturer) Is Nothing) Then
                Me.tableManufacturer.InitVars
            End If
        End If
        Me.tableSchedule = CType(MyBase.Tables("Schedule"),ScheduleDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSchedule) Is Nothing) Then
                Me.tableSchedule.InitVars
            End If
        End If
        Me.tableShiftBreak = CType(MyBase.Tables("ShiftBreak"),ShiftBreakDataTable)
        If (initTable = true) Then
            If (Not (Me.tableShiftBreak) Is Nothing) Then
                Me.tableShiftBreak.InitVars
            End If
        End If
        Me.tableShift = CType(MyBase.Tables("Shift"),ShiftDataTable)
        If (initTable = true) Then
            If (Not (Me.tableShift) Is Nothing) Then
                Me.tableShift.InitVars
            End If
        End If
        Me.tableStartEndMaxData = CType(MyBase.Tables("StartEndMaxData"),StartEndMaxDataDataTable)
        If (initTable = true) Then
            If (Not (Me.tableStartEndMaxData) Is Nothing) Then
                Me.tableStartEndMaxData.InitVars
            End If
        End If
        Me.tableBatterySummary = CType(MyBase.Tables("BatterySummary"),BatterySummaryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBatterySummary) Is Nothing) Then
                Me.tableBatterySummary.InitVars
            End If
        End If
        Me.tableChargerSummary = CType(MyBase.Tables("ChargerSummary"),ChargerSummaryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableChargerSummary) Is Nothing) Then
                Me.tableChargerSummary.InitVars
            End If
        End If
        Me.tablePowerLoggerSummary = CType(MyBase.Tables("PowerLoggerSummary"),PowerLoggerSummaryDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePowerLoggerSummary) Is Nothing) Then
                Me.tablePowerLoggerSummary.InitVars
            End If
        End If
        Me.tablePowerLoggerDetail = CType(MyBase.Tables("PowerLoggerDetail"),PowerLoggerDetailDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePowerLoggerDetail) Is Nothing) Then
                Me.tablePowerLoggerDetail.InitVars
            End If
        End If
        Me.tablevwDailyMaxMin = CType(MyBase.Tables("vwDailyMaxMin"),vwDailyMaxMinDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevwDailyMaxMin) Is Nothing) Then
                Me.tablevwDailyMaxMin.InitVars
            End If
        End If
        Me.tableDailyChargeSummary = CType(MyBase.Tables("DailyChargeSummary"),DailyChargeSummaryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDailyChargeSummary) Is Nothing) Then
                Me.tableDailyChargeSummary.InitVars
            End If
        End If
        Me.tableDailyDischargeSummary = CType(MyBase.Tables("DailyDischargeSummary"),DailyDischargeSummaryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDailyDischargeSummary) Is Nothing) Then
                Me.tableDailyDischargeSummary.InitVars
            End If
        End If
        Me.tableDailyIdleSummary = CType(MyBase.Tables("DailyIdleSummary"),DailyIdleSummaryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDailyIdleSummary) Is Nothing) Then
                Me.tableDailyIdleSummary.InitVars
            End If
        End If
        Me.tableDischargeProfile = CType(MyBase.Tables("DischargeProfile"),DischargeProfileDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDischargeProfile) Is Nothing) Then
                Me.tableDischargeProfile.InitVars
            End If
        End If
        Me.tableDischargeProfileDates = CType(MyBase.Tables("DischargeProfileDates"),DischargeProfileDatesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDischargeProfileDates) Is Nothing) Then
                Me.tableDischargeProfileDates.InitVars
            End If
        End If
        Me.tableDatabaseInfo = CType(MyBase.Tables("DatabaseInfo"),DatabaseInfoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDatabaseInfo) Is Nothing) Then
                Me.tableDatabaseInfo.InitVars
            End If
        End If
        Me.tableExclusionList = CType(MyBase.Tables("ExclusionList"),ExclusionListDataTable)
        If (initTable = true) Then
            If (Not (Me.tableExclusionList) Is Nothing) Then
                Me.tableExclusionList.InitVars
            End If
        End If
        Me.tableInclusionList = CType(MyBase.Tables("InclusionList"),InclusionListDataTable)
        If (initTable = true) Then
            If (Not (Me.tableInclusionList) Is Nothing) Then
                Me.tableInclusionList.InitVars
            End If
        End If
        Me.tableExceptionParmDef = CType(MyBase.Tables("ExceptionParmDef"),ExceptionParmDefDataTable)
        If (initTable = true) Then
            If (Not (Me.tableExceptionParmDef) Is Nothing) Then
                Me.tableExceptionParmDef.InitVars
            End If
        End If
        Me.tableExceptionType = CType(MyBase.Tables("ExceptionType"),ExceptionTypeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableExceptionType) Is Nothing) Then
                Me.tableExceptionType.InitVars
            End If
        End If
        Me.tableMaxDataExp = CType(MyBase.Tables("MaxDataExp"),MaxDataExpDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMaxDataExp) Is Nothing) Then
                Me.tableMaxDataExp.InitVars
            End If
        End If
        Me.tableReportData = CType(MyBase.Tables("ReportData"),ReportDataDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReportData) Is Nothing) Then
                Me.tableReportData.InitVars
            End If
        End If
        Me.tableCycle = CType(MyBase.Tables("Cycle"),CycleDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCycle) Is Nothing) Then
                Me.tableCycle.InitVars
            End If
        End If
        Me.tableTruck = CType(MyBase.Tables("Truck"),TruckDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTruck) Is Nothing) Then
                Me.tableTruck.InitVars
            End If
        End If
        Me.tableAutoLogGroup = CType(MyBase.Tables("AutoLogGroup"),AutoLogGroupDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAutoLogGroup) Is Nothing) Then
                Me.tableAutoLogGroup.InitVars
            End If
        End If
        Me.tableAutoLogGroupDevices = CType(MyBase.Tables("AutoLogGroupDevices"),AutoLogGroupDevicesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAutoLogGroupDevices) Is Nothing) Then
                Me.tableAutoLogGroupDevices.InitVars
            End If
        End If
        Me.tableBluetoothDevices = CType(MyBase.Tables("BluetoothDevices"),BluetoothDevicesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBluetoothDevices) Is Nothing) Then
                Me.tableBluetoothDevices.InitVars
            End If
        End If
        Me.tableDisplayTrucks = CType(MyBase.Tables("DisplayTrucks"),DisplayTrucksDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDisplayTrucks) Is Nothing) Then
                Me.tableDisplayTrucks.InitVars
            End If
        End If
        Me.tableFleet_DailyActivitySlice = CType(MyBase.Tables("Fleet_DailyActivitySlice"),Fleet_DailyActivitySliceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFleet_DailyActivitySlice) Is Nothing) Then
                Me.tableFleet_DailyActivitySlice.InitVars
            End If
        End If
        Me.tableDisplayExceptions = CType(MyBase.Tables("DisplayExceptions"),DisplayExceptionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDisplayExceptions) Is Nothing) Then
                Me.tableDisplayExceptions.InitVars
            End If
        End If
        Me.tableDisplayBatteries = CType(MyBase.Tables("DisplayBatteries"),DisplayBatteriesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDisplayBatteries) Is Nothing) Then
                Me.tableDisplayBatteries.InitVars
            End If
        End If
        Me.tableDisplayChargers = CType(MyBase.Tables("DisplayChargers"),DisplayChargersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDisplayChargers) Is Nothing) Then
                Me.tableDisplayChargers.InitVars
            End If
        End If
        Me.tableDailyFinEqSummary = CType(MyBase.Tables("DailyFinEqSummary"),DailyFinEqSummaryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDailyFinEqSummary) Is Nothing) Then
                Me.tableDailyFinEqSummary.InitVars
            End If
        End If
        Me.tableAutoLogMessages = CType(MyBase.Tables("AutoLogMessages"),AutoLogMessagesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAutoLogMessages) Is Nothing) Then
                Me.tableAutoLogMessages.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "FastwareSQL"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/FastwareSQL.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableBattery = New BatteryDataTable()
        MyBase.Tables.Add(Me.tableBattery)
        Me.tableTERMINATION = New TERMINATIONDataTable()
        MyBase.Tables.Add(Me.tableTERMINATION)
        Me.tableCharger = New ChargerDataTable()
        MyBase.Tables.Add(Me.tableCharger)
        Me.tableChargerModel = New ChargerModelDataTable()
        MyBase.Tables.Add(Me.tableChargerModel)
        Me.tableDailySummary = New DailySummaryDataTable()
        MyBase.Tables.Add(Me.tableDailySummary)
        Me.tableDatabaseInfo_Common = New DatabaseInfo_CommonDataTable()
        MyBase.Tables.Add(Me.tableDatabaseInfo_Common)
        Me.tableExceptionCategory = New ExceptionCategoryDataTable()
        MyBase.Tables.Add(Me.tableExceptionCategory)
        Me.tableExceptionLog = New ExceptionLogDataTable()
        MyBase.Tables.Add(Me.tableExceptionLog)
        Me.tableExceptionParameter = New ExceptionParameterDataTable()
        MyBase.Tables.Add(Me.tableExceptionParameter)
        Me.tableLogAudit = New LogAuditDataTable()
        MyBase.Tables.Add(Me.tableLogAudit)
        Me.tablelookupgrp = New lookupgrpDataTable()
        MyBase.Tables.Add(Me.tablelookupgrp)
        Me.tableManufacturer = New ManufacturerDataTable()
        MyBase.Tables.Add(Me.tableManufacturer)
        Me.tableSchedule = New ScheduleDataTable()
        MyBase.Tables.Add(Me.tableSchedule)
        Me.tableShiftBreak = New ShiftBreakDataTable()
        MyBase.Tables.Add(Me.tableShiftBreak)
        Me.tableShift = New ShiftDataTable()
        MyBase.Tables.Add(Me.tableShift)
        Me.tableStartEndMaxData = New StartEndMaxDataDataTable()
        MyBase.Tables.Add(Me.tableStartEndMaxData)
        Me.tableBatterySummary = New BatterySummaryDataTable()
        MyBase.Tables.Add(Me.tableBatterySummary)
        Me.tableChargerSummary = New ChargerSummaryDataTable()
        MyBase.Tables.Add(Me.tableChargerSummary)
        Me.tablePowerLoggerSummary = New PowerLoggerSummaryDataTable()
        MyBase.Tables.Add(Me.tablePowerLoggerSummary)
        Me.tablePowerLoggerDetail = New PowerLoggerDetailDataTable()
        MyBase.Tables.Add(Me.tablePowerLoggerDetail)
        Me.tablevwDailyMaxMin = New vwDailyMaxMinDataTable()
        MyBase.Tables.Add(Me.tablevwDailyMaxMin)
        Me.tableDailyChargeSummary = New DailyChargeSummaryDataTable()
        MyBase.Tables.Add(Me.tableDailyChargeSummary)
        Me.tableDailyDischargeSummary = New DailyDischargeSummaryDataTable()
        MyBase.Tables.Add(Me.tableDailyDischargeSummary)
        Me.tableDailyIdleSummary = New DailyIdleSummaryDataTable()
        MyBase.Tables.Add(Me.tableDailyIdleSummary)
        Me.tableDischargeProfile = New DischargeProfileDataTable()
        MyBase.Tables.Add(Me.tableDischargeProfile)
        Me.tableDischargeProfileDates = New DischargeProfileDatesDataTable()
        MyBase.Tables.Add(Me.tableDischargeProfileDates)
        Me.tableDatabaseInfo = New DatabaseInfoDataTable()
        MyBase.Tables.Add(Me.tableDatabaseInfo)
        Me.tableExclusionList = New ExclusionListDataTable()
        MyBase.Tables.Add(Me.tableExclusionList)
        Me.tableInclusionList = New InclusionListDataTable()
        MyBase.Tables.Add(Me.tableInclusionList)
        Me.tableExceptionParmDef = New ExceptionParmDefDataTable()
        MyBase.Tables.Add(Me.tableExceptionParmDef)
        Me.tableExceptionType = New ExceptionTypeDataTable()
        MyBase.Tables.Add(Me.tableExceptionType)
        Me.tableMaxDataExp = New MaxDataExpDataTable()
        MyBase.Tables.Add(Me.tableMaxDataExp)
        Me.tableReportData = New ReportDataDataTable()
        MyBase.Tables.Add(Me.tableReportData)
        Me.tableCycle = New CycleDataTable()
        MyBase.Tables.Add(Me.tableCycle)
        Me.tableTruck = New TruckDataTable()
        MyBase.Tables.Add(Me.tableTruck)
        Me.tableAutoLogGroup = New AutoLogGroupDataTable()
        MyBase.Tables.Add(Me.tableAutoLogGroup)
        Me.tableAutoLogGroupDevices = New AutoLogGroupDevicesDataTable()
        MyBase.Tables.Add(Me.tableAutoLogGroupDevices)
        Me.tableBluetoothDevices = New BluetoothDevicesDataTable()
        MyBase.Tables.Add(Me.tableBluetoothDevices)
        Me.tableDisplayTrucks = New DisplayTrucksDataTable()
        MyBase.Tables.Add(Me.tableDisplayTrucks)
        Me.tableFleet_DailyActivitySlice = New Fleet_DailyActivitySliceDataTable()
        MyBase.Tables.Add(Me.tableFleet_DailyActivitySlice)
        Me.tableDisplayExceptions = New DisplayExceptionsDataTable()
        MyBase.Tables.Add(Me.tableDisplayExceptions)
        Me.tableDisplayBatteries = New DisplayBatteriesDataTable()
        MyBase.Tables.Add(Me.tableDisplayBatteries)
        Me.tableDisplayChargers = New DisplayChargersDataTable()
        MyBase.Tables.Add(Me.tableDisplayChargers)
        Me.tableDailyFinEqSummary = New DailyFinEqSummaryDataTable()
        MyBase.Tables.Add(Me.tableDailyFinEqSummary)
        Me.tableAutoLogMessages = New AutoLogMessagesDataTable()
        MyBase.Tables.Add(Me.tableAutoLogMessages)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeBattery() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTERMINATION() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCharger() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeChargerModel() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDailySummary() As Boolean
        Return false
    End Function
    
End Class
