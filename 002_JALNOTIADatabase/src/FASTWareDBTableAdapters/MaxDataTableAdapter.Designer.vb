Namespace FASTWareDBTableAdapters
    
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
    Public Class MaxDataTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    CType(Me.Adapter.InsertCommand,Global.System.Data.OleDb.OleDbCommand).Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    CType(Me.Adapter.DeleteCommand,Global.System.Data.OleDb.OleDbCommand).Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    CType(Me.Adapter.UpdateCommand,Global.System.Data.OleDb.OleDbCommand).Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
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
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "MaxData"
            tableMapping.ColumnMappings.Add("idx", "idx")
            tableMapping.ColumnMappings.Add("rectype", "rectype")
            tableMapping.ColumnMappings.Add("cdata", "cdata")
            tableMapping.ColumnMappings.Add("bdata", "bdata")
            tableMapping.ColumnMappings.Add("transid", "transid")
            tableMapping.ColumnMappings.Add("bin", "bin")
            tableMapping.ColumnMappings.Add("cid", "cid")
            tableMapping.ColumnMappings.Add("bccn", "bccn")
            tableMapping.ColumnMappings.Add("cd", "cd")
            tableMapping.ColumnMappings.Add("cst", "cst")
            tableMapping.ColumnMappings.Add("tct", "tct")
            tableMapping.ColumnMappings.Add("pcv", "pcv")
            tableMapping.ColumnMappings.Add("ecv", "ecv")
            tableMapping.ColumnMappings.Add("mcv", "mcv")
            tableMapping.ColumnMappings.Add("bvmax", "bvmax")
            tableMapping.ColumnMappings.Add("bvmaxd", "bvmaxd")
            tableMapping.ColumnMappings.Add("bvmaxt", "bvmaxt")
            tableMapping.ColumnMappings.Add("bvmin", "bvmin")
            tableMapping.ColumnMappings.Add("bvmind", "bvmind")
            tableMapping.ColumnMappings.Add("bvmint", "bvmint")
            tableMapping.ColumnMappings.Add("belhigh", "belhigh")
            tableMapping.ColumnMappings.Add("bellow", "bellow")
            tableMapping.ColumnMappings.Add("eelhigh", "eelhigh")
            tableMapping.ColumnMappings.Add("eellow", "eellow")
            tableMapping.ColumnMappings.Add("btb", "btb")
            tableMapping.ColumnMappings.Add("bte", "bte")
            tableMapping.ColumnMappings.Add("btmax", "btmax")
            tableMapping.ColumnMappings.Add("btmaxd", "btmaxd")
            tableMapping.ColumnMappings.Add("btmaxt", "btmaxt")
            tableMapping.ColumnMappings.Add("btmin", "btmin")
            tableMapping.ColumnMappings.Add("btmind", "btmind")
            tableMapping.ColumnMappings.Add("btmint", "btmint")
            tableMapping.ColumnMappings.Add("bsc", "bsc")
            tableMapping.ColumnMappings.Add("esc", "esc")
            tableMapping.ColumnMappings.Add("mca", "mca")
            tableMapping.ColumnMappings.Add("ahr", "ahr")
            tableMapping.ColumnMappings.Add("timetk", "timetk")
            tableMapping.ColumnMappings.Add("timecc", "timecc")
            tableMapping.ColumnMappings.Add("timecv", "timecv")
            tableMapping.ColumnMappings.Add("timefin", "timefin")
            tableMapping.ColumnMappings.Add("timeeq", "timeeq")
            tableMapping.ColumnMappings.Add("rct", "rct")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection
            Me._connection.ConnectionString = Global.JALNOTIA.Database.My.MySettings.Default.DefaultDatabaseConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT idx, rectype, cdata, bdata, transid, bin, cid, bccn, cd, cst, tct, pcv, e"& _ 
                "cv, mcv, bvmax, bvmaxd, bvmaxt, bvmin, bvmind, bvmint, belhigh, bellow, eelhigh,"& _ 
                " eellow, btb, bte, btmax, btmaxd, btmaxt, btmin, btmind, btmint, bsc, esc, mca, "& _ 
                "ahr, timetk, timecc, timecv, timefin, timeeq, rct FROM MaxData"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.OleDb.OleDbCommand
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT idx, rectype, cdata, bdata, transid, bin, cid, bccn, cd, cst, tct, pcv, e"& _ 
                "cv, mcv, bvmax, bvmaxd, bvmaxt, bvmin, bvmind, bvmint, belhigh, bellow, eelhigh,"& _ 
                " eellow, btb, bte, btmax, btmaxd, btmaxt, btmin, btmind, btmint, bsc, esc, mca, "& _ 
                "ahr, timetk, timecc, timecv, timefin, timeeq, rct FROM MaxData WHERE (cd >= ?) A"& _ 
                "ND (cd < ?)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("StartDate", Global.System.Data.OleDb.OleDbType.Date, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "cd", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("EndDate", Global.System.Data.OleDb.OleDbType.Date, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "cd", Global.System.Data.DataRowVersion.Current, false, Nothing))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As FASTWareDB.MaxDataDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByDateRange(ByVal dataTable As FASTWareDB.MaxDataDataTable, ByVal StartDate As Global.System.Nullable(Of Date), ByVal EndDate As Global.System.Nullable(Of Date)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (StartDate.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(StartDate.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (EndDate.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(EndDate.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
    End Class
    
End Namespace
