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
    Public Class DailyMaxMinTableAdapter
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
            tableMapping.DataSetTable = "DailyMaxMin"
            tableMapping.ColumnMappings.Add("bin", "bin")
            tableMapping.ColumnMappings.Add("MaxPlugInDate", "MaxPlugInDate")
            tableMapping.ColumnMappings.Add("MaxAHRDate", "MaxAHRDate")
            tableMapping.ColumnMappings.Add("MaxDischargeAHRDate", "MaxDischargeAHRDate")
            tableMapping.ColumnMappings.Add("MaxPlugIns", "MaxPlugIns")
            tableMapping.ColumnMappings.Add("MaxAHR", "MaxAHR")
            tableMapping.ColumnMappings.Add("MaxDischargeAHR", "MaxDischargeAHR")
            tableMapping.ColumnMappings.Add("TotalChargeDays", "TotalChargeDays")
            tableMapping.ColumnMappings.Add("TotalDischargeDays", "TotalDischargeDays")
            tableMapping.ColumnMappings.Add("TotalIdleDays", "TotalIdleDays")
            tableMapping.ColumnMappings.Add("TotalDays", "TotalDays")
            tableMapping.ColumnMappings.Add("AverageAHR", "AverageAHR")
            tableMapping.ColumnMappings.Add("AverageDischargeAHR", "AverageDischargeAHR")
            tableMapping.ColumnMappings.Add("AveragePlugIns", "AveragePlugIns")
            tableMapping.ColumnMappings.Add("MinAHR", "MinAHR")
            tableMapping.ColumnMappings.Add("MinDischargeAHR", "MinDischargeAHR")
            tableMapping.ColumnMappings.Add("MinPlugIns", "MinPlugIns")
            tableMapping.ColumnMappings.Add("MinAHRDate", "MinAHRDate")
            tableMapping.ColumnMappings.Add("MinDischargeAHRDate", "MinDischargeAHRDate")
            tableMapping.ColumnMappings.Add("MinPlugInDate", "MinPlugInDate")
            tableMapping.ColumnMappings.Add("MaxAHRDayCount", "MaxAHRDayCount")
            tableMapping.ColumnMappings.Add("MinAHRDayCount", "MinAHRDayCount")
            tableMapping.ColumnMappings.Add("MaxDischargeAHRDayCount", "MaxDischargeAHRDayCount")
            tableMapping.ColumnMappings.Add("MinDischargeAHRDayCount", "MinDischargeAHRDayCount")
            tableMapping.ColumnMappings.Add("MaxPlugInDayCount", "MaxPlugInDayCount")
            tableMapping.ColumnMappings.Add("MinPlugInDayCount", "MinPlugInDayCount")
            tableMapping.ColumnMappings.Add("MinIdleTime", "MinIdleTime")
            tableMapping.ColumnMappings.Add("MaxIdleTime", "MaxIdleTime")
            tableMapping.ColumnMappings.Add("MaxVoltage", "MaxVoltage")
            tableMapping.ColumnMappings.Add("MaxVoltageDate", "MaxVoltageDate")
            tableMapping.ColumnMappings.Add("MaxVoltageDayCount", "MaxVoltageDayCount")
            tableMapping.ColumnMappings.Add("MinVoltage", "MinVoltage")
            tableMapping.ColumnMappings.Add("MinVoltageDate", "MinVoltageDate")
            tableMapping.ColumnMappings.Add("MinVoltageDayCount", "MinVoltageDayCount")
            tableMapping.ColumnMappings.Add("MaxTemperature", "MaxTemperature")
            tableMapping.ColumnMappings.Add("MaxTemperatureDate", "MaxTemperatureDate")
            tableMapping.ColumnMappings.Add("MaxTemperatureDayCount", "MaxTemperatureDayCount")
            tableMapping.ColumnMappings.Add("MinTemperature", "MinTemperature")
            tableMapping.ColumnMappings.Add("MinTemperatureDate", "MinTemperatureDate")
            tableMapping.ColumnMappings.Add("MinTemperatureDayCount", "MinTemperatureDayCount")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `DailyMaxMin` (`bin`, `MaxPlugInDate`, `MaxAHRDate`, `MaxDischargeAH"& _ 
                "RDate`, `MaxPlugIns`, `MaxAHR`, `MaxDischargeAHR`, `TotalChargeDays`, `TotalDisc"& _ 
                "hargeDays`, `TotalIdleDays`, `TotalDays`, `AverageAHR`, `AverageDischargeAHR`, `"& _ 
                "AveragePlugIns`, `MinAHR`, `MinDischargeAHR`, `MinPlugIns`, `MinAHRDate`, `MinDi"& _ 
                "schargeAHRDate`, `MinPlugInDate`, `MaxAHRDayCount`, `MinAHRDayCount`, `MaxDischa"& _ 
                "rgeAHRDayCount`, `MinDischargeAHRDayCount`, `MaxPlugInDayCount`, `MinPlugInDayCo"& _ 
                "unt`, `MinIdleTime`, `MaxIdleTime`, `MaxVoltage`, `MaxVoltageDate`, `MaxVoltageD"& _ 
                "ayCount`, `MinVoltage`, `MinVoltageDate`, `MinVoltageDayCount`, `MaxTemperature`"& _ 
                ", `MaxTemperatureDate`, `MaxTemperatureDayCount`, `MinTemperature`, `MinTemperat"& _ 
                "ureDate`, `MinTemperatureDayCount`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, "& _ 
                "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?,"& _ 
                " ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("bin", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "bin", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MaxPlugInDate", Global.System.Data.OleDb.OleDbType.Date, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MaxPlugInDate", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MaxAHRDate", Global.System.Data.OleDb.OleDbType.Date, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MaxAHRDate", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MaxDischargeAHRDate", Global.System.Data.OleDb.OleDbType.Date, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MaxDischargeAHRDate", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MaxPlugIns", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MaxPlugIns", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MaxAHR", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MaxAHR", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MaxDischargeAHR", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MaxDischargeAHR", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TotalChargeDays", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "TotalChargeDays", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TotalDischargeDays", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "TotalDischargeDays", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TotalIdleDays", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "TotalIdleDays", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TotalDays", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "TotalDays", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("AverageAHR", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "AverageAHR", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("AverageDischargeAHR", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "AverageDischargeAHR", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("AveragePlugIns", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "AveragePlugIns", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MinAHR", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MinAHR", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MinDischargeAHR", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MinDischargeAHR", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MinPlugIns", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MinPlugIns", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MinAHRDate", Global.System.Data.OleDb.OleDbType.Date, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MinAHRDate", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MinDischargeAHRDate", Global.System.Data.OleDb.OleDbType.Date, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MinDischargeAHRDate", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MinPlugInDate", Global.System.Data.OleDb.OleDbType.Date, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MinPlugInDate", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MaxAHRDayCount", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MaxAHRDayCount", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MinAHRDayCount", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MinAHRDayCount", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MaxDischargeAHRDayCount", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MaxDischargeAHRDayCount", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MinDischargeAHRDayCount", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MinDischargeAHRDayCount", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MaxPlugInDayCount", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MaxPlugInDayCount", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MinPlugInDayCount", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MinPlugInDayCount", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MinIdleTime", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MinIdleTime", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MaxIdleTime", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MaxIdleTime", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MaxVoltage", Global.System.Data.OleDb.OleDbType.Single, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MaxVoltage", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MaxVoltageDate", Global.System.Data.OleDb.OleDbType.Date, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MaxVoltageDate", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MaxVoltageDayCount", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MaxVoltageDayCount", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MinVoltage", Global.System.Data.OleDb.OleDbType.Single, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MinVoltage", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MinVoltageDate", Global.System.Data.OleDb.OleDbType.Date, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MinVoltageDate", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MinVoltageDayCount", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MinVoltageDayCount", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MaxTemperature", Global.System.Data.OleDb.OleDbType.Single, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MaxTemperature", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MaxTemperatureDate", Global.System.Data.OleDb.OleDbType.Date, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MaxTemperatureDate", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MaxTemperatureDayCount", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MaxTemperatureDayCount", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MinTemperature", Global.System.Data.OleDb.OleDbType.Single, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MinTemperature", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MinTemperatureDate", Global.System.Data.OleDb.OleDbType.Date, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MinTemperatureDate", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MinTemperatureDayCount", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "MinTemperatureDayCount", Global.System.Data.DataRowVersion.Current, false, Nothing))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection
            Me._connection.ConnectionString = Global.JALNOTIA.Database.My.MySettings.Default.DefaultDatabaseConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT bin, MaxPlugInDate, MaxAHRDate, MaxDischargeAHRDate, MaxPlugIns, MaxAHR, "& _ 
                "MaxDischargeAHR, TotalChargeDays, TotalDischargeDays, TotalIdleDays, TotalDays, "& _ 
                "AverageAHR, AverageDischargeAHR, AveragePlugIns, MinAHR, MinDischargeAHR, MinPlu"& _ 
                "gIns, MinAHRDate, MinDischargeAHRDate, MinPlugInDate, MaxAHRDayCount, MinAHRDayC"& _ 
                "ount, MaxDischargeAHRDayCount, MinDischargeAHRDayCount, MaxPlugInDayCount, MinPl"& _ 
                "ugInDayCount, MinIdleTime, MaxIdleTime, MaxVoltage, MaxVoltageDate, MaxVoltageDa"& _ 
                "yCount, MinVoltage, MinVoltageDate, MinVoltageDayCount, MaxTemperature, MaxTempe"& _ 
                "ratureDate, MaxTemperatureDayCount, MinTemperature, MinTemperatureDate, MinTempe"& _ 
                "ratureDayCount FROM DailyMaxMin"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal bin As String, ByVal MaxPlugInDate As Global.System.Nullable(Of Date), ByVal MaxAHRDate As Global.System.Nullable(Of Date), ByVal MaxDischargeAHRDate As Global.System.Nullable(Of Date), ByVal MaxPlugIns As Global.System.Nullable(Of Integer), ByVal MaxAHR As Global.System.Nullable(Of Integer), ByVal MaxDischargeAHR As Global.System.Nullable(Of Integer), ByVal TotalChargeDays As Global.System.Nullable(Of Integer), ByVal TotalDischargeDays As Global.System.Nullable(Of Integer), ByVal TotalIdleDays As Global.System.Nullable(Of Integer), ByVal TotalDays As Global.System.Nullable(Of Integer), ByVal AverageAHR As Global.System.Nullable(Of Integer), ByVal AverageDischargeAHR As Global.System.Nullable(Of Integer), ByVal AveragePlugIns As Global.System.Nullable(Of Integer), ByVal MinAHR As Global.System.Nullable(Of Integer), ByVal MinDischargeAHR As Global.System.Nullable(Of Integer), ByVal MinPlugIns As Global.System.Nullable(Of Integer), ByVal MinAHRDate As Global.System.Nullable(Of Date), ByVal MinDischargeAHRDate As Global.System.Nullable(Of Date), ByVal MinPlugInDate As Global.System.Nullable(Of Date), ByVal MaxAHRDayCount As Global.System.Nullable(Of Integer), ByVal MinAHRDayCount As Global.System.Nullable(Of Integer), ByVal MaxDischargeAHRDayCount As Global.System.Nullable(Of Integer), ByVal MinDischargeAHRDayCount As Global.System.Nullable(Of Integer), ByVal MaxPlugInDayCount As Global.System.Nullable(Of Integer), ByVal MinPlugInDayCount As Global.System.Nullable(Of Integer), ByVal MinIdleTime As Global.System.Nullable(Of Integer), ByVal MaxIdleTime As Global.System.Nullable(Of Integer), ByVal MaxVoltage As Global.System.Nullable(Of Single), ByVal MaxVoltageDate As Global.System.Nullable(Of Date), ByVal MaxVoltageDayCount As Global.System.Nullable(Of Integer), ByVal MinVoltage As Global.System.Nullable(Of Single), ByVal MinVoltageDate As Global.System.Nullable(Of Date), ByVal MinVoltageDayCount As Global.System.Nullable(Of Integer), ByVal MaxTemperature As Global.System.Nullable(Of Single), ByVal MaxTemperatureDate As Global.System.Nullable(Of Date), ByVal MaxTemperatureDayCount As Global.System.Nullable(Of Integer), ByVal MinTemperature As Global.System.Nullable(Of Single), ByVal MinTemperatureDate As Global.System.Nullable(Of Date), ByVal MinTemperatureDayCount As Global.System.Nullable(Of Integer)) As Integer
            If (bin Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(bin,String)
            End If
            If (MaxPlugInDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(MaxPlugInDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (MaxAHRDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(MaxAHRDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (MaxDischargeAHRDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(MaxDischargeAHRDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (MaxPlugIns.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(MaxPlugIns.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (MaxAHR.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(MaxAHR.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (MaxDischargeAHR.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(MaxDischargeAHR.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (TotalChargeDays.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(TotalChargeDays.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (TotalDischargeDays.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(TotalDischargeDays.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (TotalIdleDays.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(TotalIdleDays.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (TotalDays.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(TotalDays.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (AverageAHR.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(AverageAHR.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (AverageDischargeAHR.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(AverageDischargeAHR.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (AveragePlugIns.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(AveragePlugIns.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (MinAHR.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(MinAHR.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (MinDischargeAHR.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(MinDischargeAHR.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (MinPlugIns.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(MinPlugIns.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (MinAHRDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(MinAHRDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (MinDischargeAHRDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(MinDischargeAHRDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (MinPlugInDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(MinPlugInDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (MaxAHRDayCount.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(MaxAHRDayCount.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (MinAHRDayCount.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(MinAHRDayCount.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (MaxDischargeAHRDayCount.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(MaxDischargeAHRDayCount.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (MinDischargeAHRDayCount.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(MinDischargeAHRDayCount.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (MaxPlugInDayCount.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(MaxPlugInDayCount.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (MinPlugInDayCount.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(MinPlugInDayCount.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (MinIdleTime.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(MinIdleTime.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (MaxIdleTime.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(MaxIdleTime.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (MaxVoltage.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(MaxVoltage.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (MaxVoltageDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(MaxVoltageDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (MaxVoltageDayCount.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(MaxVoltageDayCount.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (MinVoltage.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(MinVoltage.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (MinVoltageDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(MinVoltageDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (MinVoltageDayCount.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(MinVoltageDayCount.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (MaxTemperature.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(MaxTemperature.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (MaxTemperatureDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(MaxTemperatureDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (MaxTemperatureDayCount.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(MaxTemperatureDayCount.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (MinTemperature.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(MinTemperature.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (MinTemperatureDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(MinTemperatureDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (MinTemperatureDayCount.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(MinTemperatureDayCount.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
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
        
    End Class
    
End Namespace
