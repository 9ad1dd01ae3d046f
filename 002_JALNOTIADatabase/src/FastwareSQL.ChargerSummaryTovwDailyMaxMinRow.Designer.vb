Option Strict Off
Option Explicit On

Partial Public Class FastwareSQL
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ChargerSummaryRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrecordsNull()
            Me(Me.tableChargerSummary.recordsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirstDataNull() As Boolean
            Return Me.IsNull(Me.tableChargerSummary.FirstDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirstDataNull()
            Me(Me.tableChargerSummary.FirstDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastDataNull() As Boolean
            Return Me.IsNull(Me.tableChargerSummary.LastDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastDataNull()
            Me(Me.tableChargerSummary.LastDataColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PowerLoggerSummaryRow
        Inherits Global.System.Data.DataRow
        
        Private tablePowerLoggerSummary As PowerLoggerSummaryDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePowerLoggerSummary = CType(Me.Table,PowerLoggerSummaryDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumID() As Integer
            Get
                Return CType(Me(Me.tablePowerLoggerSummary.SumIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePowerLoggerSummary.SumIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bin() As String
            Get
                Try 
                    Return CType(Me(Me.tablePowerLoggerSummary.binColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bin' in table 'PowerLoggerSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePowerLoggerSummary.binColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StartDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePowerLoggerSummary.StartDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StartDate' in table 'PowerLoggerSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePowerLoggerSummary.StartDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EndDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePowerLoggerSummary.EndDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EndDate' in table 'PowerLoggerSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePowerLoggerSummary.EndDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Note() As String
            Get
                Try 
                    Return CType(Me(Me.tablePowerLoggerSummary.NoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Note' in table 'PowerLoggerSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePowerLoggerSummary.NoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbinNull() As Boolean
            Return Me.IsNull(Me.tablePowerLoggerSummary.binColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbinNull()
            Me(Me.tablePowerLoggerSummary.binColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStartDateNull() As Boolean
            Return Me.IsNull(Me.tablePowerLoggerSummary.StartDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStartDateNull()
            Me(Me.tablePowerLoggerSummary.StartDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEndDateNull() As Boolean
            Return Me.IsNull(Me.tablePowerLoggerSummary.EndDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEndDateNull()
            Me(Me.tablePowerLoggerSummary.EndDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoteNull() As Boolean
            Return Me.IsNull(Me.tablePowerLoggerSummary.NoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoteNull()
            Me(Me.tablePowerLoggerSummary.NoteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PowerLoggerDetailRow
        Inherits Global.System.Data.DataRow
        
        Private tablePowerLoggerDetail As PowerLoggerDetailDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePowerLoggerDetail = CType(Me.Table,PowerLoggerDetailDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumID() As Integer
            Get
                Return CType(Me(Me.tablePowerLoggerDetail.SumIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePowerLoggerDetail.SumIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DayOfWeek() As Byte
            Get
                Return CType(Me(Me.tablePowerLoggerDetail.DayOfWeekColumn),Byte)
            End Get
            Set
                Me(Me.tablePowerLoggerDetail.DayOfWeekColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeOfDayMinutes() As Integer
            Get
                Return CType(Me(Me.tablePowerLoggerDetail.TimeOfDayMinutesColumn),Integer)
            End Get
            Set
                Me(Me.tablePowerLoggerDetail.TimeOfDayMinutesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RecordType() As String
            Get
                Return CType(Me(Me.tablePowerLoggerDetail.RecordTypeColumn),String)
            End Get
            Set
                Me(Me.tablePowerLoggerDetail.RecordTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AhrDischarge() As Double
            Get
                Return CType(Me(Me.tablePowerLoggerDetail.AhrDischargeColumn),Double)
            End Get
            Set
                Me(Me.tablePowerLoggerDetail.AhrDischargeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AhrCharge() As Double
            Get
                Return CType(Me(Me.tablePowerLoggerDetail.AhrChargeColumn),Double)
            End Get
            Set
                Me(Me.tablePowerLoggerDetail.AhrChargeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AppDay() As Date
            Get
                Return CType(Me(Me.tablePowerLoggerDetail.AppDayColumn),Date)
            End Get
            Set
                Me(Me.tablePowerLoggerDetail.AppDayColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class vwDailyMaxMinRow
        Inherits Global.System.Data.DataRow
        
        Private tablevwDailyMaxMin As vwDailyMaxMinDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablevwDailyMaxMin = CType(Me.Table,vwDailyMaxMinDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bin() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwDailyMaxMin.binColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bin' in table 'vwDailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwDailyMaxMin.binColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property appday() As Date
            Get
                Try 
                    Return CType(Me(Me.tablevwDailyMaxMin.appdayColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'appday' in table 'vwDailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwDailyMaxMin.appdayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinPCV() As Double
            Get
                Try 
                    Return CType(Me(Me.tablevwDailyMaxMin.MinPCVColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinPCV' in table 'vwDailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwDailyMaxMin.MinPCVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property maxPCV() As Double
            Get
                Try 
                    Return CType(Me(Me.tablevwDailyMaxMin.maxPCVColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'maxPCV' in table 'vwDailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwDailyMaxMin.maxPCVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinECV() As Double
            Get
                Try 
                    Return CType(Me(Me.tablevwDailyMaxMin.MinECVColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinECV' in table 'vwDailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwDailyMaxMin.MinECVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxECV() As Double
            Get
                Try 
                    Return CType(Me(Me.tablevwDailyMaxMin.MaxECVColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxECV' in table 'vwDailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwDailyMaxMin.MaxECVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinBTB() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevwDailyMaxMin.MinBTBColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinBTB' in table 'vwDailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwDailyMaxMin.MinBTBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxBTB() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevwDailyMaxMin.MaxBTBColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxBTB' in table 'vwDailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwDailyMaxMin.MaxBTBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinBTE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevwDailyMaxMin.MinBTEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinBTE' in table 'vwDailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwDailyMaxMin.MinBTEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxBTE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevwDailyMaxMin.MaxBTEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxBTE' in table 'vwDailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwDailyMaxMin.MaxBTEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinTCT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevwDailyMaxMin.MinTCTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinTCT' in table 'vwDailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwDailyMaxMin.MinTCTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxTCT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevwDailyMaxMin.MaxTCTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxTCT' in table 'vwDailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwDailyMaxMin.MaxTCTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinBVMAX() As Double
            Get
                Try 
                    Return CType(Me(Me.tablevwDailyMaxMin.MinBVMAXColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinBVMAX' in table 'vwDailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwDailyMaxMin.MinBVMAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxBVMAX() As Double
            Get
                Try 
                    Return CType(Me(Me.tablevwDailyMaxMin.MaxBVMAXColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxBVMAX' in table 'vwDailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwDailyMaxMin.MaxBVMAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinBVMIN() As Double
            Get
                Try 
                    Return CType(Me(Me.tablevwDailyMaxMin.MinBVMINColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinBVMIN' in table 'vwDailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwDailyMaxMin.MinBVMINColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxBVMIN() As Double
            Get
                Try 
                    Return CType(Me(Me.tablevwDailyMaxMin.MaxBVMINColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxBVMIN' in table 'vwDailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwDailyMaxMin.MaxBVMINColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinBTMIN() As Double
            Get
                Try 
                    Return CType(Me(Me.tablevwDailyMaxMin.MinBTMINColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinBTMIN' in table 'vwDailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwDailyMaxMin.MinBTMINColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxBTMIN() As Double
            Get
                Try 
                    Return CType(Me(Me.tablevwDailyMaxMin.MaxBTMINColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxBTMIN' in table 'vwDailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwDailyMaxMin.MaxBTMINColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinBTMAX() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevwDailyMaxMin.MinBTMAXColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinBTMAX' in table 'vwDailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwDailyMaxMin.MinBTMAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxBTMAX() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevwDailyMaxMin.MaxBTMAXColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxBTMAX' in table 'vwDailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwDailyMaxMin.MaxBTMAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinBSC() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevwDailyMaxMin.MinBSCColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinBSC' in table 'vwDailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwDailyMaxMin.MinBSCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxBSC() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevwDailyMaxMin.MaxBSCColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxBSC' in table 'vwDailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwDailyMaxMin.MaxBSCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinESC() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevwDailyMaxMin.MinESCColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinESC' in table 'vwDailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwDailyMaxMin.MinESCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxESC() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevwDailyMaxMin.MaxESCColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxESC' in table 'vwDailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwDailyMaxMin.MaxESCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinMCA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevwDailyMaxMin.MinMCAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinMCA' in table 'vwDailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwDailyMaxMin.MinMCAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxMCA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevwDailyMaxMin.MaxMCAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxMCA' in table 'vwDailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwDailyMaxMin.MaxMCAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinAHR() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevwDailyMaxMin.MinAHRColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinAHR' in table 'vwDailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwDailyMaxMin.MinAHRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxAHR() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevwDailyMaxMin.MaxAHRColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxAHR' in table 'vwDailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwDailyMaxMin.MaxAHRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PlugIns() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevwDailyMaxMin.PlugInsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PlugIns' in table 'vwDailyMaxMin' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwDailyMaxMin.PlugInsColumn) = value
            End Set
        End Property
    End Class
    
End Class
