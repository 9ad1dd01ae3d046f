Option Strict Off
Option Explicit On

Partial Public Class FASTWareDB
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MaxDataRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbdataNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.bdataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbdataNull()
            Me(Me.tableMaxData.bdataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstransidNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.transidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettransidNull()
            Me(Me.tableMaxData.transidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbinNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.binColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbinNull()
            Me(Me.tableMaxData.binColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscidNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.cidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcidNull()
            Me(Me.tableMaxData.cidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbccnNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.bccnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbccnNull()
            Me(Me.tableMaxData.bccnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscdNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.cdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcdNull()
            Me(Me.tableMaxData.cdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscstNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.cstColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcstNull()
            Me(Me.tableMaxData.cstColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstctNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.tctColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettctNull()
            Me(Me.tableMaxData.tctColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspcvNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.pcvColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpcvNull()
            Me(Me.tableMaxData.pcvColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsecvNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.ecvColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetecvNull()
            Me(Me.tableMaxData.ecvColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmcvNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.mcvColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmcvNull()
            Me(Me.tableMaxData.mcvColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbvmaxNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.bvmaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbvmaxNull()
            Me(Me.tableMaxData.bvmaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbvmaxdNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.bvmaxdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbvmaxdNull()
            Me(Me.tableMaxData.bvmaxdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbvmaxtNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.bvmaxtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbvmaxtNull()
            Me(Me.tableMaxData.bvmaxtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbvminNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.bvminColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbvminNull()
            Me(Me.tableMaxData.bvminColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbvmindNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.bvmindColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbvmindNull()
            Me(Me.tableMaxData.bvmindColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbvmintNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.bvmintColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbvmintNull()
            Me(Me.tableMaxData.bvmintColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbelhighNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.belhighColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbelhighNull()
            Me(Me.tableMaxData.belhighColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbellowNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.bellowColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbellowNull()
            Me(Me.tableMaxData.bellowColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IseelhighNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.eelhighColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeteelhighNull()
            Me(Me.tableMaxData.eelhighColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IseellowNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.eellowColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeteellowNull()
            Me(Me.tableMaxData.eellowColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbtbNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.btbColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbtbNull()
            Me(Me.tableMaxData.btbColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbteNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.bteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbteNull()
            Me(Me.tableMaxData.bteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbtmaxNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.btmaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbtmaxNull()
            Me(Me.tableMaxData.btmaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbtmaxdNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.btmaxdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbtmaxdNull()
            Me(Me.tableMaxData.btmaxdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbtmaxtNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.btmaxtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbtmaxtNull()
            Me(Me.tableMaxData.btmaxtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbtminNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.btminColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbtminNull()
            Me(Me.tableMaxData.btminColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbtmindNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.btmindColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbtmindNull()
            Me(Me.tableMaxData.btmindColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbtmintNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.btmintColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbtmintNull()
            Me(Me.tableMaxData.btmintColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbscNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.bscColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbscNull()
            Me(Me.tableMaxData.bscColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsescNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.escColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetescNull()
            Me(Me.tableMaxData.escColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmcaNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.mcaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmcaNull()
            Me(Me.tableMaxData.mcaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsahrNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.ahrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetahrNull()
            Me(Me.tableMaxData.ahrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstimetkNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.timetkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettimetkNull()
            Me(Me.tableMaxData.timetkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstimeccNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.timeccColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettimeccNull()
            Me(Me.tableMaxData.timeccColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstimecvNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.timecvColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettimecvNull()
            Me(Me.tableMaxData.timecvColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstimefinNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.timefinColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettimefinNull()
            Me(Me.tableMaxData.timefinColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstimeeqNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.timeeqColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettimeeqNull()
            Me(Me.tableMaxData.timeeqColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrctNull() As Boolean
            Return Me.IsNull(Me.tableMaxData.rctColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrctNull()
            Me(Me.tableMaxData.rctColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TERMINATIONRow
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
                Try 
                    Return CType(Me(Me.tableTERMINATION.ReasonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Reason' in table 'TERMINATION' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTERMINATION.ReasonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReasonNull() As Boolean
            Return Me.IsNull(Me.tableTERMINATION.ReasonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReasonNull()
            Me(Me.tableTERMINATION.ReasonColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ManufacturerRow
        Inherits Global.System.Data.DataRow
        
        Private tableManufacturer As ManufacturerDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableManufacturer = CType(Me.Table,ManufacturerDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Code() As Integer
            Get
                Return CType(Me(Me.tableManufacturer.CodeColumn),Integer)
            End Get
            Set
                Me(Me.tableManufacturer.CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Manufacturer() As String
            Get
                Try 
                    Return CType(Me(Me.tableManufacturer.ManufacturerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Manufacturer' in table 'Manufacturer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableManufacturer.ManufacturerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BatteryRow() As BatteryRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("BatMfg")),BatteryRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("BatMfg"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsManufacturerNull() As Boolean
            Return Me.IsNull(Me.tableManufacturer.ManufacturerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetManufacturerNull()
            Me(Me.tableManufacturer.ManufacturerColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ExceptionLogRow
        Inherits Global.System.Data.DataRow
        
        Private tableExceptionLog As ExceptionLogDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableExceptionLog = CType(Me.Table,ExceptionLogDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property excid() As Integer
            Get
                Return CType(Me(Me.tableExceptionLog.excidColumn),Integer)
            End Get
            Set
                Me(Me.tableExceptionLog.excidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property excdate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableExceptionLog.excdateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'excdate' in table 'ExceptionLog' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExceptionLog.excdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property excrecdate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableExceptionLog.excrecdateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'excrecdate' in table 'ExceptionLog' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExceptionLog.excrecdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property exctypeid() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableExceptionLog.exctypeidColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'exctypeid' in table 'ExceptionLog' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExceptionLog.exctypeidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property idx() As String
            Get
                Try 
                    Return CType(Me(Me.tableExceptionLog.idxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'idx' in table 'ExceptionLog' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExceptionLog.idxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bin() As String
            Get
                Try 
                    Return CType(Me(Me.tableExceptionLog.binColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bin' in table 'ExceptionLog' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExceptionLog.binColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cid() As String
            Get
                Try 
                    Return CType(Me(Me.tableExceptionLog.cidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cid' in table 'ExceptionLog' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExceptionLog.cidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property excack() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableExceptionLog.excackColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'excack' in table 'ExceptionLog' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExceptionLog.excackColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property excackdate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableExceptionLog.excackdateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'excackdate' in table 'ExceptionLog' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExceptionLog.excackdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property excacknote() As String
            Get
                Try 
                    Return CType(Me(Me.tableExceptionLog.excacknoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'excacknote' in table 'ExceptionLog' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExceptionLog.excacknoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property excsum() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableExceptionLog.excsumColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'excsum' in table 'ExceptionLog' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExceptionLog.excsumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexcdateNull() As Boolean
            Return Me.IsNull(Me.tableExceptionLog.excdateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexcdateNull()
            Me(Me.tableExceptionLog.excdateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexcrecdateNull() As Boolean
            Return Me.IsNull(Me.tableExceptionLog.excrecdateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexcrecdateNull()
            Me(Me.tableExceptionLog.excrecdateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexctypeidNull() As Boolean
            Return Me.IsNull(Me.tableExceptionLog.exctypeidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexctypeidNull()
            Me(Me.tableExceptionLog.exctypeidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsidxNull() As Boolean
            Return Me.IsNull(Me.tableExceptionLog.idxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetidxNull()
            Me(Me.tableExceptionLog.idxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbinNull() As Boolean
            Return Me.IsNull(Me.tableExceptionLog.binColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbinNull()
            Me(Me.tableExceptionLog.binColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscidNull() As Boolean
            Return Me.IsNull(Me.tableExceptionLog.cidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcidNull()
            Me(Me.tableExceptionLog.cidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexcackNull() As Boolean
            Return Me.IsNull(Me.tableExceptionLog.excackColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexcackNull()
            Me(Me.tableExceptionLog.excackColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexcackdateNull() As Boolean
            Return Me.IsNull(Me.tableExceptionLog.excackdateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexcackdateNull()
            Me(Me.tableExceptionLog.excackdateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexcacknoteNull() As Boolean
            Return Me.IsNull(Me.tableExceptionLog.excacknoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexcacknoteNull()
            Me(Me.tableExceptionLog.excacknoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexcsumNull() As Boolean
            Return Me.IsNull(Me.tableExceptionLog.excsumColumn)
        End Function
        
    End Class
    
End Class
