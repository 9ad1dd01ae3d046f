Option Strict Off
Option Explicit On

Partial Public Class FastwareSQL
    Inherits Global.System.Data.DataSet
    
    Partial Public Class vwDailyMaxMinRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AHRs() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevwDailyMaxMin.AHRsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AHRs' in table 'vwDailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwDailyMaxMin.AHRsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbinNull() As Boolean
            Return Me.IsNull(Me.tablevwDailyMaxMin.binColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbinNull()
            Me(Me.tablevwDailyMaxMin.binColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsappdayNull() As Boolean
            Return Me.IsNull(Me.tablevwDailyMaxMin.appdayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetappdayNull()
            Me(Me.tablevwDailyMaxMin.appdayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinPCVNull() As Boolean
            Return Me.IsNull(Me.tablevwDailyMaxMin.MinPCVColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinPCVNull()
            Me(Me.tablevwDailyMaxMin.MinPCVColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmaxPCVNull() As Boolean
            Return Me.IsNull(Me.tablevwDailyMaxMin.maxPCVColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmaxPCVNull()
            Me(Me.tablevwDailyMaxMin.maxPCVColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinECVNull() As Boolean
            Return Me.IsNull(Me.tablevwDailyMaxMin.MinECVColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinECVNull()
            Me(Me.tablevwDailyMaxMin.MinECVColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxECVNull() As Boolean
            Return Me.IsNull(Me.tablevwDailyMaxMin.MaxECVColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxECVNull()
            Me(Me.tablevwDailyMaxMin.MaxECVColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinBTBNull() As Boolean
            Return Me.IsNull(Me.tablevwDailyMaxMin.MinBTBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinBTBNull()
            Me(Me.tablevwDailyMaxMin.MinBTBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxBTBNull() As Boolean
            Return Me.IsNull(Me.tablevwDailyMaxMin.MaxBTBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxBTBNull()
            Me(Me.tablevwDailyMaxMin.MaxBTBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinBTENull() As Boolean
            Return Me.IsNull(Me.tablevwDailyMaxMin.MinBTEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinBTENull()
            Me(Me.tablevwDailyMaxMin.MinBTEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxBTENull() As Boolean
            Return Me.IsNull(Me.tablevwDailyMaxMin.MaxBTEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxBTENull()
            Me(Me.tablevwDailyMaxMin.MaxBTEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinTCTNull() As Boolean
            Return Me.IsNull(Me.tablevwDailyMaxMin.MinTCTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinTCTNull()
            Me(Me.tablevwDailyMaxMin.MinTCTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxTCTNull() As Boolean
            Return Me.IsNull(Me.tablevwDailyMaxMin.MaxTCTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxTCTNull()
            Me(Me.tablevwDailyMaxMin.MaxTCTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinBVMAXNull() As Boolean
            Return Me.IsNull(Me.tablevwDailyMaxMin.MinBVMAXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinBVMAXNull()
            Me(Me.tablevwDailyMaxMin.MinBVMAXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxBVMAXNull() As Boolean
            Return Me.IsNull(Me.tablevwDailyMaxMin.MaxBVMAXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxBVMAXNull()
            Me(Me.tablevwDailyMaxMin.MaxBVMAXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinBVMINNull() As Boolean
            Return Me.IsNull(Me.tablevwDailyMaxMin.MinBVMINColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinBVMINNull()
            Me(Me.tablevwDailyMaxMin.MinBVMINColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxBVMINNull() As Boolean
            Return Me.IsNull(Me.tablevwDailyMaxMin.MaxBVMINColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxBVMINNull()
            Me(Me.tablevwDailyMaxMin.MaxBVMINColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinBTMINNull() As Boolean
            Return Me.IsNull(Me.tablevwDailyMaxMin.MinBTMINColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinBTMINNull()
            Me(Me.tablevwDailyMaxMin.MinBTMINColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxBTMINNull() As Boolean
            Return Me.IsNull(Me.tablevwDailyMaxMin.MaxBTMINColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxBTMINNull()
            Me(Me.tablevwDailyMaxMin.MaxBTMINColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinBTMAXNull() As Boolean
            Return Me.IsNull(Me.tablevwDailyMaxMin.MinBTMAXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinBTMAXNull()
            Me(Me.tablevwDailyMaxMin.MinBTMAXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxBTMAXNull() As Boolean
            Return Me.IsNull(Me.tablevwDailyMaxMin.MaxBTMAXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxBTMAXNull()
            Me(Me.tablevwDailyMaxMin.MaxBTMAXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinBSCNull() As Boolean
            Return Me.IsNull(Me.tablevwDailyMaxMin.MinBSCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinBSCNull()
            Me(Me.tablevwDailyMaxMin.MinBSCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxBSCNull() As Boolean
            Return Me.IsNull(Me.tablevwDailyMaxMin.MaxBSCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxBSCNull()
            Me(Me.tablevwDailyMaxMin.MaxBSCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinESCNull() As Boolean
            Return Me.IsNull(Me.tablevwDailyMaxMin.MinESCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinESCNull()
            Me(Me.tablevwDailyMaxMin.MinESCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxESCNull() As Boolean
            Return Me.IsNull(Me.tablevwDailyMaxMin.MaxESCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxESCNull()
            Me(Me.tablevwDailyMaxMin.MaxESCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinMCANull() As Boolean
            Return Me.IsNull(Me.tablevwDailyMaxMin.MinMCAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinMCANull()
            Me(Me.tablevwDailyMaxMin.MinMCAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxMCANull() As Boolean
            Return Me.IsNull(Me.tablevwDailyMaxMin.MaxMCAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxMCANull()
            Me(Me.tablevwDailyMaxMin.MaxMCAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinAHRNull() As Boolean
            Return Me.IsNull(Me.tablevwDailyMaxMin.MinAHRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinAHRNull()
            Me(Me.tablevwDailyMaxMin.MinAHRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxAHRNull() As Boolean
            Return Me.IsNull(Me.tablevwDailyMaxMin.MaxAHRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxAHRNull()
            Me(Me.tablevwDailyMaxMin.MaxAHRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPlugInsNull() As Boolean
            Return Me.IsNull(Me.tablevwDailyMaxMin.PlugInsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPlugInsNull()
            Me(Me.tablevwDailyMaxMin.PlugInsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAHRsNull() As Boolean
            Return Me.IsNull(Me.tablevwDailyMaxMin.AHRsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAHRsNull()
            Me(Me.tablevwDailyMaxMin.AHRsColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DailyChargeSummaryRow
        Inherits Global.System.Data.DataRow
        
        Private tableDailyChargeSummary As DailyChargeSummaryDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDailyChargeSummary = CType(Me.Table,DailyChargeSummaryDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bin() As String
            Get
                Return CType(Me(Me.tableDailyChargeSummary.binColumn),String)
            End Get
            Set
                Me(Me.tableDailyChargeSummary.binColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property appDay() As Date
            Get
                Return CType(Me(Me.tableDailyChargeSummary.appDayColumn),Date)
            End Get
            Set
                Me(Me.tableDailyChargeSummary.appDayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AHR() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailyChargeSummary.AHRColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AHR' in table 'DailyChargeSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyChargeSummary.AHRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DailyChargeTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailyChargeSummary.DailyChargeTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DailyChargeTime' in table 'DailyChargeSummary' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyChargeSummary.DailyChargeTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableDailyChargeSummary.TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type' in table 'DailyChargeSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyChargeSummary.TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAHRNull() As Boolean
            Return Me.IsNull(Me.tableDailyChargeSummary.AHRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAHRNull()
            Me(Me.tableDailyChargeSummary.AHRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDailyChargeTimeNull() As Boolean
            Return Me.IsNull(Me.tableDailyChargeSummary.DailyChargeTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDailyChargeTimeNull()
            Me(Me.tableDailyChargeSummary.DailyChargeTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableDailyChargeSummary.TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeNull()
            Me(Me.tableDailyChargeSummary.TypeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DailyDischargeSummaryRow
        Inherits Global.System.Data.DataRow
        
        Private tableDailyDischargeSummary As DailyDischargeSummaryDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDailyDischargeSummary = CType(Me.Table,DailyDischargeSummaryDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bin() As String
            Get
                Return CType(Me(Me.tableDailyDischargeSummary.binColumn),String)
            End Get
            Set
                Me(Me.tableDailyDischargeSummary.binColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property appDay() As Date
            Get
                Return CType(Me(Me.tableDailyDischargeSummary.appDayColumn),Date)
            End Get
            Set
                Me(Me.tableDailyDischargeSummary.appDayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AHR() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailyDischargeSummary.AHRColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AHR' in table 'DailyDischargeSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyDischargeSummary.AHRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DischargeTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailyDischargeSummary.DischargeTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DischargeTime' in table 'DailyDischargeSummary' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyDischargeSummary.DischargeTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableDailyDischargeSummary.TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type' in table 'DailyDischargeSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyDischargeSummary.TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAHRNull() As Boolean
            Return Me.IsNull(Me.tableDailyDischargeSummary.AHRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAHRNull()
            Me(Me.tableDailyDischargeSummary.AHRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDischargeTimeNull() As Boolean
            Return Me.IsNull(Me.tableDailyDischargeSummary.DischargeTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDischargeTimeNull()
            Me(Me.tableDailyDischargeSummary.DischargeTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableDailyDischargeSummary.TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeNull()
            Me(Me.tableDailyDischargeSummary.TypeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DailyIdleSummaryRow
        Inherits Global.System.Data.DataRow
        
        Private tableDailyIdleSummary As DailyIdleSummaryDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDailyIdleSummary = CType(Me.Table,DailyIdleSummaryDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bin() As String
            Get
                Return CType(Me(Me.tableDailyIdleSummary.binColumn),String)
            End Get
            Set
                Me(Me.tableDailyIdleSummary.binColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property appDay() As Date
            Get
                Return CType(Me(Me.tableDailyIdleSummary.appDayColumn),Date)
            End Get
            Set
                Me(Me.tableDailyIdleSummary.appDayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdleTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDailyIdleSummary.IdleTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IdleTime' in table 'DailyIdleSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyIdleSummary.IdleTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableDailyIdleSummary.TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type' in table 'DailyIdleSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDailyIdleSummary.TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIdleTimeNull() As Boolean
            Return Me.IsNull(Me.tableDailyIdleSummary.IdleTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIdleTimeNull()
            Me(Me.tableDailyIdleSummary.IdleTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableDailyIdleSummary.TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeNull()
            Me(Me.tableDailyIdleSummary.TypeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DischargeProfileRow
        Inherits Global.System.Data.DataRow
        
        Private tableDischargeProfile As DischargeProfileDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDischargeProfile = CType(Me.Table,DischargeProfileDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProfileId() As Integer
            Get
                Return CType(Me(Me.tableDischargeProfile.ProfileIdColumn),Integer)
            End Get
            Set
                Me(Me.tableDischargeProfile.ProfileIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Return CType(Me(Me.tableDischargeProfile.NameColumn),String)
            End Get
            Set
                Me(Me.tableDischargeProfile.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Return CType(Me(Me.tableDischargeProfile.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableDischargeProfile.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bin() As String
            Get
                Return CType(Me(Me.tableDischargeProfile.binColumn),String)
            End Get
            Set
                Me(Me.tableDischargeProfile.binColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateChanged() As Date
            Get
                Return CType(Me(Me.tableDischargeProfile.DateChangedColumn),Date)
            End Get
            Set
                Me(Me.tableDischargeProfile.DateChangedColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DischargeProfileDatesRow
        Inherits Global.System.Data.DataRow
        
        Private tableDischargeProfileDates As DischargeProfileDatesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDischargeProfileDates = CType(Me.Table,DischargeProfileDatesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateId() As Integer
            Get
                Return CType(Me(Me.tableDischargeProfileDates.DateIdColumn),Integer)
            End Get
            Set
                Me(Me.tableDischargeProfileDates.DateIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProfileId() As Integer
            Get
                Return CType(Me(Me.tableDischargeProfileDates.ProfileIdColumn),Integer)
            End Get
            Set
                Me(Me.tableDischargeProfileDates.ProfileIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type() As String
            Get
                Return CType(Me(Me.tableDischargeProfileDates.TypeColumn),String)
            End Get
            Set
                Me(Me.tableDischargeProfileDates.TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EntryDate() As Date
            Get
                Return CType(Me(Me.tableDischargeProfileDates.EntryDateColumn),Date)
            End Get
            Set
                Me(Me.tableDischargeProfileDates.EntryDateColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DatabaseInfoRow
        Inherits Global.System.Data.DataRow
        
    End Class
    
End Class
