' Reads SQL Server databases that share the FastwareSQL typed-dataset schema, using the generated
' table adapters for summaries, device lists, status text and per-bin daily data. Connection
' strings are built from DataManagerSettings, both the SqlClient kind and an OLE DB kind for
' reports. Most shared methods open a fresh connection for each call and close it in Finally. On
' failure they return Nothing, -1 or an error string rather than throwing. The DBConn overloads
' store the chosen database name, server and credentials in instance fields, which the
' parameterless DBConn and the instance GetDatabaseStatus then reuse. GetAllDevices is built on
' GetDatabaseSummary, which scans every database that AvailableDatabases lists.
Imports JALNOTIA.Database.FastwareSQLTableAdapters
Imports System.Data.SqlClient


Partial Public Class FPCDatabaseHelper

    ''' <summary>
    ''' In-memory typed dataset handed out by the DataSet property. DBCustomer and DBDescription
    ''' read its DatabaseInfo table, so they return empty strings while that table has no rows.
    ''' </summary>
    Private ds As New FastwareSQL
    Private dbc As SqlConnection
    ''' <summary>
    ''' Starts empty. The DBConn overloads and the DBName setter write it, and the parameterless
    ''' DBConn and the instance GetDatabaseStatus read it.
    ''' </summary>
    Private databasename As String = ""

    Private Const TERMINATION_DDV As String = "\Database\Termination.ddv"
    Private Const MANUFACTURER_DDV As String = "\Database\Manufacturer.ddv"
    Private Const CHARGERMODEL_DDV As String = "\Database\ChargerModel.ddv"
    Private Const EXCEPTIONCATEGORY_DDV As String = "\Database\ExceptionCategory.ddv"
    Private Const EXCEPTIONTYPE_DDV As String = "\Database\ExceptionType.ddv"
    Private Const EXCEPTIONPARMDEF_DDV As String = "\Database\ExceptionParmDef.ddv"

    ' Current database schmea version number
    Public Const SQL_DATABASE_VERSION As String = "3.49"
   
    ' Current database names
    Private SQLServer As String = "(local)\SQLEXPRESS"
    ''' <summary>
    ''' These defaults, along with SQLServer, are used by the parameterless DBConn only until a
    ''' DBConn overload taking settings overwrites all three.
    ''' </summary>
    Private SQLUser As String = "dbadmin"
    Private SQLPassword As String = "<sql-password>"

    Public Sub New()
    End Sub

    ' Get a pointer to the dataset.
    ' This is my way of getting the dataset without having to open with XML
    Public ReadOnly Property DataSet() As FastwareSQL
        Get
            Return ds
        End Get
    End Property

    Public ReadOnly Property DBCustomer() As String
        Get
            If (ds Is Nothing) Then
                Return ""
            End If
            Try
                ' Takes the last row, so when several rows are present the most recently added one
                ' wins. With zero rows the index is -1 and throws; a DBNull Customer throws from
                ' the typed row. Both are swallowed, and the property falls through to return an
                ' empty string.
                Dim r As FastwareSQL.DatabaseInfoRow = ds.DatabaseInfo.Rows(ds.DatabaseInfo.Rows.Count - 1)
                Return r.Customer
            Catch ex As Exception
            End Try
            Return ""
        End Get
    End Property

    Public ReadOnly Property DBDescription() As String
        Get
            If (ds Is Nothing) Then
                Return ""
            End If
            Try
                ' Same last-row rule as DBCustomer: an empty table or a null Description yields an
                ' empty string instead of an exception.
                Dim r As FastwareSQL.DatabaseInfoRow = ds.DatabaseInfo.Rows(ds.DatabaseInfo.Rows.Count - 1)
                Return r.Description
            Catch ex As Exception
            End Try
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Copies the settings' database name, server and credentials into the instance fields before
    ''' building the connection. Later parameterless DBConn calls therefore target the same
    ''' database. The returned connection is not opened here.
    ''' </summary>
    Private Function DBConn(ByVal stgs As JALNOTIA.Settings.DataManagerSettings) As SqlConnection
        databasename = stgs.SQLDBName
        SQLServer = stgs.SQLDBServer
        SQLUser = stgs.SQLUserName
        SQLPassword = stgs.SQLUserPassword
        Return GetDBConnection(databasename, SQLServer, SQLUser, SQLPassword)
    End Function

    ''' <summary>
    ''' Same as the overload above, except that the database name comes from dbn instead of
    ''' stgs.SQLDBName. A caller can reach another database on the same server with the same login,
    ''' and dbn then becomes the value of DBName.
    ''' </summary>
    Private Function DBConn(ByVal stgs As JALNOTIA.Settings.DataManagerSettings, ByVal dbn As String) As SqlConnection
        databasename = dbn
        SQLServer = stgs.SQLDBServer
        SQLUser = stgs.SQLUserName
        SQLPassword = stgs.SQLUserPassword
        Return GetDBConnection(databasename, SQLServer, SQLUser, SQLPassword)
    End Function

    ''' <summary>
    ''' Shared and built only from the settings, so it ignores any names stored by the DBConn
    ''' overloads.
    ''' </summary>
    Public Shared ReadOnly Property ReportDatabaseConnection(ByVal stgs As JALNOTIA.Settings.DataManagerSettings) As String

        Get
            ' This is an OLE DB provider string for the report engine, not a SqlClient one. The
            ' values are quoted where the connection string syntax needs it.
            Dim sb As New System.Text.StringBuilder("Provider=SQLOLEDB.1")
            ' AppendKeyValuePair quotes a value when the syntax requires it. For example, a
            ' password containing a semicolon is wrapped in quotes, so it cannot end the pair
            ' early.
            System.Data.Common.DbConnectionStringBuilder.AppendKeyValuePair(sb, "Password", stgs.SQLUserPassword)
            sb.Append(";Persist Security Info=True")
            System.Data.Common.DbConnectionStringBuilder.AppendKeyValuePair(sb, "User ID", stgs.SQLUserName)
            System.Data.Common.DbConnectionStringBuilder.AppendKeyValuePair(sb, "Data Source", stgs.SQLDBServer)
            System.Data.Common.DbConnectionStringBuilder.AppendKeyValuePair(sb, "Initial Catalog", stgs.SQLDBName)
            ' A trailing semicolon is added after the last pair, and Persist Security Info is
            ' always written as True between the password and user pairs.
            ReportDatabaseConnection = sb.ToString() & ";"
        End Get
    End Property

    Shared Function GetMasterConnectionSALogin(ByVal dbs As String) As SqlConnection
        ' Delegates to GetMasterConnection with the sa login and the password given in this call.
        ' The connection comes back unopened.
        GetMasterConnectionSALogin = GetMasterConnection(dbs, "sa", "<sa-password>")
    End Function

    Shared Function GetMasterConnection(ByVal dbs As String, ByVal dbu As String, ByVal dbp As String) As SqlConnection
        ' SQL authentication against the master catalog of server dbs. The caller must open, close
        ' and dispose the returned connection.
        Dim connstring As System.Data.SqlClient.SqlConnectionStringBuilder = New System.Data.SqlClient.SqlConnectionStringBuilder
        With connstring
            .DataSource = dbs
            .InitialCatalog = "master"
            .UserID = dbu
            .Password = dbp
        End With
        Return New SqlConnection(connstring.ConnectionString)
    End Function


    Public Property DBName() As String
        Get
            ' Setting this changes only the database name. Server and credentials stay as last
            ' stored, so the parameterless DBConn then points at the new name on the same server.
            DBName = databasename
        End Get
        Set(ByVal value As String)
            databasename = value
        End Set
    End Property

    Private Function DBConn() As SqlConnection
        ' Uses whatever the fields hold at the moment. Before any settings-based DBConn runs, that
        ' means the field defaults and an empty database name.
        Return GetDBConnection(databasename, SQLServer, SQLUser, SQLPassword)
    End Function

    Shared Function DBExists(ByVal dbn As String, ByVal dbs As String, ByVal dbu As String, ByVal dbp As String) As Boolean
        Dim conn As SqlConnection
        Dim adp As DatabaseInfo_CommonTableAdapter
        Dim tbl As FastwareSQL.DatabaseInfo_CommonDataTable
        ' This call sits outside the Try, so an exception while building the connection reaches
        ' the caller instead of returning False.
        conn = GetDBConnection(dbn, dbs, dbu, dbp)
        Try
            conn.Open()
            ' To check this, get version, which will have stuff created after original creation.
            adp = New DatabaseInfo_CommonTableAdapter
            adp.Connection = conn
            ' Success needs both a working connection and a readable DatabaseInfo_Common. A
            ' database that opens but lacks that table still reports False, so the result means
            ' "usable with this schema", not merely "exists". The fetched table itself is not
            ' kept.
            tbl = adp.GetData
        Catch ex As Exception
            conn.Close()
            Return False
        End Try
        Try
            conn.Close()
        Catch ex As Exception
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Returns -1 for failure, which stays distinct from a real count of 0. When GetAllDevices
    ''' fails it returns Nothing, and the Count call throws; the Catch turns that into -1.
    ''' </summary>
    Public Shared Function GetDeviceCount(ByVal stgs As JALNOTIA.Settings.DataManagerSettings) As Integer
        Dim devices As Collection
        Try
            devices = GetAllDevices(stgs)
            Return devices.Count
        Catch ex As Exception
            Return -1
        End Try
    End Function


    ''' <summary>
    ''' Merges battery and charger rows from every database into one DeviceRecord per key. For
    ''' example, bin B1 in databases A and C gives one record: created from A's row, then extended
    ''' with AddInstance for C. Records are added to the collection in summary order, with each
    ''' database's batteries before its chargers.
    ''' </summary>
    Public Shared Function GetAllDevices(ByVal stgs As JALNOTIA.Settings.DataManagerSettings) As Collection
        Dim c As Collection = New Collection          ' List of device records
        Dim htd As Hashtable                            ' Hashtable of devices we temporarily keep.
        Dim device As DeviceRecord                      ' Really we just add batteries, since that is what we are results for.
        ' The value 10000 is only the initial capacity; the Hashtable grows if more keys are
        ' added.
        htd = New Hashtable(10000)                      ' Big enough to put all batteries
        Dim reccount As Integer = 0                     ' Just for now
        Try
            Dim dbs As DBSummary      ' To get summary of batteries
            dbs = GetDatabaseSummary(stgs)
            For Each rs As DBSummary.SummaryRow In dbs.Summary.Rows      ' for each database
                Dim br As DBSummary.BatteryRow
                For Each br In dbs.Battery.Rows      ' for each battery in database
                    ' GetDatabaseSummary adds battery and charger rows before their summary row. A
                    ' database that fails in between leaves rows with no matching summary row, and
                    ' this Name match skips them.
                    If br.Name = rs.Name Then       ' We only want batteries from current connection
                        If htd.ContainsKey(DeviceRecord.BatteryKey(br.BatteryID)) Then  ' Already in collection, add to list
                            device = CType(htd(DeviceRecord.BatteryKey(br.BatteryID)), Database.DeviceRecord)
                            device.AddInstance(Database.DeviceRecord.NewBattery(br.BatteryID, br.Name))
                        Else        ' Create entirely new record, with one device
                            reccount += 1
                            device = Database.DeviceRecord.NewBattery(br.BatteryID, br.Name)
                            htd.Add(DeviceRecord.BatteryKey(br.BatteryID), device)
                            c.Add(device)                                   ' Add to collection
                        End If
                    End If
                Next        ' end of for each battery
                ' Now process the charger
                Dim rc As DBSummary.ChargerRow
                ' Same grouping as for batteries, keyed by ChargerKey, so chargers are merged
                ' across databases in the same way.
                For Each rc In dbs.Charger.Rows      ' for each charger in database
                    If rc.Name = rs.Name Then       ' We only want chargers from current connection
                        If htd.ContainsKey(DeviceRecord.ChargerKey(rc.ChargerID)) Then  ' Already in collection, add to list
                            device = CType(htd(DeviceRecord.ChargerKey(rc.ChargerID)), Database.DeviceRecord)
                            device.AddInstance(Database.DeviceRecord.NewCharger(rc.ChargerID, rc.Name))
                        Else        ' Create entirely new record, with one device
                            reccount += 1
                            device = Database.DeviceRecord.NewCharger(rc.ChargerID, rc.Name)
                            htd.Add(DeviceRecord.ChargerKey(rc.ChargerID), device)
                            c.Add(device)                                   ' Add to collection
                        End If
                    End If
                Next        ' end of for each charger
            Next            ' end of for each database
        Catch ex As Exception
            ' Any failure discards the partial collection and returns Nothing, which
            ' GetDeviceCount turns into -1.
            Return Nothing
        End Try
        GetAllDevices = c
    End Function

    ''' <summary>
    ''' Builds one summary row per database that opens and has a readable DatabaseInfo_Common row.
    ''' Battery and charger rows are tagged with the database name so GetAllDevices can group them.
    ''' Databases that fail any step are skipped, and the rest still appear.
    ''' </summary>
    Shared Function GetDatabaseSummary(ByVal stgs As JALNOTIA.Settings.DataManagerSettings) As DBSummary
        Dim s As DBSummary = New DBSummary
        Dim t As DBSummary.SummaryDataTable = s.Summary
        Try
            Dim dbnames As List(Of String) = AvailableDatabases(stgs)

            For Each name As String In dbnames
                Dim conn As SqlConnection
                Try
                    ' We don't want to copy these
                    If name = "master" Or _
                        name = "model" Or _
                        name = "msdb" Or _
                        name = "tempdb" Then
                        ' Continue For inside this Try still runs the Finally below, so every skip
                        ' path attempts Close, and any error from it is swallowed.
                        Continue For
                    End If

                    Try
                        conn = GetDBConnection(name, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
                        conn.Open()
                    Catch ex As Exception
                        Continue For
                    End Try
                    Dim adp As New JALNOTIA.Database.FastwareSQLTableAdapters.DatabaseInfo_CommonTableAdapter
                    Dim infotbl As FastwareSQL.DatabaseInfo_CommonDataTable
                    Dim info As FastwareSQL.DatabaseInfo_CommonRow
                    Try
                        adp.Connection = conn
                        infotbl = adp.GetInfo
                        ' An empty info table makes Rows(0) throw IndexOutOfRangeException, not
                        ' SqlException. It therefore escapes this Catch and reaches the outer
                        ' Catch Exception, which skips the database the same way.
                        info = infotbl.Rows(0)
                    Catch ex As System.Data.SqlClient.SqlException
                        Continue For
                    End Try

                    ' We now have one correct database. Fill in this entry for our list
                    Dim r As DBSummary.SummaryRow = t.NewRow
                    r.Name = name
                    Try
                        ' A null DateCreated or Version raises a typed-row exception rather than
                        ' SqlException. That also ends up in the outer Catch, and the database is
                        ' left out of the summary.
                        r.DateCreated = info.DateCreated
                        r.Version = info.Version
                    Catch ex As System.Data.SqlClient.SqlException
                        ' Fail here, unless data is wrong, which is real problem.
                        Continue For
                    End Try
                    ' Customer and Description may be DBNull, so they are tested first and stored
                    ' as empty strings. This keeps the summary row from holding nulls.
                    If Not info.IsCustomerNull Then
                        r.Customer = info.Customer
                    Else
                        r.Customer = String.Empty
                    End If
                    If Not info.IsDescriptionNull Then
                        r.Description = info.Description
                    Else
                        r.Description = String.Empty
                    End If

                    ' Now, get battery count
                    Dim tba As New JALNOTIA.Database.FastwareSQLTableAdapters.BatterySummaryTableAdapter()
                    tba.Connection = conn
                    Dim sumtbl As FastwareSQL.BatterySummaryDataTable = tba.GetData
                    ' The count is the number of rows BatterySummary returns, one per bin. Each
                    ' row is then copied into the Battery table with its record count.
                    r.BatteryCount = sumtbl.Rows.Count()
                    ' Get the various bin numbers
                    For Each sumrow As FastwareSQL.BatterySummaryRow In sumtbl.Rows
                        Dim sbr As DBSummary.BatteryRow = s.Battery.NewBatteryRow()
                        sbr.Name = r.Name
                        sbr.BatteryID = sumrow.bin
                        sbr.Records = sumrow.records
                        s.Battery.AddBatteryRow(sbr)
                    Next

                    ' Now, get charger count
                    Dim tca As New JALNOTIA.Database.FastwareSQLTableAdapters.ChargerSummaryTableAdapter()
                    tca.Connection = conn
                    Dim cctbl As FastwareSQL.ChargerSummaryDataTable = tca.GetData
                    ' If the charger query throws here, the battery rows above are already in
                    ' s.Battery, but no summary row is added for this database.
                    r.ChargerCount = cctbl.Rows.Count
                    ' Get the various serial numbers
                    For Each sumrow As FastwareSQL.ChargerSummaryRow In cctbl.Rows
                        Dim scr As DBSummary.ChargerRow = s.Charger.NewChargerRow
                        scr.Name = r.Name
                        scr.ChargerID = sumrow.cid
                        scr.Records = sumrow.records
                        s.Charger.AddChargerRow(scr)
                    Next


                    ' Now lastupdate
                    Dim tlu As New JALNOTIA.Database.FastwareSQLTableAdapters.LogAuditTableAdapter()
                    tlu.Connection = conn
                    Try
                        ' LastUpdate throws when the audit log is empty. The fixed old date below
                        ' stands in, so the database is still listed.
                        r.LastUpdate = tlu.LastUpdate()
                    Catch ex As Exception
                        ' Thrown if no entries. Set time.
                        r.LastUpdate = #1/1/2000#       ' Old date
                    End Try
                    ' Add row to our summary
                    t.AddSummaryRow(r)
                Catch ex As Exception
                    ' Skip this database
                Finally
                    ' Close current connection
                    Try
                        conn.Close()
                    Catch ex As Exception
                    End Try
                End Try
                ' Keep trying others
            Next
        Catch ex As Exception
            ' unrecoverable error
        End Try

        ' Always returns a DBSummary, never Nothing. If AvailableDatabases or the loop fails
        ' outright, it holds whatever rows were added before the failure, possibly none.
        Return s
    End Function

    ' Returns SQL Server info on database (size, logsize, file name, etc)
    Shared Function GetSQLInfo(ByVal dbname As String, ByVal stgs As JALNOTIA.Settings.DataManagerSettings) As DataSet
        ' Runs sp_helpdb for one database, filling Tables(0) with the database summary and
        ' Tables(1) with its files. Fill opens and closes the still-closed connection by itself.
        ' Any failure returns Nothing.
        Dim cmd As New SqlCommand
        Dim da As New SqlDataAdapter
        Dim ds As New DataSet
        Try
            Dim conn As SqlConnection = GetDBConnection(dbname, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
            cmd.Connection = conn
            cmd.CommandText = "sp_helpdb"
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Parameters.AddWithValue("@dbname", dbname)
            da.SelectCommand = cmd
            da.Fill(ds)
            Return ds
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    ' Return information on database
    Shared Function GetDatabaseStatusDetailed(ByVal dbName As String, ByVal stgs As JALNOTIA.Settings.DataManagerSettings) As String()
        ' Database: Cust: Desc: Size:
        ' Database: Bin: Records
        ' Database: Data file:(location and size) Load file:( locaction and size)
        ' Database: Version: Created: Last Modified: Audit:
        Dim ret(3) As String
        ' Returns Nothing when no DatabaseInfo row exists or any step throws. That includes
        ' GetSQLInfo returning Nothing, which makes the dbs access below throw.
        Try
            Dim dbi As FastwareSQL.DatabaseInfoDataTable
            dbi = GetDBInfo(dbName, stgs)
            If dbi.Rows.Count = 0 Then
                Return Nothing
            End If

            Dim dbs As System.Data.DataSet
            dbs = GetSQLInfo(dbName, stgs)

            ' Customer and Description come from the first DatabaseInfo row, and the size comes
            ' from the db_size column of the first sp_helpdb row.
            ret(0) = "Database: " & dbName & "   Cust: " & dbi(0).Customer & "   Desc: " & dbi(0).Description & " Size: " & dbs.Tables(0).Rows(0).Item("db_size").ToString
            ' The shared GetDatabaseStatus returns error text instead of throwing, so this entry
            ' is filled even when the counts fail.
            ret(1) = GetDatabaseStatus(dbName, stgs)
            ' Format of the file table: one row per file (name, filename, size),
            ' data file first, then log file
            ret(2) = "Database Files  - Data: " & dbs.Tables(1).Rows(0).Item("filename") & " (" & dbs.Tables(1).Rows(0).Item("size").ToString() & _
                ")    Log: " & dbs.Tables(1).Rows(1).Item("filename") & " (" & dbs.Tables(1).Rows(1).Item("size").ToString() & ")"
            ret(3) = "Version: " & dbi(0).Version & "  Created: " & dbi(0).DateCreated & _
                "  Last Modified: "

            Dim dbcmd As New SqlCommandBuilder
        Catch ex As Exception

            Return Nothing
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' The three count queries share one unopened connection, which the table adapters open for
    ''' each query. Any failure becomes a message string rather than an exception, so callers always
    ''' get displayable text.
    ''' </summary>
    Shared Function GetDatabaseStatus(ByVal dbname As String, ByVal stgs As JALNOTIA.Settings.DataManagerSettings) As String
        Dim ret As String = String.Empty
        Try
            Dim batadp As New JALNOTIA.Database.FastwareSQLTableAdapters.BatteryTableAdapter
            Dim charadp As New JALNOTIA.Database.FastwareSQLTableAdapters.ChargerTableAdapter
            Dim recadp As New JALNOTIA.Database.FastwareSQLTableAdapters.MaxDataExpTableAdapter
            Dim conn As SqlConnection
            conn = GetDBConnection(dbname, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
            batadp.Connection = conn
            recadp.Connection = conn
            charadp.Connection = conn
            ' Example output: "Plant1 Batteries: 12  Chargers: 3  Records: 4500".
            ret = dbname & " Batteries: " & batadp.BatteryCount.ToString() & "  Chargers: " & charadp.ChargerCount.ToString() & "  Records: " & recadp.RecordCount.ToString()
        Catch ex As Exception
            ret = "Cannot determine charger/battery count : " & ex.Message
        End Try
        Return ret
    End Function

    ' Returns a string with formated database info for dashboard and elsewhere
    Public Function GetDatabaseStatus() As String
        Dim ret As String = String.Empty
        Try
            Dim batadp As New JALNOTIA.Database.FastwareSQLTableAdapters.BatteryTableAdapter
            Dim charadp As New JALNOTIA.Database.FastwareSQLTableAdapters.ChargerTableAdapter
            Dim recadp As New JALNOTIA.Database.FastwareSQLTableAdapters.MaxDataExpTableAdapter
            batadp.Connection = DBConn()
            recadp.Connection = DBConn()
            charadp.Connection = DBConn()
            ret = databasename & " Batteries: " & batadp.BatteryCount.ToString() & "  Chargers: " & charadp.ChargerCount.ToString() & "  Records: " & recadp.RecordCount.ToString()
        Catch ex As Exception
            ret = "Error: " & ex.Message
        End Try
        Return ret
    End Function

    ' Return T/F indicating if this bin has charger data
    Public Shared Function HasChargerData(ByVal stgs As JALNOTIA.Settings.DataManagerSettings, ByVal bin As String) As Boolean
        Dim comm As SqlCommand
        Dim conn As SqlConnection
        Dim reader As SqlDataReader
        Dim result As Boolean = False

        ' Count charger records for this bin
        comm = New SqlCommand
        ' Always targets stgs.SQLDBName. The Open sits outside the Try, so a connection failure
        ' reaches the caller instead of returning False.
        conn = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        conn.Open()
        comm.Connection = conn
        comm.CommandText = "select COUNT(cdata) from MaxData where bin = @bin AND (cdata = 1)"
        ' A null bin is sent as an empty string, because a parameter whose value is Nothing is not
        ' sent to the server and the query would fail.
        comm.Parameters.AddWithValue("@bin", If(bin, String.Empty))
        Try
            reader = comm.ExecuteReader()
            ' COUNT returns one row even when nothing matches, so the check is whether that value
            ' exceeds zero. The Finally closes the connection whether or not the query throws.
            If reader.Read AndAlso reader.Item(0) > 0 Then
                result = True
            End If
            reader.Close()
        Finally
            conn.Close()
        End Try

        Return result
    End Function

    ' Return T/F indicating if this bin has powerlogger data
    Public Shared Function HasPowerLoggerData(ByVal stgs As JALNOTIA.Settings.DataManagerSettings, ByVal bin As String) As Boolean
        Dim comm As SqlCommand
        Dim conn As SqlConnection
        Dim reader As SqlDataReader
        Dim result As Boolean = False

        ' Count powerlogger records for this bin
        comm = New SqlCommand
        ' Same pattern as HasChargerData: the connection opens before the Try, and failures there
        ' propagate to the caller.
        conn = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        conn.Open()
        comm.Connection = conn
        ' Counts rows for the bin whose bdata flag is 1, instead of cdata.
        comm.CommandText = "select COUNT(bdata) from MaxData where bin = @bin AND (bdata = 1)"
        comm.Parameters.AddWithValue("@bin", If(bin, String.Empty))
        Try
            reader = comm.ExecuteReader()
            If reader.Read AndAlso reader.Item(0) > 0 Then
                result = True
            End If
            reader.Close()
        Finally
            conn.Close()
        End Try

        Return result
    End Function

    ''' <summary>
    ''' The connection is opened explicitly, and the Finally closes it after GetData has filled the
    ''' table. The returned disconnected table stays usable. Any failure returns Nothing.
    ''' </summary>
    Shared Function GetBatterySummary(ByVal stgs As JALNOTIA.Settings.DataManagerSettings) As FastwareSQL.BatterySummaryDataTable
        Dim conn As SqlConnection
        Dim ada As FastwareSQLTableAdapters.BatterySummaryTableAdapter
        ' Get battery summary
        conn = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Try
            conn.Open()
            ada = New FastwareSQLTableAdapters.BatterySummaryTableAdapter
            ada.Connection = conn
            Return ada.GetData
        Catch ex As Exception
            Return Nothing
        Finally
            conn.Close()
        End Try
    End Function


    ''' <summary>
    ''' Same open, fetch, close pattern as GetBatterySummary, for the full Charger table of
    ''' stgs.SQLDBName.
    ''' </summary>
    Shared Function GetChargers(ByVal stgs As JALNOTIA.Settings.DataManagerSettings) As FastwareSQL.ChargerDataTable
        Dim conn As SqlConnection
        Dim ada As FastwareSQLTableAdapters.ChargerTableAdapter
        ' Get chargers
        conn = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Try
            conn.Open()
            ada = New FastwareSQLTableAdapters.ChargerTableAdapter
            ada.Connection = conn
            Return ada.GetData
        Catch ex As Exception
            Return Nothing
        Finally
            conn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Same pattern, returning the per-charger summary rows that GetDatabaseSummary also reads per
    ''' database.
    ''' </summary>
    Shared Function GetChargerSummary(ByVal stgs As JALNOTIA.Settings.DataManagerSettings) As FastwareSQL.ChargerSummaryDataTable
        Dim conn As SqlConnection
        Dim ada As FastwareSQLTableAdapters.ChargerSummaryTableAdapter
        ' Get charger summary
        conn = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Try
            conn.Open()
            ada = New FastwareSQLTableAdapters.ChargerSummaryTableAdapter
            ada.Connection = conn
            Return ada.GetData
        Catch ex As Exception
            Return Nothing
        Finally
            conn.Close()
        End Try
    End Function


    ''' <summary>
    ''' Same pattern over the vwDailyMaxMin view, with no bin or date filter.
    ''' </summary>
    Shared Function GetDailyMaxMin(ByVal stgs As JALNOTIA.Settings.DataManagerSettings) As FastwareSQL.vwDailyMaxMinDataTable
        Dim conn As SqlConnection
        Dim ada As FastwareSQLTableAdapters.vwDailyMaxMinTableAdapter
        ' Get daily max/min
        conn = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Try
            conn.Open()
            ada = New FastwareSQLTableAdapters.vwDailyMaxMinTableAdapter
            ada.Connection = conn
            Return ada.GetData
        Catch ex As Exception
            Return Nothing
        Finally
            conn.Close()
        End Try

    End Function
    ''' <summary>
    ''' bin and the two dates are passed unchanged to the adapter's GetDataByBinDate query. Any
    ''' failure, including a bad connection, returns Nothing.
    ''' </summary>
    Shared Function GetDailyMaxMinByBinDate(ByVal stgs As JALNOTIA.Settings.DataManagerSettings, ByVal bin As String, ByVal StartDate As Date, ByVal EndDate As Date) As FastwareSQL.vwDailyMaxMinDataTable
        Dim conn As SqlConnection
        Dim ada As FastwareSQLTableAdapters.vwDailyMaxMinTableAdapter
        ' Get daily max/min for bin and dates
        conn = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Try
            conn.Open()
            ada = New FastwareSQLTableAdapters.vwDailyMaxMinTableAdapter
            ada.Connection = conn
            Return ada.GetDataByBinDate(bin, StartDate, EndDate)
        Catch ex As Exception
            Return Nothing
        Finally
            conn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as GetDailyMaxMinByBinDate, reading DailyChargeSummary for the given bin and
    ''' date range.
    ''' </summary>
    Shared Function GetDailyChargeTimesByBinDate(ByVal stgs As JALNOTIA.Settings.DataManagerSettings, ByVal bin As String, ByVal StartDate As Date, ByVal EndDate As Date) As FastwareSQL.DailyChargeSummaryDataTable
        Dim conn As SqlConnection
        Dim ada As FastwareSQLTableAdapters.DailyChargeSummaryTableAdapter
        ' Get daily charge summary for bin and dates
        conn = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Try
            conn.Open()
            ada = New FastwareSQLTableAdapters.DailyChargeSummaryTableAdapter
            ada.Connection = conn
            Return ada.GetDataByBinDate(bin, StartDate, EndDate)
        Catch ex As Exception
            Return Nothing
        Finally
            conn.Close()
        End Try
    End Function

End Class
