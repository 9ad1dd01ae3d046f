Partial Public Class FASTWareDB
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LogAuditRow
        Inherits Global.System.Data.DataRow
        
        Private tableLogAudit As LogAuditDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLogIDNull()
            Me(Me.tableLogAudit.LogIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFileNameNull() As Boolean
            Return Me.IsNull(Me.tableLogAudit.FileNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFileNameNull()
            Me(Me.tableLogAudit.FileNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateMergedNull() As Boolean
            Return Me.IsNull(Me.tableLogAudit.DateMergedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateMergedNull()
            Me(Me.tableLogAudit.DateMergedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsChargerIDNull() As Boolean
            Return Me.IsNull(Me.tableLogAudit.ChargerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetChargerIDNull()
            Me(Me.tableLogAudit.ChargerIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirmwareVersionNull() As Boolean
            Return Me.IsNull(Me.tableLogAudit.FirmwareVersionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirmwareVersionNull()
            Me(Me.tableLogAudit.FirmwareVersionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateUploadedNull() As Boolean
            Return Me.IsNull(Me.tableLogAudit.DateUploadedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateUploadedNull()
            Me(Me.tableLogAudit.DateUploadedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRecordsNull() As Boolean
            Return Me.IsNull(Me.tableLogAudit.RecordsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRecordsNull()
            Me(Me.tableLogAudit.RecordsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRecordsAddedNull() As Boolean
            Return Me.IsNull(Me.tableLogAudit.RecordsAddedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRecordsAddedNull()
            Me(Me.tableLogAudit.RecordsAddedColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DailySummaryRow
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
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DischargeAHRTotal' in table 'DailySummary' is DBNull.", e)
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
        Public Property MaxVoltage() As Single
            Get
                Try 
                    Return CType(Me(Me.tableDailySummary.MaxVoltageColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxVoltage' in table 'DailySummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailySummary.MaxVoltageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinVoltage() As Single
            Get
                Try 
                    Return CType(Me(Me.tableDailySummary.MinVoltageColumn),Single)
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
    Partial Public Class DailyMaxMinRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDailyMaxMin = CType(Me.Table,DailyMaxMinDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bin() As String
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.binColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bin' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.binColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxPlugInDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.MaxPlugInDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxPlugInDate' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.MaxPlugInDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxAHRDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.MaxAHRDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxAHRDate' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.MaxAHRDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxDischargeAHRDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.MaxDischargeAHRDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxDischargeAHRDate' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.MaxDischargeAHRDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxPlugIns() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.MaxPlugInsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxPlugIns' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.MaxPlugInsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxAHR() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.MaxAHRColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxAHR' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.MaxAHRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxDischargeAHR() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.MaxDischargeAHRColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxDischargeAHR' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.MaxDischargeAHRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalChargeDays() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.TotalChargeDaysColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalChargeDays' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.TotalChargeDaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalDischargeDays() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.TotalDischargeDaysColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalDischargeDays' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.TotalDischargeDaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalIdleDays() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.TotalIdleDaysColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIdleDays' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.TotalIdleDaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalDays() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.TotalDaysColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalDays' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.TotalDaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AverageAHR() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.AverageAHRColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AverageAHR' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.AverageAHRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AverageDischargeAHR() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.AverageDischargeAHRColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AverageDischargeAHR' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.AverageDischargeAHRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AveragePlugIns() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.AveragePlugInsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AveragePlugIns' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.AveragePlugInsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinAHR() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.MinAHRColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinAHR' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.MinAHRColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
