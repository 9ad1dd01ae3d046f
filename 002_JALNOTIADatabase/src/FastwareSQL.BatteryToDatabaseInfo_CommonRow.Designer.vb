Partial Public Class FastwareSQL
    Inherits Global.System.Data.DataSet
    
    Partial Public Class BatteryRow
        Inherits Global.System.Data.DataRow
        
        Public Sub Initialize()
            Me.bin = System.String.Empty
            Me.bsn = System.String.Empty
            Me.bmn = System.String.Empty
            Me.bv = CType(0,Integer)
            Me.bah = CType(0,Integer)
            Me.bm = CType(0,Integer)
            Me.bsed = CType("000000",String)
            Me.lookupgrp = CType(0,Integer)
            Me.reportlvl = CType(0,Integer)
            Me.tagname = System.String.Empty
            Me.longname = System.String.Empty
            Me.InfoID = CType(1,Integer)
            Me.ScheduleID = CType(0,Integer)
            Me.PL_Data = CType(false,Boolean)
            Me.PL_Data_Version = CType(-1,Integer)
            Me.PL_BatteryType = CType(0,Integer)
            Me.PL_CableConfiguration = CType(0,Integer)
            Me.PL_TruckName = System.String.Empty
            Me.PL_TruckType = System.String.Empty
            Me.PL_Tag = System.String.Empty
            Me.PL_BluetoothMAC = System.String.Empty
            Me.PL_StartingCycles = CType(0,Integer)
            Me.PL_StartingAHRs = CType(0,Integer)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class TERMINATIONRow
        Inherits Global.System.Data.DataRow
        
        Private tableTERMINATION As TERMINATIONDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTERMINATION = CType(Me.Table,TERMINATIONDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Code() As Integer
            Get
                Return CType(Me(Me.tableTERMINATION.CodeColumn),Integer)
            End Get
            Set
                Me(Me.tableTERMINATION.CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Reason() As String
            Get
                Return CType(Me(Me.tableTERMINATION.ReasonColumn),String)
            End Get
            Set
                Me(Me.tableTERMINATION.ReasonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsError() As Boolean
            Get
                Return CType(Me(Me.tableTERMINATION.IsErrorColumn),Boolean)
            End Get
            Set
                Me(Me.tableTERMINATION.IsErrorColumn) = value
            End Set
        End Property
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property longname() As String
            Get
                Try 
                    Return CType(Me(Me.tableCharger.longnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'longname' in table 'Charger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCharger.longnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InfoID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCharger.InfoIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InfoID' in table 'Charger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCharger.InfoIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BluetoothAddress() As String
            Get
                Return CType(Me(Me.tableCharger.BluetoothAddressColumn),String)
            End Get
            Set
                Me(Me.tableCharger.BluetoothAddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscfvNull() As Boolean
            Return Me.IsNull(Me.tableCharger.cfvColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcfvNull()
            Me(Me.tableCharger.cfvColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscmnNull() As Boolean
            Return Me.IsNull(Me.tableCharger.cmnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcmnNull()
            Me(Me.tableCharger.cmnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslookupgrpNull() As Boolean
            Return Me.IsNull(Me.tableCharger.lookupgrpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlookupgrpNull()
            Me(Me.tableCharger.lookupgrpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsreportlvlNull() As Boolean
            Return Me.IsNull(Me.tableCharger.reportlvlColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetreportlvlNull()
            Me(Me.tableCharger.reportlvlColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstagnameNull() As Boolean
            Return Me.IsNull(Me.tableCharger.tagnameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettagnameNull()
            Me(Me.tableCharger.tagnameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslongnameNull() As Boolean
            Return Me.IsNull(Me.tableCharger.longnameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlongnameNull()
            Me(Me.tableCharger.longnameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInfoIDNull() As Boolean
            Return Me.IsNull(Me.tableCharger.InfoIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInfoIDNull()
            Me(Me.tableCharger.InfoIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub Initialize()
            Me.cid = System.String.Empty
            Me.cfv = System.String.Empty
            Me.cmn = CType(0,Integer)
            Me.lookupgrp = CType(0,Integer)
            Me.reportlvl = CType(0,Integer)
            Me.tagname = System.String.Empty
            Me.longname = System.String.Empty
            Me.InfoID = CType(1,Integer)
            Me.BluetoothAddress = System.String.Empty
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ChargerModelRow
        Inherits Global.System.Data.DataRow
        
        Private tableChargerModel As ChargerModelDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableChargerModel = CType(Me.Table,ChargerModelDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cmn() As Integer
            Get
                Return CType(Me(Me.tableChargerModel.cmnColumn),Integer)
            End Get
            Set
                Me(Me.tableChargerModel.cmnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Model() As String
            Get
                Return CType(Me(Me.tableChargerModel.ModelColumn),String)
            End Get
            Set
                Me(Me.tableChargerModel.ModelColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DailySummaryRow
        Inherits Global.System.Data.DataRow
        
        Private tableDailySummary As DailySummaryDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDailySummary = CType(Me.Table,DailySummaryDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bin() As String
            Get
                Try 
                    Return CType(Me(Me.tableDailySummary.binColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bin' in table 'DailySummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailySummary.binColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cd() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDailySummary.cdColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cd' in table 'DailySummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailySummary.cdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AHRTotal() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailySummary.AHRTotalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AHRTotal' in table 'DailySummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailySummary.AHRTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PlugInTotal() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailySummary.PlugInTotalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PlugInTotal' in table 'DailySummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailySummary.PlugInTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DischargeAHRTotal() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailySummary.DischargeAHRTotalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DischargeAHRTotal' in table 'DailySummary' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableDailySummary.DischargeAHRTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ChargeTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailySummary.ChargeTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChargeTime' in table 'DailySummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailySummary.ChargeTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DischargeTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailySummary.DischargeTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DischargeTime' in table 'DailySummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailySummary.DischargeTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdleTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailySummary.IdleTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IdleTime' in table 'DailySummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailySummary.IdleTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxTemp() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailySummary.MaxTempColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxTemp' in table 'DailySummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailySummary.MaxTempColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinTemp() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailySummary.MinTempColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinTemp' in table 'DailySummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailySummary.MinTempColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxVoltage() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDailySummary.MaxVoltageColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxVoltage' in table 'DailySummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailySummary.MaxVoltageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinVoltage() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDailySummary.MinVoltageColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinVoltage' in table 'DailySummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailySummary.MinVoltageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxSOC() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailySummary.MaxSOCColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxSOC' in table 'DailySummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailySummary.MaxSOCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinSOC() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailySummary.MinSOCColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinSOC' in table 'DailySummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailySummary.MinSOCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbinNull() As Boolean
            Return Me.IsNull(Me.tableDailySummary.binColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbinNull()
            Me(Me.tableDailySummary.binColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscdNull() As Boolean
            Return Me.IsNull(Me.tableDailySummary.cdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcdNull()
            Me(Me.tableDailySummary.cdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAHRTotalNull() As Boolean
            Return Me.IsNull(Me.tableDailySummary.AHRTotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAHRTotalNull()
            Me(Me.tableDailySummary.AHRTotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPlugInTotalNull() As Boolean
            Return Me.IsNull(Me.tableDailySummary.PlugInTotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPlugInTotalNull()
            Me(Me.tableDailySummary.PlugInTotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDischargeAHRTotalNull() As Boolean
            Return Me.IsNull(Me.tableDailySummary.DischargeAHRTotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDischargeAHRTotalNull()
            Me(Me.tableDailySummary.DischargeAHRTotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsChargeTimeNull() As Boolean
            Return Me.IsNull(Me.tableDailySummary.ChargeTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetChargeTimeNull()
            Me(Me.tableDailySummary.ChargeTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDischargeTimeNull() As Boolean
            Return Me.IsNull(Me.tableDailySummary.DischargeTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDischargeTimeNull()
            Me(Me.tableDailySummary.DischargeTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIdleTimeNull() As Boolean
            Return Me.IsNull(Me.tableDailySummary.IdleTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIdleTimeNull()
            Me(Me.tableDailySummary.IdleTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxTempNull() As Boolean
            Return Me.IsNull(Me.tableDailySummary.MaxTempColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxTempNull()
            Me(Me.tableDailySummary.MaxTempColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinTempNull() As Boolean
            Return Me.IsNull(Me.tableDailySummary.MinTempColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinTempNull()
            Me(Me.tableDailySummary.MinTempColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxVoltageNull() As Boolean
            Return Me.IsNull(Me.tableDailySummary.MaxVoltageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxVoltageNull()
            Me(Me.tableDailySummary.MaxVoltageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinVoltageNull() As Boolean
            Return Me.IsNull(Me.tableDailySummary.MinVoltageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinVoltageNull()
            Me(Me.tableDailySummary.MinVoltageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxSOCNull() As Boolean
            Return Me.IsNull(Me.tableDailySummary.MaxSOCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxSOCNull()
            Me(Me.tableDailySummary.MaxSOCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinSOCNull() As Boolean
            Return Me.IsNull(Me.tableDailySummary.MinSOCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinSOCNull()
            Me(Me.tableDailySummary.MinSOCColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DatabaseInfo_CommonRow
        Inherits Global.System.Data.DataRow
        
        Private tableDatabaseInfo_Common As DatabaseInfo_CommonDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDatabaseInfo_Common = CType(Me.Table,DatabaseInfo_CommonDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InfoID() As Integer
            Get
                Return CType(Me(Me.tableDatabaseInfo_Common.InfoIDColumn),Integer)
            End Get
            Set
                Me(Me.tableDatabaseInfo_Common.InfoIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Customer() As String
            Get
                Try 
                    Return CType(Me(Me.tableDatabaseInfo_Common.CustomerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Customer' in table 'DatabaseInfo_Common' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDatabaseInfo_Common.CustomerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableDatabaseInfo_Common.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'DatabaseInfo_Common' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDatabaseInfo_Common.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateCreated() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDatabaseInfo_Common.DateCreatedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateCreated' in table 'DatabaseInfo_Common' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDatabaseInfo_Common.DateCreatedColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
