Option Strict Off
Option Explicit On

Partial Public Class FastwareSQL
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DatabaseInfo_CommonRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastUpdate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDatabaseInfo_Common.LastUpdateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastUpdate' in table 'DatabaseInfo_Common' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDatabaseInfo_Common.LastUpdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Version() As String
            Get
                Try 
                    Return CType(Me(Me.tableDatabaseInfo_Common.VersionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Version' in table 'DatabaseInfo_Common' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDatabaseInfo_Common.VersionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCustomerNull() As Boolean
            Return Me.IsNull(Me.tableDatabaseInfo_Common.CustomerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCustomerNull()
            Me(Me.tableDatabaseInfo_Common.CustomerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableDatabaseInfo_Common.DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionNull()
            Me(Me.tableDatabaseInfo_Common.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateCreatedNull() As Boolean
            Return Me.IsNull(Me.tableDatabaseInfo_Common.DateCreatedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateCreatedNull()
            Me(Me.tableDatabaseInfo_Common.DateCreatedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastUpdateNull() As Boolean
            Return Me.IsNull(Me.tableDatabaseInfo_Common.LastUpdateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastUpdateNull()
            Me(Me.tableDatabaseInfo_Common.LastUpdateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVersionNull() As Boolean
            Return Me.IsNull(Me.tableDatabaseInfo_Common.VersionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVersionNull()
            Me(Me.tableDatabaseInfo_Common.VersionColumn) = Global.System.Convert.DBNull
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
                Return CType(Me(Me.tableExceptionCategory.excctgnameColumn),String)
            End Get
            Set
                Me(Me.tableExceptionCategory.excctgnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property excctgdesc() As String
            Get
                Return CType(Me(Me.tableExceptionCategory.excctgdescColumn),String)
            End Get
            Set
                Me(Me.tableExceptionCategory.excctgdescColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ExceptionLogRow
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
                Return CType(Me(Me.tableExceptionLog.excdateColumn),Date)
            End Get
            Set
                Me(Me.tableExceptionLog.excdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property excrecdate() As Date
            Get
                Return CType(Me(Me.tableExceptionLog.excrecdateColumn),Date)
            End Get
            Set
                Me(Me.tableExceptionLog.excrecdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property exctypeid() As Integer
            Get
                Return CType(Me(Me.tableExceptionLog.exctypeidColumn),Integer)
            End Get
            Set
                Me(Me.tableExceptionLog.exctypeidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property idx() As String
            Get
                Return CType(Me(Me.tableExceptionLog.idxColumn),String)
            End Get
            Set
                Me(Me.tableExceptionLog.idxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bin() As String
            Get
                Return CType(Me(Me.tableExceptionLog.binColumn),String)
            End Get
            Set
                Me(Me.tableExceptionLog.binColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cid() As String
            Get
                Return CType(Me(Me.tableExceptionLog.cidColumn),String)
            End Get
            Set
                Me(Me.tableExceptionLog.cidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property excack() As Boolean
            Get
                Return CType(Me(Me.tableExceptionLog.excackColumn),Boolean)
            End Get
            Set
                Me(Me.tableExceptionLog.excackColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property excackdate() As Date
            Get
                Return CType(Me(Me.tableExceptionLog.excackdateColumn),Date)
            End Get
            Set
                Me(Me.tableExceptionLog.excackdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property excacknote() As String
            Get
                Return CType(Me(Me.tableExceptionLog.excacknoteColumn),String)
            End Get
            Set
                Me(Me.tableExceptionLog.excacknoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property excsum() As Integer
            Get
                Return CType(Me(Me.tableExceptionLog.excsumColumn),Integer)
            End Get
            Set
                Me(Me.tableExceptionLog.excsumColumn) = value
            End Set
        End Property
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
                Return CType(Me(Me.tableExceptionParameter.excparmdefidColumn),Integer)
            End Get
            Set
                Me(Me.tableExceptionParameter.excparmdefidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property excparmvalue() As Double
            Get
                Return CType(Me(Me.tableExceptionParameter.excparmvalueColumn),Double)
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
        
        Public Sub Initialize(ByVal defRow As ExceptionParmDefRow, ByVal parmID As Integer)
            Me.bin = String.Empty
            Me.cid = String.Empty
            Me.excparmdefid = defRow.excparmdefid
            Me.lookupgrp = 1
            Me.excparmvalue = defRow.excparmdefault
            Me.excparmid = parmID
        End Sub
        
        Public Property BoolValue() As Boolean
            Get
                Try
                    If Me.excparmvalue = 1.0 Then
                        Return True
                    End If
                Catch ex As Exception
                End Try
                Return False
            End Get
            Set(ByVal value As Boolean)
                If value Then
                    Me.excparmvalue = 1.0
                Else
                    Me.excparmvalue = 2.0
                End If
            End Set
        End Property
        
        Public Property IntValue() As Integer
            Get
                Return Convert.ToInt32(Me.excparmvalue)
            End Get
            Set(ByVal value As Integer)
                Me.excparmvalue = Convert.ToDouble(value)
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LogAuditRow
        Inherits Global.System.Data.DataRow
        
        Private tableLogAudit As LogAuditDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLogAudit = CType(Me.Table,LogAuditDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LogID() As Integer
            Get
                Return CType(Me(Me.tableLogAudit.LogIDColumn),Integer)
            End Get
            Set
                Me(Me.tableLogAudit.LogIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FileName() As String
            Get
                Try 
                    Return CType(Me(Me.tableLogAudit.FileNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FileName' in table 'LogAudit' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLogAudit.FileNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateMerged() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLogAudit.DateMergedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateMerged' in table 'LogAudit' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLogAudit.DateMergedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ChargerID() As String
            Get
                Try 
                    Return CType(Me(Me.tableLogAudit.ChargerIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChargerID' in table 'LogAudit' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLogAudit.ChargerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirmwareVersion() As String
            Get
                Try 
                    Return CType(Me(Me.tableLogAudit.FirmwareVersionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirmwareVersion' in table 'LogAudit' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLogAudit.FirmwareVersionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateUploaded() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLogAudit.DateUploadedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateUploaded' in table 'LogAudit' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLogAudit.DateUploadedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Records() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLogAudit.RecordsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Records' in table 'LogAudit' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLogAudit.RecordsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RecordsAdded() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLogAudit.RecordsAddedColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RecordsAdded' in table 'LogAudit' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLogAudit.RecordsAddedColumn) = value
            End Set
        End Property
        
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
                Return CType(Me(Me.tablelookupgrp.lookupgrpColumn),Integer)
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
                Return CType(Me(Me.tableManufacturer.ManufacturerColumn),String)
            End Get
            Set
                Me(Me.tableManufacturer.ManufacturerColumn) = value
            End Set
        End Property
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
                Return CType(Me(Me.tableSchedule.WorkdaysColumn),Integer)
            End Get
            Set
                Me(Me.tableSchedule.WorkdaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FinishMon() As Boolean
            Get
                Return CType(Me(Me.tableSchedule.FinishMonColumn),Boolean)
            End Get
            Set
                Me(Me.tableSchedule.FinishMonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FinishTue() As Boolean
            Get
                Return CType(Me(Me.tableSchedule.FinishTueColumn),Boolean)
            End Get
            Set
                Me(Me.tableSchedule.FinishTueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FinishWed() As Boolean
            Get
                Return CType(Me(Me.tableSchedule.FinishWedColumn),Boolean)
            End Get
            Set
                Me(Me.tableSchedule.FinishWedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FinishThu() As Boolean
            Get
                Return CType(Me(Me.tableSchedule.FinishThuColumn),Boolean)
            End Get
            Set
                Me(Me.tableSchedule.FinishThuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FinishFri() As Boolean
            Get
                Return CType(Me(Me.tableSchedule.FinishFriColumn),Boolean)
            End Get
            Set
                Me(Me.tableSchedule.FinishFriColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FinishSat() As Boolean
            Get
                Return CType(Me(Me.tableSchedule.FinishSatColumn),Boolean)
            End Get
            Set
                Me(Me.tableSchedule.FinishSatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FinishSun() As Boolean
            Get
                Return CType(Me(Me.tableSchedule.FinishSunColumn),Boolean)
            End Get
            Set
                Me(Me.tableSchedule.FinishSunColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScheduleNameNull() As Boolean
            Return Me.IsNull(Me.tableSchedule.ScheduleNameColumn)
        End Function
        
    End Class
    
End Class
