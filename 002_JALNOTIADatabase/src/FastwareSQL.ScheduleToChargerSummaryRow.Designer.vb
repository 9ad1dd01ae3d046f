Partial Public Class FastwareSQL
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ScheduleRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScheduleNameNull()
            Me(Me.tableSchedule.ScheduleNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ShiftBreakRow
        Inherits Global.System.Data.DataRow
        
        Private tableShiftBreak As ShiftBreakDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableShiftBreak = CType(Me.Table,ShiftBreakDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BreakID() As Integer
            Get
                Return CType(Me(Me.tableShiftBreak.BreakIDColumn),Integer)
            End Get
            Set
                Me(Me.tableShiftBreak.BreakIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShiftID() As Integer
            Get
                Return CType(Me(Me.tableShiftBreak.ShiftIDColumn),Integer)
            End Get
            Set
                Me(Me.tableShiftBreak.ShiftIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BreakStart() As Date
            Get
                Return CType(Me(Me.tableShiftBreak.BreakStartColumn),Date)
            End Get
            Set
                Me(Me.tableShiftBreak.BreakStartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BreakEnd() As Date
            Get
                Return CType(Me(Me.tableShiftBreak.BreakEndColumn),Date)
            End Get
            Set
                Me(Me.tableShiftBreak.BreakEndColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BreakCharge() As Boolean
            Get
                Return CType(Me(Me.tableShiftBreak.BreakChargeColumn),Boolean)
            End Get
            Set
                Me(Me.tableShiftBreak.BreakChargeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BreakFinish() As Boolean
            Get
                Return CType(Me(Me.tableShiftBreak.BreakFinishColumn),Boolean)
            End Get
            Set
                Me(Me.tableShiftBreak.BreakFinishColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ShiftRow
        Inherits Global.System.Data.DataRow
        
        Private tableShift As ShiftDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableShift = CType(Me.Table,ShiftDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShiftID() As Integer
            Get
                Return CType(Me(Me.tableShift.ShiftIDColumn),Integer)
            End Get
            Set
                Me(Me.tableShift.ShiftIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ScheduleID() As Integer
            Get
                Return CType(Me(Me.tableShift.ScheduleIDColumn),Integer)
            End Get
            Set
                Me(Me.tableShift.ScheduleIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShiftNum() As Integer
            Get
                Return CType(Me(Me.tableShift.ShiftNumColumn),Integer)
            End Get
            Set
                Me(Me.tableShift.ShiftNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShiftStart() As Date
            Get
                Return CType(Me(Me.tableShift.ShiftStartColumn),Date)
            End Get
            Set
                Me(Me.tableShift.ShiftStartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShiftEnd() As Date
            Get
                Return CType(Me(Me.tableShift.ShiftEndColumn),Date)
            End Get
            Set
                Me(Me.tableShift.ShiftEndColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FinishAfterShift() As Boolean
            Get
                Return CType(Me(Me.tableShift.FinishAfterShiftColumn),Boolean)
            End Get
            Set
                Me(Me.tableShift.FinishAfterShiftColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class StartEndMaxDataRow
        Inherits Global.System.Data.DataRow
        
        Private tableStartEndMaxData As StartEndMaxDataDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableStartEndMaxData = CType(Me.Table,StartEndMaxDataDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StartDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableStartEndMaxData.StartDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StartDate' in table 'StartEndMaxData' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStartEndMaxData.StartDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EndDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableStartEndMaxData.EndDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EndDate' in table 'StartEndMaxData' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStartEndMaxData.EndDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStartDateNull() As Boolean
            Return Me.IsNull(Me.tableStartEndMaxData.StartDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStartDateNull()
            Me(Me.tableStartEndMaxData.StartDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEndDateNull() As Boolean
            Return Me.IsNull(Me.tableStartEndMaxData.EndDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEndDateNull()
            Me(Me.tableStartEndMaxData.EndDateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class BatterySummaryRow
        Inherits Global.System.Data.DataRow
        
        Private tableBatterySummary As BatterySummaryDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBatterySummary = CType(Me.Table,BatterySummaryDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bin() As String
            Get
                Return CType(Me(Me.tableBatterySummary.binColumn),String)
            End Get
            Set
                Me(Me.tableBatterySummary.binColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bsn() As String
            Get
                Try 
                    Return CType(Me(Me.tableBatterySummary.bsnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bsn' in table 'BatterySummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBatterySummary.bsnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bmn() As String
            Get
                Try 
                    Return CType(Me(Me.tableBatterySummary.bmnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bmn' in table 'BatterySummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBatterySummary.bmnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bv() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableBatterySummary.bvColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bv' in table 'BatterySummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBatterySummary.bvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bah() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableBatterySummary.bahColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bah' in table 'BatterySummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBatterySummary.bahColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bm() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableBatterySummary.bmColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bm' in table 'BatterySummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBatterySummary.bmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bsed() As String
            Get
                Try 
                    Return CType(Me(Me.tableBatterySummary.bsedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bsed' in table 'BatterySummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBatterySummary.bsedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tagname() As String
            Get
                Try 
                    Return CType(Me(Me.tableBatterySummary.tagnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tagname' in table 'BatterySummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBatterySummary.tagnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property longname() As String
            Get
                Try 
                    Return CType(Me(Me.tableBatterySummary.longnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'longname' in table 'BatterySummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBatterySummary.longnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Manufacturer() As String
            Get
                Try 
                    Return CType(Me(Me.tableBatterySummary.ManufacturerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Manufacturer' in table 'BatterySummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBatterySummary.ManufacturerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property records() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableBatterySummary.recordsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'records' in table 'BatterySummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBatterySummary.recordsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirstData() As Date
            Get
                Try 
                    Return CType(Me(Me.tableBatterySummary.FirstDataColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirstData' in table 'BatterySummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBatterySummary.FirstDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastData() As Date
            Get
                Try 
                    Return CType(Me(Me.tableBatterySummary.LastDataColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastData' in table 'BatterySummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBatterySummary.LastDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pl_data() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableBatterySummary.pl_dataColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pl_data' in table 'BatterySummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBatterySummary.pl_dataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbsnNull() As Boolean
            Return Me.IsNull(Me.tableBatterySummary.bsnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbsnNull()
            Me(Me.tableBatterySummary.bsnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbmnNull() As Boolean
            Return Me.IsNull(Me.tableBatterySummary.bmnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbmnNull()
            Me(Me.tableBatterySummary.bmnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbvNull() As Boolean
            Return Me.IsNull(Me.tableBatterySummary.bvColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbvNull()
            Me(Me.tableBatterySummary.bvColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbahNull() As Boolean
            Return Me.IsNull(Me.tableBatterySummary.bahColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbahNull()
            Me(Me.tableBatterySummary.bahColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbmNull() As Boolean
            Return Me.IsNull(Me.tableBatterySummary.bmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbmNull()
            Me(Me.tableBatterySummary.bmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbsedNull() As Boolean
            Return Me.IsNull(Me.tableBatterySummary.bsedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbsedNull()
            Me(Me.tableBatterySummary.bsedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstagnameNull() As Boolean
            Return Me.IsNull(Me.tableBatterySummary.tagnameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettagnameNull()
            Me(Me.tableBatterySummary.tagnameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslongnameNull() As Boolean
            Return Me.IsNull(Me.tableBatterySummary.longnameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlongnameNull()
            Me(Me.tableBatterySummary.longnameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsManufacturerNull() As Boolean
            Return Me.IsNull(Me.tableBatterySummary.ManufacturerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetManufacturerNull()
            Me(Me.tableBatterySummary.ManufacturerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrecordsNull() As Boolean
            Return Me.IsNull(Me.tableBatterySummary.recordsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrecordsNull()
            Me(Me.tableBatterySummary.recordsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirstDataNull() As Boolean
            Return Me.IsNull(Me.tableBatterySummary.FirstDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirstDataNull()
            Me(Me.tableBatterySummary.FirstDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastDataNull() As Boolean
            Return Me.IsNull(Me.tableBatterySummary.LastDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastDataNull()
            Me(Me.tableBatterySummary.LastDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispl_dataNull() As Boolean
            Return Me.IsNull(Me.tableBatterySummary.pl_dataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpl_dataNull()
            Me(Me.tableBatterySummary.pl_dataColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ChargerSummaryRow
        Inherits Global.System.Data.DataRow
        
        Private tableChargerSummary As ChargerSummaryDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableChargerSummary = CType(Me.Table,ChargerSummaryDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cid() As String
            Get
                Return CType(Me(Me.tableChargerSummary.cidColumn),String)
            End Get
            Set
                Me(Me.tableChargerSummary.cidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cfv() As String
            Get
                Try 
                    Return CType(Me(Me.tableChargerSummary.cfvColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cfv' in table 'ChargerSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChargerSummary.cfvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cmn() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableChargerSummary.cmnColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cmn' in table 'ChargerSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChargerSummary.cmnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tagname() As String
            Get
                Try 
                    Return CType(Me(Me.tableChargerSummary.tagnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tagname' in table 'ChargerSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChargerSummary.tagnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property longname() As String
            Get
                Try 
                    Return CType(Me(Me.tableChargerSummary.longnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'longname' in table 'ChargerSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChargerSummary.longnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Model() As String
            Get
                Try 
                    Return CType(Me(Me.tableChargerSummary.ModelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Model' in table 'ChargerSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChargerSummary.ModelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property records() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableChargerSummary.recordsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'records' in table 'ChargerSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChargerSummary.recordsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirstData() As Date
            Get
                Try 
                    Return CType(Me(Me.tableChargerSummary.FirstDataColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirstData' in table 'ChargerSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChargerSummary.FirstDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastData() As Date
            Get
                Try 
                    Return CType(Me(Me.tableChargerSummary.LastDataColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastData' in table 'ChargerSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChargerSummary.LastDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscfvNull() As Boolean
            Return Me.IsNull(Me.tableChargerSummary.cfvColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcfvNull()
            Me(Me.tableChargerSummary.cfvColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscmnNull() As Boolean
            Return Me.IsNull(Me.tableChargerSummary.cmnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcmnNull()
            Me(Me.tableChargerSummary.cmnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstagnameNull() As Boolean
            Return Me.IsNull(Me.tableChargerSummary.tagnameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettagnameNull()
            Me(Me.tableChargerSummary.tagnameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslongnameNull() As Boolean
            Return Me.IsNull(Me.tableChargerSummary.longnameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlongnameNull()
            Me(Me.tableChargerSummary.longnameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModelNull() As Boolean
            Return Me.IsNull(Me.tableChargerSummary.ModelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModelNull()
            Me(Me.tableChargerSummary.ModelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrecordsNull() As Boolean
            Return Me.IsNull(Me.tableChargerSummary.recordsColumn)
        End Function
    End Class
    
End Class
