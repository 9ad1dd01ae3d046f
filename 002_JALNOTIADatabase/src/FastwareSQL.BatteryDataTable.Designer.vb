Option Strict Off
Option Explicit On

Partial Public Class FastwareSQL
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDatabaseInfo_Common() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeExceptionCategory() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeExceptionLog() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeExceptionParameter() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLogAudit() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializelookupgrp() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeManufacturer() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSchedule() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeShiftBreak() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeShift() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeStartEndMaxData() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeBatterySummary() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeChargerSummary() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePowerLoggerSummary() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePowerLoggerDetail() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializevwDailyMaxMin() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDailyChargeSummary() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDailyDischargeSummary() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDailyIdleSummary() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDischargeProfile() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDischargeProfileDates() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDatabaseInfo() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeExclusionList() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeInclusionList() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeExceptionParmDef() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeExceptionType() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeMaxDataExp() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReportData() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCycle() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTruck() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAutoLogGroup() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAutoLogGroupDevices() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeBluetoothDevices() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDisplayTrucks() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFleet_DailyActivitySlice() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDisplayExceptions() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDisplayBatteries() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDisplayChargers() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDailyFinEqSummary() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAutoLogMessages() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(sender As Object, e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As FastwareSQL = New FastwareSQL()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class BatteryDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnbin As Global.System.Data.DataColumn
        
        Private columnbsn As Global.System.Data.DataColumn
        
        Private columnbmn As Global.System.Data.DataColumn
        
        Private columnbv As Global.System.Data.DataColumn
        
        Private columnbah As Global.System.Data.DataColumn
        
        Private columnbm As Global.System.Data.DataColumn
        
        Private columnbsed As Global.System.Data.DataColumn
        
        Private columnlookupgrp As Global.System.Data.DataColumn
        
        Private columnreportlvl As Global.System.Data.DataColumn
        
        Private columntagname As Global.System.Data.DataColumn
        
        Private columnlongname As Global.System.Data.DataColumn
        
        Private columnInfoID As Global.System.Data.DataColumn
        
        Private columnScheduleID As Global.System.Data.DataColumn
        
        Private columnPL_Data As Global.System.Data.DataColumn
        
        Private columnPL_Data_Version As Global.System.Data.DataColumn
        
        Private columnPL_BatteryType As Global.System.Data.DataColumn
        
        Private columnPL_CableConfiguration As Global.System.Data.DataColumn
        
        Private columnPL_TruckName As Global.System.Data.DataColumn
        
        Private columnPL_TruckType As Global.System.Data.DataColumn
        
        Private columnPL_Tag As Global.System.Data.DataColumn
        
        Private columnPL_BluetoothMAC As Global.System.Data.DataColumn
        
        Private columnPL_StartingCycles As Global.System.Data.DataColumn
        
        Private columnPL_StartingAHRs As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Battery"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(table As Global.System.Data.DataTable)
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
        Protected Sub New(info As Global.System.Runtime.Serialization.SerializationInfo, context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property binColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnbin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bsnColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnbsn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bmnColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnbmn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bvColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnbv
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bahColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnbah
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bmColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnbm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property bsedColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnbsed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lookupgrpColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnlookupgrp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property reportlvlColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnreportlvl
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tagnameColumn As Global.System.Data.DataColumn
            Get
                Return Me.columntagname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property longnameColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnlongname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InfoIDColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnInfoID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ScheduleIDColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnScheduleID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PL_DataColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnPL_Data
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PL_Data_VersionColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnPL_Data_Version
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PL_BatteryTypeColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnPL_BatteryType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PL_CableConfigurationColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnPL_CableConfiguration
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PL_TruckNameColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnPL_TruckName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PL_TruckTypeColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnPL_TruckType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PL_TagColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnPL_Tag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PL_BluetoothMACColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnPL_BluetoothMAC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PL_StartingCyclesColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnPL_StartingCycles
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PL_StartingAHRsColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnPL_StartingAHRs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(index As Integer) As BatteryRow
            Get
                Return CType(Me.Rows(index),BatteryRow)
            End Get
        End Property
        
        Public Event BatteryRowChanging As BatteryRowChangeEventHandler
        
        Public Event BatteryRowChanged As BatteryRowChangeEventHandler
        
        Public Event BatteryRowDeleting As BatteryRowChangeEventHandler
        
        Public Event BatteryRowDeleted As BatteryRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddBatteryRow(row As BatteryRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddBatteryRow( _
                    bin As String,  _
                    bsn As String,  _
                    bmn As String,  _
                    bv As Integer,  _
                    bah As Integer,  _
                    bm As Integer,  _
                    bsed As String,  _
                    lookupgrp As Integer,  _
                    reportlvl As Integer,  _
                    tagname As String,  _
                    longname As String,  _
                    InfoID As Integer,  _
                    ScheduleID As Integer,  _
                    PL_Data As Boolean,  _
                    PL_Data_Version As Integer,  _
                    PL_BatteryType As Integer,  _
                    PL_CableConfiguration As Integer,  _
                    PL_TruckName As String,  _
                    PL_TruckType As String,  _
                    PL_Tag As String,  _
                    PL_BluetoothMAC As String,  _
                    PL_StartingCycles As Integer,  _
                    PL_StartingAHRs As Integer) As BatteryRow
            Dim rowBatteryRow As BatteryRow = CType(Me.NewRow,BatteryRow)
            Dim columnValuesArray() As Object = New Object() {bin, bsn, bmn, bv, bah, bm, bsed, lookupgrp, reportlvl, tagname, longname, InfoID, ScheduleID, PL_Data, PL_Data_Version, PL_BatteryType, PL_CableConfiguration, PL_TruckName, PL_TruckType, PL_Tag, PL_BluetoothMAC, PL_StartingCycles, PL_StartingAHRs}
            rowBatteryRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBatteryRow)
            Return rowBatteryRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBybin(bin As String) As BatteryRow
            Return CType(Me.Rows.Find(New Object() {bin}),BatteryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BatteryDataTable = CType(MyBase.Clone,BatteryDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BatteryDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnbin = MyBase.Columns("bin")
            Me.columnbsn = MyBase.Columns("bsn")
            Me.columnbmn = MyBase.Columns("bmn")
            Me.columnbv = MyBase.Columns("bv")
            Me.columnbah = MyBase.Columns("bah")
            Me.columnbm = MyBase.Columns("bm")
            Me.columnbsed = MyBase.Columns("bsed")
            Me.columnlookupgrp = MyBase.Columns("lookupgrp")
            Me.columnreportlvl = MyBase.Columns("reportlvl")
            Me.columntagname = MyBase.Columns("tagname")
            Me.columnlongname = MyBase.Columns("longname")
            Me.columnInfoID = MyBase.Columns("InfoID")
            Me.columnScheduleID = MyBase.Columns("ScheduleID")
            Me.columnPL_Data = MyBase.Columns("PL_Data")
            Me.columnPL_Data_Version = MyBase.Columns("PL_Data_Version")
            Me.columnPL_BatteryType = MyBase.Columns("PL_BatteryType")
            Me.columnPL_CableConfiguration = MyBase.Columns("PL_CableConfiguration")
            Me.columnPL_TruckName = MyBase.Columns("PL_TruckName")
            Me.columnPL_TruckType = MyBase.Columns("PL_TruckType")
            Me.columnPL_Tag = MyBase.Columns("PL_Tag")
            Me.columnPL_BluetoothMAC = MyBase.Columns("PL_BluetoothMAC")
            Me.columnPL_StartingCycles = MyBase.Columns("PL_StartingCycles")
            Me.columnPL_StartingAHRs = MyBase.Columns("PL_StartingAHRs")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnbin = New Global.System.Data.DataColumn("bin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbin)
            Me.columnbsn = New Global.System.Data.DataColumn("bsn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbsn)
            Me.columnbmn = New Global.System.Data.DataColumn("bmn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbmn)
            Me.columnbv = New Global.System.Data.DataColumn("bv", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbv)
            Me.columnbah = New Global.System.Data.DataColumn("bah", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbah)
            Me.columnbm = New Global.System.Data.DataColumn("bm", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbm)
            Me.columnbsed = New Global.System.Data.DataColumn("bsed", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbsed)
            Me.columnlookupgrp = New Global.System.Data.DataColumn("lookupgrp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlookupgrp)
            Me.columnreportlvl = New Global.System.Data.DataColumn("reportlvl", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnreportlvl)
            Me.columntagname = New Global.System.Data.DataColumn("tagname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntagname)
            Me.columnlongname = New Global.System.Data.DataColumn("longname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlongname)
            Me.columnInfoID = New Global.System.Data.DataColumn("InfoID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInfoID)
            Me.columnScheduleID = New Global.System.Data.DataColumn("ScheduleID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScheduleID)
            Me.columnPL_Data = New Global.System.Data.DataColumn("PL_Data", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPL_Data)
            Me.columnPL_Data_Version = New Global.System.Data.DataColumn("PL_Data_Version", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPL_Data_Version)
            Me.columnPL_BatteryType = New Global.System.Data.DataColumn("PL_BatteryType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPL_BatteryType)
            Me.columnPL_CableConfiguration = New Global.System.Data.DataColumn("PL_CableConfiguration", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPL_CableConfiguration)
            Me.columnPL_TruckName = New Global.System.Data.DataColumn("PL_TruckName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPL_TruckName)
            Me.columnPL_TruckType = New Global.System.Data.DataColumn("PL_TruckType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPL_TruckType)
            Me.columnPL_Tag = New Global.System.Data.DataColumn("PL_Tag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPL_Tag)
            Me.columnPL_BluetoothMAC = New Global.System.Data.DataColumn("PL_BluetoothMAC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPL_BluetoothMAC)
            Me.columnPL_StartingCycles = New Global.System.Data.DataColumn("PL_StartingCycles", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPL_StartingCycles)
            Me.columnPL_StartingAHRs = New Global.System.Data.DataColumn("PL_StartingAHRs", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPL_StartingAHRs)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnbin}, true))
            Me.columnbin.AllowDBNull = false
            Me.columnbin.Unique = true
            Me.columnbin.MaxLength = 10
            Me.columnbsn.MaxLength = 10
            Me.columnbmn.MaxLength = 8
            Me.columnbsed.MaxLength = 6
            Me.columntagname.MaxLength = 20
            Me.columnlongname.MaxLength = 80
            Me.columnPL_Data.AllowDBNull = false
            Me.columnPL_Data_Version.AllowDBNull = false
            Me.columnPL_BatteryType.AllowDBNull = false
            Me.columnPL_CableConfiguration.AllowDBNull = false
            Me.columnPL_TruckName.AllowDBNull = false
            Me.columnPL_TruckName.MaxLength = 10
            Me.columnPL_TruckType.AllowDBNull = false
            Me.columnPL_TruckType.MaxLength = 10
            Me.columnPL_Tag.AllowDBNull = false
            Me.columnPL_Tag.MaxLength = 64
            Me.columnPL_BluetoothMAC.AllowDBNull = false
            Me.columnPL_BluetoothMAC.MaxLength = 17
            Me.columnPL_StartingCycles.AllowDBNull = false
            Me.columnPL_StartingAHRs.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewBatteryRow() As BatteryRow
            Return CType(Me.NewRow,BatteryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BatteryRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BatteryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.BatteryRowChangedEvent) Is Nothing) Then
                RaiseEvent BatteryRowChanged(Me, New BatteryRowChangeEvent(CType(e.Row,BatteryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.BatteryRowChangingEvent) Is Nothing) Then
                RaiseEvent BatteryRowChanging(Me, New BatteryRowChangeEvent(CType(e.Row,BatteryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.BatteryRowDeletedEvent) Is Nothing) Then
                RaiseEvent BatteryRowDeleted(Me, New BatteryRowChangeEvent(CType(e.Row,BatteryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.BatteryRowDeletingEvent) Is Nothing) Then
                RaiseEvent BatteryRowDeleting(Me, New BatteryRowChangeEvent(CType(e.Row,BatteryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveBatteryRow(row As BatteryRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
