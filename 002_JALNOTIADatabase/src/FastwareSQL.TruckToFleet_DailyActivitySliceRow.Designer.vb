Option Strict Off
Option Explicit On

Partial Public Class FastwareSQL
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TruckRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlongnameNull()
            Me(Me.tableTruck.longnameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInfoIDNull() As Boolean
            Return Me.IsNull(Me.tableTruck.InfoIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInfoIDNull()
            Me(Me.tableTruck.InfoIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScheduleIDNull() As Boolean
            Return Me.IsNull(Me.tableTruck.ScheduleIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScheduleIDNull()
            Me(Me.tableTruck.ScheduleIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        '''<summary>
        '''Initialize row
        '''</summary>
        Public Sub Initialize()
            Me.pl_truckID = String.Empty
            Me.bmn = String.Empty
            Me.trucksed = String.Empty
            Me.lookupgrp = 0
            Me.reportlvl = 0
            Me.tagname = String.Empty
            Me.longname = String.Empty
            Me.InfoID = 1
            Me.ScheduleID = 0
        End Sub
        
        Public Shared Sub Copy(ByVal src As TruckRow, ByVal dest As TruckRow)
            dest.pl_truckID = src.pl_truckID
            dest.bmn = src.bmn
            dest.InfoID = src.InfoID
            dest.trucksed = src.trucksed
            dest.lookupgrp = src.lookupgrp
            dest.reportlvl = src.reportlvl
            dest.tagname = src.tagname
            dest.longname = src.longname
            dest.ScheduleID = src.ScheduleID
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AutoLogGroupRow
        Inherits Global.System.Data.DataRow
        
        Private tableAutoLogGroup As AutoLogGroupDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAutoLogGroup = CType(Me.Table,AutoLogGroupDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property idx() As Integer
            Get
                Return CType(Me(Me.tableAutoLogGroup.idxColumn),Integer)
            End Get
            Set
                Me(Me.tableAutoLogGroup.idxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property description() As String
            Get
                Return CType(Me(Me.tableAutoLogGroup.descriptionColumn),String)
            End Get
            Set
                Me(Me.tableAutoLogGroup.descriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property active() As Boolean
            Get
                Return CType(Me(Me.tableAutoLogGroup.activeColumn),Boolean)
            End Get
            Set
                Me(Me.tableAutoLogGroup.activeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property statusEmail() As String
            Get
                Return CType(Me(Me.tableAutoLogGroup.statusEmailColumn),String)
            End Get
            Set
                Me(Me.tableAutoLogGroup.statusEmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property logEmail() As String
            Get
                Return CType(Me(Me.tableAutoLogGroup.logEmailColumn),String)
            End Get
            Set
                Me(Me.tableAutoLogGroup.logEmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property collectionType() As Integer
            Get
                Return CType(Me(Me.tableAutoLogGroup.collectionTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableAutoLogGroup.collectionTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property collectPeriodInHours() As Integer
            Get
                Return CType(Me(Me.tableAutoLogGroup.collectPeriodInHoursColumn),Integer)
            End Get
            Set
                Me(Me.tableAutoLogGroup.collectPeriodInHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property collectDayOfWeek() As Integer
            Get
                Return CType(Me(Me.tableAutoLogGroup.collectDayOfWeekColumn),Integer)
            End Get
            Set
                Me(Me.tableAutoLogGroup.collectDayOfWeekColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property collectTimeOfDay() As Date
            Get
                Return CType(Me(Me.tableAutoLogGroup.collectTimeOfDayColumn),Date)
            End Get
            Set
                Me(Me.tableAutoLogGroup.collectTimeOfDayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property retryPeriodInHours() As Integer
            Get
                Return CType(Me(Me.tableAutoLogGroup.retryPeriodInHoursColumn),Integer)
            End Get
            Set
                Me(Me.tableAutoLogGroup.retryPeriodInHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property retryWhenConnected() As Boolean
            Get
                Return CType(Me(Me.tableAutoLogGroup.retryWhenConnectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableAutoLogGroup.retryWhenConnectedColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AutoLogGroupDevicesRow
        Inherits Global.System.Data.DataRow
        
        Private tableAutoLogGroupDevices As AutoLogGroupDevicesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAutoLogGroupDevices = CType(Me.Table,AutoLogGroupDevicesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property groupIdx() As Integer
            Get
                Return CType(Me(Me.tableAutoLogGroupDevices.groupIdxColumn),Integer)
            End Get
            Set
                Me(Me.tableAutoLogGroupDevices.groupIdxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property deviceIdx() As Integer
            Get
                Return CType(Me(Me.tableAutoLogGroupDevices.deviceIdxColumn),Integer)
            End Get
            Set
                Me(Me.tableAutoLogGroupDevices.deviceIdxColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class BluetoothDevicesRow
        Inherits Global.System.Data.DataRow
        
        Private tableBluetoothDevices As BluetoothDevicesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBluetoothDevices = CType(Me.Table,BluetoothDevicesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property idx() As Integer
            Get
                Return CType(Me(Me.tableBluetoothDevices.idxColumn),Integer)
            End Get
            Set
                Me(Me.tableBluetoothDevices.idxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name() As String
            Get
                Return CType(Me(Me.tableBluetoothDevices.nameColumn),String)
            End Get
            Set
                Me(Me.tableBluetoothDevices.nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property address() As String
            Get
                Return CType(Me(Me.tableBluetoothDevices.addressColumn),String)
            End Get
            Set
                Me(Me.tableBluetoothDevices.addressColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DisplayTrucksRow
        Inherits Global.System.Data.DataRow
        
        Private tableDisplayTrucks As DisplayTrucksDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDisplayTrucks = CType(Me.Table,DisplayTrucksDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lookupgrp() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDisplayTrucks.lookupgrpColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lookupgrp' in table 'DisplayTrucks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayTrucks.lookupgrpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property reportlvl() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDisplayTrucks.reportlvlColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'reportlvl' in table 'DisplayTrucks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayTrucks.reportlvlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InfoID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDisplayTrucks.InfoIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InfoID' in table 'DisplayTrucks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayTrucks.InfoIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ScheduleID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDisplayTrucks.ScheduleIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ScheduleID' in table 'DisplayTrucks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayTrucks.ScheduleIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Truck() As String
            Get
                Return CType(Me(Me.tableDisplayTrucks.TruckColumn),String)
            End Get
            Set
                Me(Me.tableDisplayTrucks.TruckColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Model() As String
            Get
                Try 
                    Return CType(Me(Me.tableDisplayTrucks.ModelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Model' in table 'DisplayTrucks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayTrucks.ModelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Entered_Service() As String
            Get
                Try 
                    Return CType(Me(Me.tableDisplayTrucks.Entered_ServiceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Entered Service' in table 'DisplayTrucks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayTrucks.Entered_ServiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableDisplayTrucks.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'DisplayTrucks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayTrucks.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableDisplayTrucks.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'DisplayTrucks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayTrucks.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Schedule() As String
            Get
                Try 
                    Return CType(Me(Me.tableDisplayTrucks.ScheduleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Schedule' in table 'DisplayTrucks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayTrucks.ScheduleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property [Group]() As String
            Get
                Try 
                    Return CType(Me(Me.tableDisplayTrucks.GroupColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Group' in table 'DisplayTrucks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDisplayTrucks.GroupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslookupgrpNull() As Boolean
            Return Me.IsNull(Me.tableDisplayTrucks.lookupgrpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlookupgrpNull()
            Me(Me.tableDisplayTrucks.lookupgrpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsreportlvlNull() As Boolean
            Return Me.IsNull(Me.tableDisplayTrucks.reportlvlColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetreportlvlNull()
            Me(Me.tableDisplayTrucks.reportlvlColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInfoIDNull() As Boolean
            Return Me.IsNull(Me.tableDisplayTrucks.InfoIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInfoIDNull()
            Me(Me.tableDisplayTrucks.InfoIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScheduleIDNull() As Boolean
            Return Me.IsNull(Me.tableDisplayTrucks.ScheduleIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScheduleIDNull()
            Me(Me.tableDisplayTrucks.ScheduleIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModelNull() As Boolean
            Return Me.IsNull(Me.tableDisplayTrucks.ModelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModelNull()
            Me(Me.tableDisplayTrucks.ModelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntered_ServiceNull() As Boolean
            Return Me.IsNull(Me.tableDisplayTrucks.Entered_ServiceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntered_ServiceNull()
            Me(Me.tableDisplayTrucks.Entered_ServiceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableDisplayTrucks.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableDisplayTrucks.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableDisplayTrucks.DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionNull()
            Me(Me.tableDisplayTrucks.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScheduleNull() As Boolean
            Return Me.IsNull(Me.tableDisplayTrucks.ScheduleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScheduleNull()
            Me(Me.tableDisplayTrucks.ScheduleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGroupNull() As Boolean
            Return Me.IsNull(Me.tableDisplayTrucks.GroupColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGroupNull()
            Me(Me.tableDisplayTrucks.GroupColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Fleet_DailyActivitySliceRow
        Inherits Global.System.Data.DataRow
        
        Private tableFleet_DailyActivitySlice As Fleet_DailyActivitySliceDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFleet_DailyActivitySlice = CType(Me.Table,Fleet_DailyActivitySliceDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TruckID() As String
            Get
                Try 
                    Return CType(Me(Me.tableFleet_DailyActivitySlice.TruckIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TruckID' in table 'Fleet_DailyActivitySlice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFleet_DailyActivitySlice.TruckIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AppDay() As Date
            Get
                Try 
                    Return CType(Me(Me.tableFleet_DailyActivitySlice.AppDayColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AppDay' in table 'Fleet_DailyActivitySlice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFleet_DailyActivitySlice.AppDayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StartTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFleet_DailyActivitySlice.StartTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StartTime' in table 'Fleet_DailyActivitySlice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFleet_DailyActivitySlice.StartTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AHRsChg() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFleet_DailyActivitySlice.AHRsChgColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AHRsChg' in table 'Fleet_DailyActivitySlice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFleet_DailyActivitySlice.AHRsChgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AHRsDisc() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFleet_DailyActivitySlice.AHRsDiscColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AHRsDisc' in table 'Fleet_DailyActivitySlice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFleet_DailyActivitySlice.AHRsDiscColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DurChg() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFleet_DailyActivitySlice.DurChgColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DurChg' in table 'Fleet_DailyActivitySlice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFleet_DailyActivitySlice.DurChgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DurDisc() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFleet_DailyActivitySlice.DurDiscColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DurDisc' in table 'Fleet_DailyActivitySlice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFleet_DailyActivitySlice.DurDiscColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DurIdle() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFleet_DailyActivitySlice.DurIdleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DurIdle' in table 'Fleet_DailyActivitySlice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFleet_DailyActivitySlice.DurIdleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Shift() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFleet_DailyActivitySlice.ShiftColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shift' in table 'Fleet_DailyActivitySlice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFleet_DailyActivitySlice.ShiftColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShiftStatus() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFleet_DailyActivitySlice.ShiftStatusColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShiftStatus' in table 'Fleet_DailyActivitySlice' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFleet_DailyActivitySlice.ShiftStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTruckIDNull() As Boolean
            Return Me.IsNull(Me.tableFleet_DailyActivitySlice.TruckIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTruckIDNull()
            Me(Me.tableFleet_DailyActivitySlice.TruckIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAppDayNull() As Boolean
            Return Me.IsNull(Me.tableFleet_DailyActivitySlice.AppDayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAppDayNull()
            Me(Me.tableFleet_DailyActivitySlice.AppDayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStartTimeNull() As Boolean
            Return Me.IsNull(Me.tableFleet_DailyActivitySlice.StartTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStartTimeNull()
            Me(Me.tableFleet_DailyActivitySlice.StartTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAHRsChgNull() As Boolean
            Return Me.IsNull(Me.tableFleet_DailyActivitySlice.AHRsChgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAHRsChgNull()
            Me(Me.tableFleet_DailyActivitySlice.AHRsChgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAHRsDiscNull() As Boolean
            Return Me.IsNull(Me.tableFleet_DailyActivitySlice.AHRsDiscColumn)
        End Function
        
    End Class
    
End Class
