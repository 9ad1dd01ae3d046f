Option Strict Off
Option Explicit On

Partial Public Class FASTWareDB
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DailyMaxMinRow
        Inherits Global.System.Data.DataRow
        
        Private tableDailyMaxMin As DailyMaxMinDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinDischargeAHR() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.MinDischargeAHRColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinDischargeAHR' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.MinDischargeAHRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinPlugIns() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.MinPlugInsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinPlugIns' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.MinPlugInsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinAHRDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.MinAHRDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinAHRDate' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.MinAHRDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinDischargeAHRDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.MinDischargeAHRDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinDischargeAHRDate' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.MinDischargeAHRDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinPlugInDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.MinPlugInDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinPlugInDate' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.MinPlugInDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxAHRDayCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.MaxAHRDayCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxAHRDayCount' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.MaxAHRDayCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinAHRDayCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.MinAHRDayCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinAHRDayCount' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.MinAHRDayCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxDischargeAHRDayCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.MaxDischargeAHRDayCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxDischargeAHRDayCount' in table 'DailyMaxMin' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.MaxDischargeAHRDayCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinDischargeAHRDayCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.MinDischargeAHRDayCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinDischargeAHRDayCount' in table 'DailyMaxMin' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.MinDischargeAHRDayCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxPlugInDayCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.MaxPlugInDayCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxPlugInDayCount' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.MaxPlugInDayCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinPlugInDayCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.MinPlugInDayCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinPlugInDayCount' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.MinPlugInDayCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinIdleTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.MinIdleTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinIdleTime' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.MinIdleTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxIdleTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.MaxIdleTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxIdleTime' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.MaxIdleTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxVoltage() As Single
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.MaxVoltageColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxVoltage' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.MaxVoltageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxVoltageDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.MaxVoltageDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxVoltageDate' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.MaxVoltageDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxVoltageDayCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.MaxVoltageDayCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxVoltageDayCount' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.MaxVoltageDayCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinVoltage() As Single
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.MinVoltageColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinVoltage' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.MinVoltageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinVoltageDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.MinVoltageDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinVoltageDate' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.MinVoltageDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinVoltageDayCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.MinVoltageDayCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinVoltageDayCount' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.MinVoltageDayCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxTemperature() As Single
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.MaxTemperatureColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxTemperature' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.MaxTemperatureColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxTemperatureDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.MaxTemperatureDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxTemperatureDate' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.MaxTemperatureDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxTemperatureDayCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.MaxTemperatureDayCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxTemperatureDayCount' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.MaxTemperatureDayCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinTemperature() As Single
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.MinTemperatureColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinTemperature' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.MinTemperatureColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinTemperatureDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.MinTemperatureDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinTemperatureDate' in table 'DailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.MinTemperatureDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinTemperatureDayCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailyMaxMin.MinTemperatureDayCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinTemperatureDayCount' in table 'DailyMaxMin' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyMaxMin.MinTemperatureDayCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbinNull() As Boolean
            Return Me.IsNull(Me.tableDailyMaxMin.binColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbinNull()
            Me(Me.tableDailyMaxMin.binColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxPlugInDateNull() As Boolean
            Return Me.IsNull(Me.tableDailyMaxMin.MaxPlugInDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxPlugInDateNull()
            Me(Me.tableDailyMaxMin.MaxPlugInDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxAHRDateNull() As Boolean
            Return Me.IsNull(Me.tableDailyMaxMin.MaxAHRDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxAHRDateNull()
            Me(Me.tableDailyMaxMin.MaxAHRDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxDischargeAHRDateNull() As Boolean
            Return Me.IsNull(Me.tableDailyMaxMin.MaxDischargeAHRDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxDischargeAHRDateNull()
            Me(Me.tableDailyMaxMin.MaxDischargeAHRDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxPlugInsNull() As Boolean
            Return Me.IsNull(Me.tableDailyMaxMin.MaxPlugInsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxPlugInsNull()
            Me(Me.tableDailyMaxMin.MaxPlugInsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxAHRNull() As Boolean
            Return Me.IsNull(Me.tableDailyMaxMin.MaxAHRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxAHRNull()
            Me(Me.tableDailyMaxMin.MaxAHRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxDischargeAHRNull() As Boolean
            Return Me.IsNull(Me.tableDailyMaxMin.MaxDischargeAHRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxDischargeAHRNull()
            Me(Me.tableDailyMaxMin.MaxDischargeAHRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalChargeDaysNull() As Boolean
            Return Me.IsNull(Me.tableDailyMaxMin.TotalChargeDaysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalChargeDaysNull()
            Me(Me.tableDailyMaxMin.TotalChargeDaysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalDischargeDaysNull() As Boolean
            Return Me.IsNull(Me.tableDailyMaxMin.TotalDischargeDaysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalDischargeDaysNull()
            Me(Me.tableDailyMaxMin.TotalDischargeDaysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalIdleDaysNull() As Boolean
            Return Me.IsNull(Me.tableDailyMaxMin.TotalIdleDaysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalIdleDaysNull()
            Me(Me.tableDailyMaxMin.TotalIdleDaysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalDaysNull() As Boolean
            Return Me.IsNull(Me.tableDailyMaxMin.TotalDaysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalDaysNull()
            Me(Me.tableDailyMaxMin.TotalDaysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAverageAHRNull() As Boolean
            Return Me.IsNull(Me.tableDailyMaxMin.AverageAHRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAverageAHRNull()
            Me(Me.tableDailyMaxMin.AverageAHRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAverageDischargeAHRNull() As Boolean
            Return Me.IsNull(Me.tableDailyMaxMin.AverageDischargeAHRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAverageDischargeAHRNull()
            Me(Me.tableDailyMaxMin.AverageDischargeAHRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAveragePlugInsNull() As Boolean
            Return Me.IsNull(Me.tableDailyMaxMin.AveragePlugInsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAveragePlugInsNull()
            Me(Me.tableDailyMaxMin.AveragePlugInsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinAHRNull() As Boolean
            Return Me.IsNull(Me.tableDailyMaxMin.MinAHRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinAHRNull()
            Me(Me.tableDailyMaxMin.MinAHRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinDischargeAHRNull() As Boolean
            Return Me.IsNull(Me.tableDailyMaxMin.MinDischargeAHRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinDischargeAHRNull()
            Me(Me.tableDailyMaxMin.MinDischargeAHRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinPlugInsNull() As Boolean
            Return Me.IsNull(Me.tableDailyMaxMin.MinPlugInsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinPlugInsNull()
            Me(Me.tableDailyMaxMin.MinPlugInsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinAHRDateNull() As Boolean
            Return Me.IsNull(Me.tableDailyMaxMin.MinAHRDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinAHRDateNull()
            Me(Me.tableDailyMaxMin.MinAHRDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinDischargeAHRDateNull() As Boolean
            Return Me.IsNull(Me.tableDailyMaxMin.MinDischargeAHRDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinDischargeAHRDateNull()
            Me(Me.tableDailyMaxMin.MinDischargeAHRDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinPlugInDateNull() As Boolean
            Return Me.IsNull(Me.tableDailyMaxMin.MinPlugInDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinPlugInDateNull()
            Me(Me.tableDailyMaxMin.MinPlugInDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxAHRDayCountNull() As Boolean
            Return Me.IsNull(Me.tableDailyMaxMin.MaxAHRDayCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxAHRDayCountNull()
            Me(Me.tableDailyMaxMin.MaxAHRDayCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinAHRDayCountNull() As Boolean
            Return Me.IsNull(Me.tableDailyMaxMin.MinAHRDayCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinAHRDayCountNull()
            Me(Me.tableDailyMaxMin.MinAHRDayCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxDischargeAHRDayCountNull() As Boolean
            Return Me.IsNull(Me.tableDailyMaxMin.MaxDischargeAHRDayCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxDischargeAHRDayCountNull()
            Me(Me.tableDailyMaxMin.MaxDischargeAHRDayCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinDischargeAHRDayCountNull() As Boolean
            Return Me.IsNull(Me.tableDailyMaxMin.MinDischargeAHRDayCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinDischargeAHRDayCountNull()
            Me(Me.tableDailyMaxMin.MinDischargeAHRDayCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxPlugInDayCountNull() As Boolean
            Return Me.IsNull(Me.tableDailyMaxMin.MaxPlugInDayCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxPlugInDayCountNull()
            Me(Me.tableDailyMaxMin.MaxPlugInDayCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinPlugInDayCountNull() As Boolean
            Return Me.IsNull(Me.tableDailyMaxMin.MinPlugInDayCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinPlugInDayCountNull()
            Me(Me.tableDailyMaxMin.MinPlugInDayCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinIdleTimeNull() As Boolean
            Return Me.IsNull(Me.tableDailyMaxMin.MinIdleTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinIdleTimeNull()
            Me(Me.tableDailyMaxMin.MinIdleTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
