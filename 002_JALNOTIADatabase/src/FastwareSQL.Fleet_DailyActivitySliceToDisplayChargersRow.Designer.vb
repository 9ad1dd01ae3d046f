Option Strict Off
Option Explicit On

Partial Public Class FastwareSQL
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Fleet_DailyActivitySliceRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAHRsDiscNull()
            Me(Me.tableFleet_DailyActivitySlice.AHRsDiscColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDurChgNull() As Boolean
            Return Me.IsNull(Me.tableFleet_DailyActivitySlice.DurChgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDurChgNull()
            Me(Me.tableFleet_DailyActivitySlice.DurChgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDurDiscNull() As Boolean
            Return Me.IsNull(Me.tableFleet_DailyActivitySlice.DurDiscColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDurDiscNull()
            Me(Me.tableFleet_DailyActivitySlice.DurDiscColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDurIdleNull() As Boolean
            Return Me.IsNull(Me.tableFleet_DailyActivitySlice.DurIdleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDurIdleNull()
            Me(Me.tableFleet_DailyActivitySlice.DurIdleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShiftNull() As Boolean
            Return Me.IsNull(Me.tableFleet_DailyActivitySlice.ShiftColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShiftNull()
            Me(Me.tableFleet_DailyActivitySlice.ShiftColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShiftStatusNull() As Boolean
            Return Me.IsNull(Me.tableFleet_DailyActivitySlice.ShiftStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShiftStatusNull()
            Me(Me.tableFleet_DailyActivitySlice.ShiftStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub Initialize()
            With Me
                .TruckID = CStr(-1)
                .AHRsChg = 0
                .AHRsDisc = 0
                .DurChg = 0
                .DurDisc = 0
                .DurIdle = 0
                .Shift = -1
                .ShiftStatus = 0
            End With
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DisplayExceptionsRow
        Inherits Global.System.Data.DataRow
        
        Private tableDisplayExceptions As DisplayExceptionsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDisplayExceptions = CType(Me.Table,DisplayExceptionsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property State() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDisplayExceptions.StateColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'State' in table 'DisplayExceptions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayExceptions.StateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExceptionType() As String
            Get
                Try 
                    Return CType(Me(Me.tableDisplayExceptions.ExceptionTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExceptionType' in table 'DisplayExceptions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayExceptions.ExceptionTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Category() As String
            Get
                Try 
                    Return CType(Me(Me.tableDisplayExceptions.CategoryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Category' in table 'DisplayExceptions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayExceptions.CategoryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDisplayExceptions.DateTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateTime' in table 'DisplayExceptions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayExceptions.DateTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BatteryID() As String
            Get
                Try 
                    Return CType(Me(Me.tableDisplayExceptions.BatteryIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BatteryID' in table 'DisplayExceptions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayExceptions.BatteryIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ChargerID() As String
            Get
                Try 
                    Return CType(Me(Me.tableDisplayExceptions.ChargerIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChargerID' in table 'DisplayExceptions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayExceptions.ChargerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Acknowledge() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDisplayExceptions.AcknowledgeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Acknowledge' in table 'DisplayExceptions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayExceptions.AcknowledgeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _Date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDisplayExceptions.DateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Date' in table 'DisplayExceptions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayExceptions.DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStateNull() As Boolean
            Return Me.IsNull(Me.tableDisplayExceptions.StateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStateNull()
            Me(Me.tableDisplayExceptions.StateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExceptionTypeNull() As Boolean
            Return Me.IsNull(Me.tableDisplayExceptions.ExceptionTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExceptionTypeNull()
            Me(Me.tableDisplayExceptions.ExceptionTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCategoryNull() As Boolean
            Return Me.IsNull(Me.tableDisplayExceptions.CategoryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCategoryNull()
            Me(Me.tableDisplayExceptions.CategoryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateTimeNull() As Boolean
            Return Me.IsNull(Me.tableDisplayExceptions.DateTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateTimeNull()
            Me(Me.tableDisplayExceptions.DateTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBatteryIDNull() As Boolean
            Return Me.IsNull(Me.tableDisplayExceptions.BatteryIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBatteryIDNull()
            Me(Me.tableDisplayExceptions.BatteryIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsChargerIDNull() As Boolean
            Return Me.IsNull(Me.tableDisplayExceptions.ChargerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetChargerIDNull()
            Me(Me.tableDisplayExceptions.ChargerIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAcknowledgeNull() As Boolean
            Return Me.IsNull(Me.tableDisplayExceptions.AcknowledgeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAcknowledgeNull()
            Me(Me.tableDisplayExceptions.AcknowledgeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_DateNull() As Boolean
            Return Me.IsNull(Me.tableDisplayExceptions.DateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_DateNull()
            Me(Me.tableDisplayExceptions.DateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DisplayBatteriesRow
        Inherits Global.System.Data.DataRow
        
        Private tableDisplayBatteries As DisplayBatteriesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDisplayBatteries = CType(Me.Table,DisplayBatteriesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BatteryID() As String
            Get
                Try 
                    Return CType(Me(Me.tableDisplayBatteries.BatteryIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BatteryID' in table 'DisplayBatteries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayBatteries.BatteryIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SerialNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableDisplayBatteries.SerialNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SerialNumber' in table 'DisplayBatteries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayBatteries.SerialNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Model() As String
            Get
                Try 
                    Return CType(Me(Me.tableDisplayBatteries.ModelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Model' in table 'DisplayBatteries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayBatteries.ModelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Voltage() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDisplayBatteries.VoltageColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Voltage' in table 'DisplayBatteries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayBatteries.VoltageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Capacity() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDisplayBatteries.CapacityColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Capacity' in table 'DisplayBatteries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayBatteries.CapacityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ServiceEntry() As String
            Get
                Try 
                    Return CType(Me(Me.tableDisplayBatteries.ServiceEntryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ServiceEntry' in table 'DisplayBatteries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayBatteries.ServiceEntryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableDisplayBatteries.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'DisplayBatteries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayBatteries.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableDisplayBatteries.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'DisplayBatteries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayBatteries.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PowerLogger() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDisplayBatteries.PowerLoggerColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PowerLogger' in table 'DisplayBatteries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayBatteries.PowerLoggerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Schedule() As String
            Get
                Try 
                    Return CType(Me(Me.tableDisplayBatteries.ScheduleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Schedule' in table 'DisplayBatteries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayBatteries.ScheduleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StartData() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDisplayBatteries.StartDataColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StartData' in table 'DisplayBatteries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayBatteries.StartDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EndData() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDisplayBatteries.EndDataColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EndData' in table 'DisplayBatteries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayBatteries.EndDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBatteryIDNull() As Boolean
            Return Me.IsNull(Me.tableDisplayBatteries.BatteryIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBatteryIDNull()
            Me(Me.tableDisplayBatteries.BatteryIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerialNumberNull() As Boolean
            Return Me.IsNull(Me.tableDisplayBatteries.SerialNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerialNumberNull()
            Me(Me.tableDisplayBatteries.SerialNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModelNull() As Boolean
            Return Me.IsNull(Me.tableDisplayBatteries.ModelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModelNull()
            Me(Me.tableDisplayBatteries.ModelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVoltageNull() As Boolean
            Return Me.IsNull(Me.tableDisplayBatteries.VoltageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVoltageNull()
            Me(Me.tableDisplayBatteries.VoltageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCapacityNull() As Boolean
            Return Me.IsNull(Me.tableDisplayBatteries.CapacityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCapacityNull()
            Me(Me.tableDisplayBatteries.CapacityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsServiceEntryNull() As Boolean
            Return Me.IsNull(Me.tableDisplayBatteries.ServiceEntryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetServiceEntryNull()
            Me(Me.tableDisplayBatteries.ServiceEntryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableDisplayBatteries.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableDisplayBatteries.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableDisplayBatteries.DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionNull()
            Me(Me.tableDisplayBatteries.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPowerLoggerNull() As Boolean
            Return Me.IsNull(Me.tableDisplayBatteries.PowerLoggerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPowerLoggerNull()
            Me(Me.tableDisplayBatteries.PowerLoggerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScheduleNull() As Boolean
            Return Me.IsNull(Me.tableDisplayBatteries.ScheduleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScheduleNull()
            Me(Me.tableDisplayBatteries.ScheduleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStartDataNull() As Boolean
            Return Me.IsNull(Me.tableDisplayBatteries.StartDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStartDataNull()
            Me(Me.tableDisplayBatteries.StartDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEndDataNull() As Boolean
            Return Me.IsNull(Me.tableDisplayBatteries.EndDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEndDataNull()
            Me(Me.tableDisplayBatteries.EndDataColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DisplayChargersRow
        Inherits Global.System.Data.DataRow
        
        Private tableDisplayChargers As DisplayChargersDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDisplayChargers = CType(Me.Table,DisplayChargersDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ChargerID() As String
            Get
                Try 
                    Return CType(Me(Me.tableDisplayChargers.ChargerIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChargerID' in table 'DisplayChargers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayChargers.ChargerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Model() As String
            Get
                Try 
                    Return CType(Me(Me.tableDisplayChargers.ModelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Model' in table 'DisplayChargers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayChargers.ModelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableDisplayChargers.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'DisplayChargers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayChargers.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableDisplayChargers.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'DisplayChargers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayChargers.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirstData() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDisplayChargers.FirstDataColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirstData' in table 'DisplayChargers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayChargers.FirstDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastData() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDisplayChargers.LastDataColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastData' in table 'DisplayChargers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayChargers.LastDataColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
