Partial Public Class FastwareSQL
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DatabaseInfoRow
        Inherits Global.System.Data.DataRow
        
        Private tableDatabaseInfo As DatabaseInfoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDatabaseInfo = CType(Me.Table,DatabaseInfoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InfoID() As Integer
            Get
                Return CType(Me(Me.tableDatabaseInfo.InfoIDColumn),Integer)
            End Get
            Set
                Me(Me.tableDatabaseInfo.InfoIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Customer() As String
            Get
                Try 
                    Return CType(Me(Me.tableDatabaseInfo.CustomerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Customer' in table 'DatabaseInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDatabaseInfo.CustomerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableDatabaseInfo.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'DatabaseInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDatabaseInfo.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateCreated() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDatabaseInfo.DateCreatedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateCreated' in table 'DatabaseInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDatabaseInfo.DateCreatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastUpdate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDatabaseInfo.LastUpdateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastUpdate' in table 'DatabaseInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDatabaseInfo.LastUpdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Version() As String
            Get
                Try 
                    Return CType(Me(Me.tableDatabaseInfo.VersionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Version' in table 'DatabaseInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDatabaseInfo.VersionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataStartDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDatabaseInfo.DataStartDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataStartDate' in table 'DatabaseInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDatabaseInfo.DataStartDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataSources() As String
            Get
                Return CType(Me(Me.tableDatabaseInfo.DataSourcesColumn),String)
            End Get
            Set
                Me(Me.tableDatabaseInfo.DataSourcesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UseExclusionList() As Boolean
            Get
                Return CType(Me(Me.tableDatabaseInfo.UseExclusionListColumn),Boolean)
            End Get
            Set
                Me(Me.tableDatabaseInfo.UseExclusionListColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UseInclusionList() As Boolean
            Get
                Return CType(Me(Me.tableDatabaseInfo.UseInclusionListColumn),Boolean)
            End Get
            Set
                Me(Me.tableDatabaseInfo.UseInclusionListColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCustomerNull() As Boolean
            Return Me.IsNull(Me.tableDatabaseInfo.CustomerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCustomerNull()
            Me(Me.tableDatabaseInfo.CustomerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableDatabaseInfo.DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionNull()
            Me(Me.tableDatabaseInfo.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateCreatedNull() As Boolean
            Return Me.IsNull(Me.tableDatabaseInfo.DateCreatedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateCreatedNull()
            Me(Me.tableDatabaseInfo.DateCreatedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastUpdateNull() As Boolean
            Return Me.IsNull(Me.tableDatabaseInfo.LastUpdateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastUpdateNull()
            Me(Me.tableDatabaseInfo.LastUpdateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVersionNull() As Boolean
            Return Me.IsNull(Me.tableDatabaseInfo.VersionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVersionNull()
            Me(Me.tableDatabaseInfo.VersionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataStartDateNull() As Boolean
            Return Me.IsNull(Me.tableDatabaseInfo.DataStartDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataStartDateNull()
            Me(Me.tableDatabaseInfo.DataStartDateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ExclusionListRow
        Inherits Global.System.Data.DataRow
        
        Private tableExclusionList As ExclusionListDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableExclusionList = CType(Me.Table,ExclusionListDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DeviceName() As String
            Get
                Try 
                    Return CType(Me(Me.tableExclusionList.DeviceNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DeviceName' in table 'ExclusionList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExclusionList.DeviceNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDeviceNameNull() As Boolean
            Return Me.IsNull(Me.tableExclusionList.DeviceNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDeviceNameNull()
            Me(Me.tableExclusionList.DeviceNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class InclusionListRow
        Inherits Global.System.Data.DataRow

        Private tableInclusionList As InclusionListDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableInclusionList = CType(Me.Table, InclusionListDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DeviceName() As String
            Get
                Try
                    Return CType(Me(Me.tableInclusionList.DeviceNameColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DeviceName' in table 'InclusionList' is DBNull.", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableInclusionList.DeviceNameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDeviceNameNull() As Boolean
            Return Me.IsNull(Me.tableInclusionList.DeviceNameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDeviceNameNull()
            Me(Me.tableInclusionList.DeviceNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class ExceptionParmDefRow
        Inherits Global.System.Data.DataRow

        Private tableExceptionParmDef As ExceptionParmDefDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableExceptionParmDef = CType(Me.Table, ExceptionParmDefDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property excparmdefid() As Integer
            Get
                Return CType(Me(Me.tableExceptionParmDef.excparmdefidColumn), Integer)
            End Get
            Set(value As Integer)
                Me(Me.tableExceptionParmDef.excparmdefidColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property exctypeid() As Integer
            Get
                Return CType(Me(Me.tableExceptionParmDef.exctypeidColumn), Integer)
            End Get
            Set(value As Integer)
                Me(Me.tableExceptionParmDef.exctypeidColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property excparmname() As String
            Get
                Return CType(Me(Me.tableExceptionParmDef.excparmnameColumn), String)
            End Get
            Set(value As String)
                Me(Me.tableExceptionParmDef.excparmnameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property excparmdesc() As String
            Get
                Try
                    Return CType(Me(Me.tableExceptionParmDef.excparmdescColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'excparmdesc' in table 'ExceptionParmDef' is DBNull.", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableExceptionParmDef.excparmdescColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property excparmtype() As Integer
            Get
                Return CType(Me(Me.tableExceptionParmDef.excparmtypeColumn), Integer)
            End Get
            Set(value As Integer)
                Me(Me.tableExceptionParmDef.excparmtypeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property excparmdefault() As Double
            Get
                Return CType(Me(Me.tableExceptionParmDef.excparmdefaultColumn), Double)
            End Get
            Set(value As Double)
                Me(Me.tableExceptionParmDef.excparmdefaultColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property excparmhlimit() As Double
            Get
                Return CType(Me(Me.tableExceptionParmDef.excparmhlimitColumn), Double)
            End Get
            Set(value As Double)
                Me(Me.tableExceptionParmDef.excparmhlimitColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property excparmllimit() As Double
            Get
                Return CType(Me(Me.tableExceptionParmDef.excparmllimitColumn), Double)
            End Get
            Set(value As Double)
                Me(Me.tableExceptionParmDef.excparmllimitColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property excparmsortindex() As Integer
            Get
                Return CType(Me(Me.tableExceptionParmDef.excparmsortindexColumn), Integer)
            End Get
            Set(value As Integer)
                Me(Me.tableExceptionParmDef.excparmsortindexColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property excparmvisible() As Boolean
            Get
                Return CType(Me(Me.tableExceptionParmDef.excparmvisibleColumn), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableExceptionParmDef.excparmvisibleColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsexcparmdescNull() As Boolean
            Return Me.IsNull(Me.tableExceptionParmDef.excparmdescColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetexcparmdescNull()
            Me(Me.tableExceptionParmDef.excparmdescColumn) = Global.System.Convert.DBNull
        End Sub

        Public Enum FormatType
            fmtBoolean
            fmtInteger
            fmtDouble
        End Enum

        Public ReadOnly Property Format() As FormatType
            Get
                Select Case excparmtype
                    Case (1)
                        Return FormatType.fmtInteger
                    Case (2)
                        Return FormatType.fmtBoolean
                    Case (3)
                        Return FormatType.fmtDouble
                End Select
            End Get
        End Property

    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class ExceptionTypeRow
        Inherits Global.System.Data.DataRow

        Private tableExceptionType As ExceptionTypeDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableExceptionType = CType(Me.Table, ExceptionTypeDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property exctypeid() As Integer
            Get
                Return CType(Me(Me.tableExceptionType.exctypeidColumn), Integer)
            End Get
            Set(value As Integer)
                Me(Me.tableExceptionType.exctypeidColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property excctgid() As Integer
            Get
                Return CType(Me(Me.tableExceptionType.excctgidColumn), Integer)
            End Get
            Set(value As Integer)
                Me(Me.tableExceptionType.excctgidColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property exctypename() As String
            Get
                Return CType(Me(Me.tableExceptionType.exctypenameColumn), String)
            End Get
            Set(value As String)
                Me(Me.tableExceptionType.exctypenameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property exctypedesc() As String
            Get
                Try
                    Return CType(Me(Me.tableExceptionType.exctypedescColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'exctypedesc' in table 'ExceptionType' is DBNull.", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableExceptionType.exctypedescColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property exctypesourcepl() As Boolean
            Get
                Return CType(Me(Me.tableExceptionType.exctypesourceplColumn), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableExceptionType.exctypesourceplColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property exctypesourceexp() As Boolean
            Get
                Return CType(Me(Me.tableExceptionType.exctypesourceexpColumn), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableExceptionType.exctypesourceexpColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property exctypesortindex() As Integer
            Get
                Return CType(Me(Me.tableExceptionType.exctypesortindexColumn), Integer)
            End Get
            Set(value As Integer)
                Me(Me.tableExceptionType.exctypesortindexColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsexctypedescNull() As Boolean
            Return Me.IsNull(Me.tableExceptionType.exctypedescColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetexctypedescNull()
            Me(Me.tableExceptionType.exctypedescColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class MaxDataExpRow
        Inherits Global.System.Data.DataRow

        Private tableMaxDataExp As MaxDataExpDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMaxDataExp = CType(Me.Table, MaxDataExpDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property idx() As String
            Get
                Return CType(Me(Me.tableMaxDataExp.idxColumn), String)
            End Get
            Set(value As String)
                Me(Me.tableMaxDataExp.idxColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property rectype() As String
            Get
                Return CType(Me(Me.tableMaxDataExp.rectypeColumn), String)
            End Get
            Set(value As String)
                Me(Me.tableMaxDataExp.rectypeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property cdata() As Boolean
            Get
                Return CType(Me(Me.tableMaxDataExp.cdataColumn), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableMaxDataExp.cdataColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property bdata() As Boolean
            Get
                Return CType(Me(Me.tableMaxDataExp.bdataColumn), Boolean)
            End Get
            Set(value As Boolean)
                Me(Me.tableMaxDataExp.bdataColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property transid() As Integer
            Get
                Try
                    Return CType(Me(Me.tableMaxDataExp.transidColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'transid' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set(value As Integer)
                Me(Me.tableMaxDataExp.transidColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property bin() As String
            Get
                Try
                    Return CType(Me(Me.tableMaxDataExp.binColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bin' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableMaxDataExp.binColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property cid() As String
            Get
                Try
                    Return CType(Me(Me.tableMaxDataExp.cidColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cid' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableMaxDataExp.cidColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property bccn() As Integer
            Get
                Try
                    Return CType(Me(Me.tableMaxDataExp.bccnColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bccn' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set(value As Integer)
                Me(Me.tableMaxDataExp.bccnColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property cd() As Date
            Get
                Try
                    Return CType(Me(Me.tableMaxDataExp.cdColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cd' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set(value As Date)
                Me(Me.tableMaxDataExp.cdColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property cst() As Integer
            Get
                Try
                    Return CType(Me(Me.tableMaxDataExp.cstColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cst' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set(value As Integer)
                Me(Me.tableMaxDataExp.cstColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property tct() As Integer
            Get
                Try
                    Return CType(Me(Me.tableMaxDataExp.tctColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tct' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set(value As Integer)
                Me(Me.tableMaxDataExp.tctColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property pcv() As Double
            Get
                Try
                    Return CType(Me(Me.tableMaxDataExp.pcvColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pcv' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set(value As Double)
                Me(Me.tableMaxDataExp.pcvColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ecv() As Double
            Get
                Try
                    Return CType(Me(Me.tableMaxDataExp.ecvColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ecv' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set(value As Double)
                Me(Me.tableMaxDataExp.ecvColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property mcv() As Double
            Get
                Try
                    Return CType(Me(Me.tableMaxDataExp.mcvColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mcv' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set(value As Double)
                Me(Me.tableMaxDataExp.mcvColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property bvmax() As Double
            Get
                Try
                    Return CType(Me(Me.tableMaxDataExp.bvmaxColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bvmax' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set(value As Double)
                Me(Me.tableMaxDataExp.bvmaxColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property bvmaxd() As Date
            Get
                Try
                    Return CType(Me(Me.tableMaxDataExp.bvmaxdColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bvmaxd' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set(value As Date)
                Me(Me.tableMaxDataExp.bvmaxdColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property bvmaxt() As Integer
            Get
                Try
                    Return CType(Me(Me.tableMaxDataExp.bvmaxtColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bvmaxt' in table 'MaxDataExp' is DBNull.", e)
                End Try
            End Get
            Set(value As Integer)
                Me(Me.tableMaxDataExp.bvmaxtColumn) = value
            End Set
        End Property

    End Class
    
End Class
