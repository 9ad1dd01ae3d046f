Option Strict Off
Option Explicit On

Partial Public Class FASTWareDB
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ExceptionLogRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexcsumNull()
            Me(Me.tableExceptionLog.excsumColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ExceptionTypeRow
        Inherits Global.System.Data.DataRow
        
        Private tableExceptionType As ExceptionTypeDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableExceptionType = CType(Me.Table,ExceptionTypeDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property exctypeid() As Integer
            Get
                Return CType(Me(Me.tableExceptionType.exctypeidColumn),Integer)
            End Get
            Set
                Me(Me.tableExceptionType.exctypeidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property excctgid() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableExceptionType.excctgidColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'excctgid' in table 'ExceptionType' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExceptionType.excctgidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property exctypename() As String
            Get
                Try 
                    Return CType(Me(Me.tableExceptionType.exctypenameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'exctypename' in table 'ExceptionType' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExceptionType.exctypenameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property exctypedesc() As String
            Get
                Try 
                    Return CType(Me(Me.tableExceptionType.exctypedescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'exctypedesc' in table 'ExceptionType' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExceptionType.exctypedescColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexcctgidNull() As Boolean
            Return Me.IsNull(Me.tableExceptionType.excctgidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexcctgidNull()
            Me(Me.tableExceptionType.excctgidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexctypenameNull() As Boolean
            Return Me.IsNull(Me.tableExceptionType.exctypenameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexctypenameNull()
            Me(Me.tableExceptionType.exctypenameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexctypedescNull() As Boolean
            Return Me.IsNull(Me.tableExceptionType.exctypedescColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexctypedescNull()
            Me(Me.tableExceptionType.exctypedescColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ExceptionCategoryRow
        Inherits Global.System.Data.DataRow
        
        Private tableExceptionCategory As ExceptionCategoryDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableExceptionCategory = CType(Me.Table,ExceptionCategoryDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property excctgid() As Integer
            Get
                Return CType(Me(Me.tableExceptionCategory.excctgidColumn),Integer)
            End Get
            Set
                Me(Me.tableExceptionCategory.excctgidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property excctgname() As String
            Get
                Try 
                    Return CType(Me(Me.tableExceptionCategory.excctgnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'excctgname' in table 'ExceptionCategory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExceptionCategory.excctgnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property excctgdesc() As String
            Get
                Try 
                    Return CType(Me(Me.tableExceptionCategory.excctgdescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'excctgdesc' in table 'ExceptionCategory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExceptionCategory.excctgdescColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexcctgnameNull() As Boolean
            Return Me.IsNull(Me.tableExceptionCategory.excctgnameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexcctgnameNull()
            Me(Me.tableExceptionCategory.excctgnameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexcctgdescNull() As Boolean
            Return Me.IsNull(Me.tableExceptionCategory.excctgdescColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexcctgdescNull()
            Me(Me.tableExceptionCategory.excctgdescColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ExceptionParameterRow
        Inherits Global.System.Data.DataRow
        
        Private tableExceptionParameter As ExceptionParameterDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableExceptionParameter = CType(Me.Table,ExceptionParameterDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property excparmid() As Integer
            Get
                Return CType(Me(Me.tableExceptionParameter.excparmidColumn),Integer)
            End Get
            Set
                Me(Me.tableExceptionParameter.excparmidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property excparmdefid() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableExceptionParameter.excparmdefidColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'excparmdefid' in table 'ExceptionParameter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExceptionParameter.excparmdefidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property excparmvalue() As Single
            Get
                Try 
                    Return CType(Me(Me.tableExceptionParameter.excparmvalueColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'excparmvalue' in table 'ExceptionParameter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExceptionParameter.excparmvalueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lookupgrp() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableExceptionParameter.lookupgrpColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lookupgrp' in table 'ExceptionParameter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExceptionParameter.lookupgrpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bin() As String
            Get
                Try 
                    Return CType(Me(Me.tableExceptionParameter.binColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bin' in table 'ExceptionParameter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExceptionParameter.binColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cid() As String
            Get
                Try 
                    Return CType(Me(Me.tableExceptionParameter.cidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cid' in table 'ExceptionParameter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExceptionParameter.cidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexcparmdefidNull() As Boolean
            Return Me.IsNull(Me.tableExceptionParameter.excparmdefidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexcparmdefidNull()
            Me(Me.tableExceptionParameter.excparmdefidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexcparmvalueNull() As Boolean
            Return Me.IsNull(Me.tableExceptionParameter.excparmvalueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexcparmvalueNull()
            Me(Me.tableExceptionParameter.excparmvalueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslookupgrpNull() As Boolean
            Return Me.IsNull(Me.tableExceptionParameter.lookupgrpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlookupgrpNull()
            Me(Me.tableExceptionParameter.lookupgrpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbinNull() As Boolean
            Return Me.IsNull(Me.tableExceptionParameter.binColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbinNull()
            Me(Me.tableExceptionParameter.binColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscidNull() As Boolean
            Return Me.IsNull(Me.tableExceptionParameter.cidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcidNull()
            Me(Me.tableExceptionParameter.cidColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ExceptionParmDefRow
        Inherits Global.System.Data.DataRow
        
        Private tableExceptionParmDef As ExceptionParmDefDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableExceptionParmDef = CType(Me.Table,ExceptionParmDefDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property excparmdefid() As Integer
            Get
                Return CType(Me(Me.tableExceptionParmDef.excparmdefidColumn),Integer)
            End Get
            Set
                Me(Me.tableExceptionParmDef.excparmdefidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property exctypeid() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableExceptionParmDef.exctypeidColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'exctypeid' in table 'ExceptionParmDef' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExceptionParmDef.exctypeidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property excparmname() As String
            Get
                Try 
                    Return CType(Me(Me.tableExceptionParmDef.excparmnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'excparmname' in table 'ExceptionParmDef' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExceptionParmDef.excparmnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property excparmdesc() As String
            Get
                Try 
                    Return CType(Me(Me.tableExceptionParmDef.excparmdescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'excparmdesc' in table 'ExceptionParmDef' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExceptionParmDef.excparmdescColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property excparmtype() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableExceptionParmDef.excparmtypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'excparmtype' in table 'ExceptionParmDef' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExceptionParmDef.excparmtypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property excparmdefault() As Single
            Get
                Try 
                    Return CType(Me(Me.tableExceptionParmDef.excparmdefaultColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'excparmdefault' in table 'ExceptionParmDef' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExceptionParmDef.excparmdefaultColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property excparmhlimit() As Single
            Get
                Try 
                    Return CType(Me(Me.tableExceptionParmDef.excparmhlimitColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'excparmhlimit' in table 'ExceptionParmDef' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExceptionParmDef.excparmhlimitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property excparmllimit() As Single
            Get
                Try 
                    Return CType(Me(Me.tableExceptionParmDef.excparmllimitColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'excparmllimit' in table 'ExceptionParmDef' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExceptionParmDef.excparmllimitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexctypeidNull() As Boolean
            Return Me.IsNull(Me.tableExceptionParmDef.exctypeidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexctypeidNull()
            Me(Me.tableExceptionParmDef.exctypeidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexcparmnameNull() As Boolean
            Return Me.IsNull(Me.tableExceptionParmDef.excparmnameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexcparmnameNull()
            Me(Me.tableExceptionParmDef.excparmnameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexcparmdescNull() As Boolean
            Return Me.IsNull(Me.tableExceptionParmDef.excparmdescColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexcparmdescNull()
            Me(Me.tableExceptionParmDef.excparmdescColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexcparmtypeNull() As Boolean
            Return Me.IsNull(Me.tableExceptionParmDef.excparmtypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexcparmtypeNull()
            Me(Me.tableExceptionParmDef.excparmtypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexcparmdefaultNull() As Boolean
            Return Me.IsNull(Me.tableExceptionParmDef.excparmdefaultColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexcparmdefaultNull()
            Me(Me.tableExceptionParmDef.excparmdefaultColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexcparmhlimitNull() As Boolean
            Return Me.IsNull(Me.tableExceptionParmDef.excparmhlimitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexcparmhlimitNull()
            Me(Me.tableExceptionParmDef.excparmhlimitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexcparmllimitNull() As Boolean
            Return Me.IsNull(Me.tableExceptionParmDef.excparmllimitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexcparmllimitNull()
            Me(Me.tableExceptionParmDef.excparmllimitColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class lookupgrpRow
        Inherits Global.System.Data.DataRow
        
        Private tablelookupgrp As lookupgrpDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablelookupgrp = CType(Me.Table,lookupgrpDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lookupgrp() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablelookupgrp.lookupgrpColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lookupgrp' in table 'lookupgrp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablelookupgrp.lookupgrpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property grpname() As String
            Get
                Return CType(Me(Me.tablelookupgrp.grpnameColumn),String)
            End Get
            Set
                Me(Me.tablelookupgrp.grpnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property grpdesc() As String
            Get
                Try 
                    Return CType(Me(Me.tablelookupgrp.grpdescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'grpdesc' in table 'lookupgrp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablelookupgrp.grpdescColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslookupgrpNull() As Boolean
            Return Me.IsNull(Me.tablelookupgrp.lookupgrpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlookupgrpNull()
            Me(Me.tablelookupgrp.lookupgrpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsgrpdescNull() As Boolean
            Return Me.IsNull(Me.tablelookupgrp.grpdescColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetgrpdescNull()
            Me(Me.tablelookupgrp.grpdescColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ChargerModelRow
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
                Try 
                    Return CType(Me(Me.tableChargerModel.ModelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Model' in table 'ChargerModel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChargerModel.ModelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModelNull() As Boolean
            Return Me.IsNull(Me.tableChargerModel.ModelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModelNull()
            Me(Me.tableChargerModel.ModelColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ScheduleRow
        Inherits Global.System.Data.DataRow
        
        Private tableSchedule As ScheduleDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSchedule = CType(Me.Table,ScheduleDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ScheduleID() As Integer
            Get
                Return CType(Me(Me.tableSchedule.ScheduleIDColumn),Integer)
            End Get
            Set
                Me(Me.tableSchedule.ScheduleIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ScheduleName() As String
            Get
                Try 
                    Return CType(Me(Me.tableSchedule.ScheduleNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ScheduleName' in table 'Schedule' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSchedule.ScheduleNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Workdays() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSchedule.WorkdaysColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Workdays' in table 'Schedule' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSchedule.WorkdaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FinishMon() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSchedule.FinishMonColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FinishMon' in table 'Schedule' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSchedule.FinishMonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FinishTue() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSchedule.FinishTueColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FinishTue' in table 'Schedule' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSchedule.FinishTueColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
