Option Strict Off
Option Explicit On

Namespace FastwareSQLTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class ExceptionParmDefTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "ExceptionParmDef"
            tableMapping.ColumnMappings.Add("excparmdefid", "excparmdefid")
            tableMapping.ColumnMappings.Add("exctypeid", "exctypeid")
            tableMapping.ColumnMappings.Add("excparmname", "excparmname")
            tableMapping.ColumnMappings.Add("excparmdesc", "excparmdesc")
            tableMapping.ColumnMappings.Add("excparmtype", "excparmtype")
            tableMapping.ColumnMappings.Add("excparmdefault", "excparmdefault")
            tableMapping.ColumnMappings.Add("excparmhlimit", "excparmhlimit")
            tableMapping.ColumnMappings.Add("excparmllimit", "excparmllimit")
            tableMapping.ColumnMappings.Add("excparmsortindex", "excparmsortindex")
            tableMapping.ColumnMappings.Add("excparmvisible", "excparmvisible")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [ExceptionParmDef] WHERE (([excparmdefid] = @Original_excparmdefid) A"& _ 
                "ND ([exctypeid] = @Original_exctypeid) AND ([excparmname] = @Original_excparmna"& _ 
                "me) AND ((@IsNull_excparmdesc = 1 AND [excparmdesc] IS NULL) OR ([excparmdesc] "& _ 
                "= @Original_excparmdesc)) AND ([excparmtype] = @Original_excparmtype) AND ([exc"& _ 
                "parmdefault] = @Original_excparmdefault) AND ([excparmhlimit] = @Original_excpa"& _ 
                "rmhlimit) AND ([excparmllimit] = @Original_excparmllimit) AND ([excparmsortinde"& _ 
                "x] = @Original_excparmsortindex) AND ([excparmvisible] = @Original_excparmvisib"& _ 
                "le))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_excparmdefid", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmdefid", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_exctypeid", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "exctypeid", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_excparmname", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmname", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_excparmdesc", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmdesc", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_excparmdesc", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmdesc", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_excparmtype", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmtype", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_excparmdefault", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmdefault", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_excparmhlimit", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmhlimit", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_excparmllimit", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmllimit", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_excparmsortindex", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmsortindex", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_excparmvisible", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmvisible", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [ExceptionParmDef] ([excparmdefid], [exctypeid], [excparmname], [excp"& _ 
                "armdesc], [excparmtype], [excparmdefault], [excparmhlimit], [excparmllimit], [ex"& _ 
                "cparmsortindex], [excparmvisible]) VALUES (@excparmdefid, @exctypeid, @excparmna"& _ 
                "me, @excparmdesc, @excparmtype, @excparmdefault, @excparmhlimit, @excparmllimit,"& _ 
                " @excparmsortindex, @excparmvisible);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT excparmdefid, ex"& _ 
                "ctypeid, excparmname, excparmdesc, excparmtype, excparmdefault, excparmhlimit, e"& _ 
                "xcparmllimit, excparmsortindex, excparmvisible FROM ExceptionParmDef WHERE (excp"& _ 
                "armdefid = @excparmdefid)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@excparmdefid", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmdefid", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@exctypeid", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "exctypeid", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@excparmname", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmname", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@excparmdesc", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmdesc", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@excparmtype", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmtype", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@excparmdefault", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmdefault", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@excparmhlimit", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmhlimit", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@excparmllimit", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmllimit", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@excparmsortindex", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmsortindex", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@excparmvisible", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmvisible", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [ExceptionParmDef] SET [excparmdefid] = @excparmdefid, [exctypeid] = @exct"& _ 
                "ypeid, [excparmname] = @excparmname, [excparmdesc] = @excparmdesc, [excparmtype]"& _ 
                " = @excparmtype, [excparmdefault] = @excparmdefault, [excparmhlimit] = @excparmh"& _ 
                "limit, [excparmllimit] = @excparmllimit, [excparmsortindex] = @excparmsortindex,"& _ 
                " [excparmvisible] = @excparmvisible WHERE (([excparmdefid] = @Original_excparmde"& _ 
                "fid) AND ([exctypeid] = @Original_exctypeid) AND ([excparmname] = @Original_excp"& _ 
                "armname) AND ((@IsNull_excparmdesc = 1 AND [excparmdesc] IS NULL) OR ([excparmde"& _ 
                "sc] = @Original_excparmdesc)) AND ([excparmtype] = @Original_excparmtype) AND (["& _ 
                "excparmdefault] = @Original_excparmdefault) AND ([excparmhlimit] = @Original_exc"& _ 
                "parmhlimit) AND ([excparmllimit] = @Original_excparmllimit) AND ([excparmsortind"& _ 
                "ex] = @Original_excparmsortindex) AND ([excparmvisible] = @Original_excparmvisib"& _ 
                "le));"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT excparmdefid, exctypeid, excparmname, excparmdesc, "& _ 
                "excparmtype, excparmdefault, excparmhlimit, excparmllimit, excparmsortindex, exc"& _ 
                "parmvisible FROM ExceptionParmDef WHERE (excparmdefid = @excparmdefid)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@excparmdefid", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmdefid", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@exctypeid", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "exctypeid", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@excparmname", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmname", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@excparmdesc", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmdesc", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@excparmtype", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmtype", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@excparmdefault", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmdefault", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@excparmhlimit", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmhlimit", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@excparmllimit", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmllimit", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@excparmsortindex", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmsortindex", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@excparmvisible", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmvisible", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_excparmdefid", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmdefid", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_exctypeid", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "exctypeid", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_excparmname", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmname", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_excparmdesc", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmdesc", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_excparmdesc", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmdesc", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_excparmtype", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmtype", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_excparmdefault", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmdefault", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_excparmhlimit", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmhlimit", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_excparmllimit", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmllimit", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_excparmsortindex", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmsortindex", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_excparmvisible", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "excparmvisible", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.JALNOTIA.Database.My.MySettings.Default.FastwarePCConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        ExceptionParmDef.*"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            ExceptionParmDef"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As FastwareSQL.ExceptionParmDefDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As FastwareSQL.ExceptionParmDefDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As FastwareSQL.ExceptionParmDefDataTable = New FastwareSQL.ExceptionParmDefDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As FastwareSQL.ExceptionParmDefDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As FastwareSQL) As Integer
            Return Me.Adapter.Update(dataSet, "ExceptionParmDef")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_excparmdefid As Integer, ByVal Original_exctypeid As Integer, ByVal Original_excparmname As String, ByVal Original_excparmdesc As String, ByVal Original_excparmtype As Integer, ByVal Original_excparmdefault As Double, ByVal Original_excparmhlimit As Double, ByVal Original_excparmllimit As Double, ByVal Original_excparmsortindex As Integer, ByVal Original_excparmvisible As Boolean) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_excparmdefid,Integer)
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_exctypeid,Integer)
            If (Original_excparmname Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_excparmname")
            Else
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_excparmname,String)
            End If
            If (Original_excparmdesc Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_excparmdesc,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(5).Value = CType(Original_excparmtype,Integer)
            Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_excparmdefault,Double)
            Me.Adapter.DeleteCommand.Parameters(7).Value = CType(Original_excparmhlimit,Double)
            Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_excparmllimit,Double)
            Me.Adapter.DeleteCommand.Parameters(9).Value = CType(Original_excparmsortindex,Integer)
            Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_excparmvisible,Boolean)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal excparmdefid As Integer, ByVal exctypeid As Integer, ByVal excparmname As String, ByVal excparmdesc As String, ByVal excparmtype As Integer, ByVal excparmdefault As Double, ByVal excparmhlimit As Double, ByVal excparmllimit As Double, ByVal excparmsortindex As Integer, ByVal excparmvisible As Boolean) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(excparmdefid,Integer)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(exctypeid,Integer)
            If (excparmname Is Nothing) Then
                Throw New Global.System.ArgumentNullException("excparmname")
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(excparmname,String)
            End If
            If (excparmdesc Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(excparmdesc,String)
            End If
            Me.Adapter.InsertCommand.Parameters(4).Value = CType(excparmtype,Integer)
            Me.Adapter.InsertCommand.Parameters(5).Value = CType(excparmdefault,Double)
            Me.Adapter.InsertCommand.Parameters(6).Value = CType(excparmhlimit,Double)
            Me.Adapter.InsertCommand.Parameters(7).Value = CType(excparmllimit,Double)
            Me.Adapter.InsertCommand.Parameters(8).Value = CType(excparmsortindex,Integer)
            Me.Adapter.InsertCommand.Parameters(9).Value = CType(excparmvisible,Boolean)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal excparmdefid As Integer, ByVal exctypeid As Integer, ByVal excparmname As String, ByVal excparmdesc As String, ByVal excparmtype As Integer, ByVal excparmdefault As Double, ByVal excparmhlimit As Double, ByVal excparmllimit As Double, ByVal excparmsortindex As Integer, ByVal excparmvisible As Boolean, ByVal Original_excparmdefid As Integer, ByVal Original_exctypeid As Integer, ByVal Original_excparmname As String, ByVal Original_excparmdesc As String, ByVal Original_excparmtype As Integer, ByVal Original_excparmdefault As Double, ByVal Original_excparmhlimit As Double, ByVal Original_excparmllimit As Double, ByVal Original_excparmsortindex As Integer, ByVal Original_excparmvisible As Boolean) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(excparmdefid,Integer)
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(exctypeid,Integer)
            If (excparmname Is Nothing) Then
                Throw New Global.System.ArgumentNullException("excparmname")
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(excparmname,String)
            End If
            If (excparmdesc Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(excparmdesc,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(4).Value = CType(excparmtype,Integer)
            Me.Adapter.UpdateCommand.Parameters(5).Value = CType(excparmdefault,Double)
            Me.Adapter.UpdateCommand.Parameters(6).Value = CType(excparmhlimit,Double)
            Me.Adapter.UpdateCommand.Parameters(7).Value = CType(excparmllimit,Double)
            Me.Adapter.UpdateCommand.Parameters(8).Value = CType(excparmsortindex,Integer)
            Me.Adapter.UpdateCommand.Parameters(9).Value = CType(excparmvisible,Boolean)
            Me.Adapter.UpdateCommand.Parameters(10).Value = CType(Original_excparmdefid,Integer)
            Me.Adapter.UpdateCommand.Parameters(11).Value = CType(Original_exctypeid,Integer)
            If (Original_excparmname Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_excparmname")
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(Original_excparmname,String)
            End If
            If (Original_excparmdesc Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Original_excparmdesc,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Original_excparmtype,Integer)
            Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Original_excparmdefault,Double)
            Me.Adapter.UpdateCommand.Parameters(17).Value = CType(Original_excparmhlimit,Double)
            Me.Adapter.UpdateCommand.Parameters(18).Value = CType(Original_excparmllimit,Double)
            Me.Adapter.UpdateCommand.Parameters(19).Value = CType(Original_excparmsortindex,Integer)
            Me.Adapter.UpdateCommand.Parameters(20).Value = CType(Original_excparmvisible,Boolean)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal exctypeid As Integer, ByVal excparmname As String, ByVal excparmdesc As String, ByVal excparmtype As Integer, ByVal excparmdefault As Double, ByVal excparmhlimit As Double, ByVal excparmllimit As Double, ByVal excparmsortindex As Integer, ByVal excparmvisible As Boolean, ByVal Original_excparmdefid As Integer, ByVal Original_exctypeid As Integer, ByVal Original_excparmname As String, ByVal Original_excparmdesc As String, ByVal Original_excparmtype As Integer, ByVal Original_excparmdefault As Double, ByVal Original_excparmhlimit As Double, ByVal Original_excparmllimit As Double, ByVal Original_excparmsortindex As Integer, ByVal Original_excparmvisible As Boolean) As Integer
            Return Me.Update(Original_excparmdefid, exctypeid, excparmname, excparmdesc, excparmtype, excparmdefault, excparmhlimit, excparmllimit, excparmsortindex, excparmvisible, Original_excparmdefid, Original_exctypeid, Original_excparmname, Original_excparmdesc, Original_excparmtype, Original_excparmdefault, Original_excparmhlimit, Original_excparmllimit, Original_excparmsortindex, Original_excparmvisible)
        End Function
    End Class
    
End Namespace
