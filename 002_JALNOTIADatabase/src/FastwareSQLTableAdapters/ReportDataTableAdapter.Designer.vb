Namespace FastwareSQLTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
     Global.System.ComponentModel.ToolboxItem(True), _
     Global.System.ComponentModel.DataObjectAttribute(True), _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner" & _
        ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
    Public Class ReportDataTableAdapter
        Inherits Global.System.ComponentModel.Component

        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter

        Private _connection As Global.System.Data.SqlClient.SqlConnection

        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand

        Private _clearBeforeFill As Boolean

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.ClearBeforeFill = True
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter()
                End If
                Return Me._adapter
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection()
                End If
                Return Me._connection
            End Get
            Set(ByVal value As Global.System.Data.SqlClient.SqlConnection)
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
                        CType(Me.CommandCollection(i), Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection()
                End If
                Return Me._commandCollection
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "ReportData"
            tableMapping.ColumnMappings.Add("bin", "bin")
            tableMapping.ColumnMappings.Add("appDay", "appDay")
            tableMapping.ColumnMappings.Add("chargeAHR", "chargeAHR")
            tableMapping.ColumnMappings.Add("dischargeAHR", "dischargeAHR")
            tableMapping.ColumnMappings.Add("plugins", "plugins")
            tableMapping.ColumnMappings.Add("chargeMins", "chargeMins")
            tableMapping.ColumnMappings.Add("dischargeMins", "dischargeMins")
            tableMapping.ColumnMappings.Add("idleMins", "idleMins")
            tableMapping.ColumnMappings.Add("chargeMinsFormatted", "chargeMinsFormatted")
            tableMapping.ColumnMappings.Add("dischargeMinsFormatted", "dischargeMinsFormatted")
            tableMapping.ColumnMappings.Add("idleMinsFormatted", "idleMinsFormatted")
            tableMapping.ColumnMappings.Add("startChargeTemp", "startChargeTemp")
            tableMapping.ColumnMappings.Add("startDischargeTemp", "startDischargeTemp")
            tableMapping.ColumnMappings.Add("endChargeTemp", "endChargeTemp")
            tableMapping.ColumnMappings.Add("endDischargeTemp", "endDischargeTemp")
            tableMapping.ColumnMappings.Add("startChargeSOC", "startChargeSOC")
            tableMapping.ColumnMappings.Add("startDischargeSOC", "startDischargeSOC")
            tableMapping.ColumnMappings.Add("endChargeSOC", "endChargeSOC")
            tableMapping.ColumnMappings.Add("endDischargeSOC", "endDischargeSOC")
            tableMapping.ColumnMappings.Add("fineqCount", "fineqCount")
            tableMapping.ColumnMappings.Add("dayCount", "dayCount")
            tableMapping.ColumnMappings.Add("MaxSOC", "MaxSOC")
            tableMapping.ColumnMappings.Add("MinSOC", "MinSOC")
            tableMapping.ColumnMappings.Add("MaxTemp", "MaxTemp")
            tableMapping.ColumnMappings.Add("MinTemp", "MinTemp")
            tableMapping.ColumnMappings.Add("MaxVoltage", "MaxVoltage")
            tableMapping.ColumnMappings.Add("MinVoltage", "MinVoltage")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [tmpReportData] ([bin], [appDay], [chargeAHR], [dischargeAHR], [plugi" & _
                "ns], [chargeMins], [dischargeMins], [idleMins], [chargeMinsFormatted], [dischargeM" & _
                "insFormatted], [idleMinsFormatted], [startChargeTemp], [startDischargeTemp], [en" & _
                "dChargeTemp], [endDischargeTemp], [startChargeSOC], [startDischargeSOC], [endCha" & _
                "rgeSOC], [endDischargeSOC], [fineqCount], [dayCount], [MaxSOC], [MinSOC], [MaxTem" & _
                "p], [MinTemp], [MaxVoltage], [MinVoltage]) VALUES (@bin, @appDay, @chargeAHR, @di" & _
                "schargeAHR, @plugins, @chargeMins, @dischargeMins, @idleMins, @chargeMinsFormatte" & _
                "d, @dischargeMinsFormatted, @idleMinsFormatted, @startChargeTemp, @startDischarge" & _
                "Temp, @endChargeTemp, @endDischargeTemp, @startChargeSOC, @startDischargeSOC, @en" & _
                "dChargeSOC, @endDischargeSOC, @fineqCount, @dayCount, @MaxSOC, @MinSOC, @MaxTemp," & _
                " @MinTemp, @MaxVoltage, @MinVoltage)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@bin", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "bin", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@appDay", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "appDay", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@chargeAHR", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "chargeAHR", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@dischargeAHR", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "dischargeAHR", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@plugins", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "plugins", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@chargeMins", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "chargeMins", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@dischargeMins", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "dischargeMins", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@idleMins", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "idleMins", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@chargeMinsFormatted", Global.System.Data.SqlDbType.NChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "chargeMinsFormatted", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@dischargeMinsFormatted", Global.System.Data.SqlDbType.NChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "dischargeMinsFormatted", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@idleMinsFormatted", Global.System.Data.SqlDbType.NChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "idleMinsFormatted", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@startChargeTemp", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "startChargeTemp", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@startDischargeTemp", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "startDischargeTemp", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@endChargeTemp", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "endChargeTemp", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@endDischargeTemp", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "endDischargeTemp", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@startChargeSOC", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "startChargeSOC", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@startDischargeSOC", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "startDischargeSOC", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@endChargeSOC", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "endChargeSOC", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@endDischargeSOC", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "endDischargeSOC", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@fineqCount", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fineqCount", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@dayCount", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "dayCount", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MaxSOC", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MaxSOC", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MinSOC", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MinSOC", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MaxTemp", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MaxTemp", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MinTemp", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MinTemp", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MaxVoltage", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MaxVoltage", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MinVoltage", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MinVoltage", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection
            Me._connection.ConnectionString = Global.JALNOTIA.Database.My.MySettings.Default.FastwarePCConnectionString
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        tmpReportData.*" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM            tmpReportData"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, True)> _
        Public Overloads Overridable Function Fill(ByVal dataTable As FastwareSQL.ReportDataDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = True) Then
                dataTable.Clear()
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], True)> _
        Public Overloads Overridable Function GetData() As FastwareSQL.ReportDataDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As FastwareSQL.ReportDataDataTable = New FastwareSQL.ReportDataDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overloads Overridable Function Update(ByVal dataTable As FastwareSQL.ReportDataDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overloads Overridable Function Update(ByVal dataSet As FastwareSQL) As Integer
            Return Me.Adapter.Update(dataSet, "ReportData")
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Overloads Overridable Function Insert( _
                    ByVal bin As String, _
                    ByVal appDay As Date, _
                    ByVal chargeAHR As Integer, _
                    ByVal dischargeAHR As Integer, _
                    ByVal plugins As Integer, _
                    ByVal chargeMins As Integer, _
                    ByVal dischargeMins As Integer, _
                    ByVal idleMins As Integer, _
                    ByVal chargeMinsFormatted As String, _
                    ByVal dischargeMinsFormatted As String, _
                    ByVal idleMinsFormatted As String, _
                    ByVal startChargeTemp As Integer, _
                    ByVal startDischargeTemp As Integer, _
                    ByVal endChargeTemp As Integer, _
                    ByVal endDischargeTemp As Integer, _
                    ByVal startChargeSOC As Integer, _
                    ByVal startDischargeSOC As Integer, _
                    ByVal endChargeSOC As Integer, _
                    ByVal endDischargeSOC As Integer, _
                    ByVal fineqCount As Integer, _
                    ByVal dayCount As Integer, _
                    ByVal MaxSOC As Integer, _
                    ByVal MinSOC As Integer, _
                    ByVal MaxTemp As Integer, _
                    ByVal MinTemp As Integer, _
                    ByVal MaxVoltage As Double, _
                    ByVal MinVoltage As Double) As Integer
            If (bin Is Nothing) Then
                Throw New Global.System.ArgumentNullException("bin")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(bin, String)
            End If
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(appDay, Date)
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(chargeAHR, Integer)
            Me.Adapter.InsertCommand.Parameters(3).Value = CType(dischargeAHR, Integer)
            Me.Adapter.InsertCommand.Parameters(4).Value = CType(plugins, Integer)
            Me.Adapter.InsertCommand.Parameters(5).Value = CType(chargeMins, Integer)
            Me.Adapter.InsertCommand.Parameters(6).Value = CType(dischargeMins, Integer)
            Me.Adapter.InsertCommand.Parameters(7).Value = CType(idleMins, Integer)
            If (chargeMinsFormatted Is Nothing) Then
                Throw New Global.System.ArgumentNullException("chargeMinsFormatted")
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(chargeMinsFormatted, String)
            End If
            If (dischargeMinsFormatted Is Nothing) Then
                Throw New Global.System.ArgumentNullException("dischargeMinsFormatted")
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(dischargeMinsFormatted, String)
            End If
            If (idleMinsFormatted Is Nothing) Then
                Throw New Global.System.ArgumentNullException("idleMinsFormatted")
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(idleMinsFormatted, String)
            End If
            Me.Adapter.InsertCommand.Parameters(11).Value = CType(startChargeTemp, Integer)
            Me.Adapter.InsertCommand.Parameters(12).Value = CType(startDischargeTemp, Integer)
            Me.Adapter.InsertCommand.Parameters(13).Value = CType(endChargeTemp, Integer)
            Me.Adapter.InsertCommand.Parameters(14).Value = CType(endDischargeTemp, Integer)
            Me.Adapter.InsertCommand.Parameters(15).Value = CType(startChargeSOC, Integer)
            Me.Adapter.InsertCommand.Parameters(16).Value = CType(startDischargeSOC, Integer)
            Me.Adapter.InsertCommand.Parameters(17).Value = CType(endChargeSOC, Integer)
            Me.Adapter.InsertCommand.Parameters(18).Value = CType(endDischargeSOC, Integer)
            Me.Adapter.InsertCommand.Parameters(19).Value = CType(fineqCount, Integer)
            Me.Adapter.InsertCommand.Parameters(20).Value = CType(dayCount, Integer)
            Me.Adapter.InsertCommand.Parameters(21).Value = CType(MaxSOC, Integer)
            Me.Adapter.InsertCommand.Parameters(22).Value = CType(MinSOC, Integer)
            Me.Adapter.InsertCommand.Parameters(23).Value = CType(MaxTemp, Integer)
            Me.Adapter.InsertCommand.Parameters(24).Value = CType(MinTemp, Integer)
            Me.Adapter.InsertCommand.Parameters(25).Value = CType(MaxVoltage, Double)
            Me.Adapter.InsertCommand.Parameters(26).Value = CType(MinVoltage, Double)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open()
            End If
            Try
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close()
                End If
            End Try
        End Function
    End Class

End Namespace
