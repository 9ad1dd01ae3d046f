' Creates and seeds the application's SQL Server database, and gives static readers and writers
' for its tables through the generated FastwareSQL table adapters. Most readers build a
' SQL-authenticated connection with GetDBConnection from the settings, open it, query one adapter,
' close it in Finally, and turn any failure into Nothing. Creation runs in a fixed order:
' CreateEmptyDatabase calls CreateDatabase, which deletes old files and runs dbcreate.sql on
' master, then CreateTables, then writes the DatabaseInfo row, and finally LoadDefaultData fills
' lookup tables from data files beside the executable. The Customize helpers turn a script file
' into a queue of batches split at GO lines, with placeholders substituted.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports CommLib
Imports System.Xml.Serialization
Imports System.IO
Imports System.Security.AccessControl
Imports System.Threading
Imports System.Reflection
Imports JALNOTIA.Settings
Imports JALNOTIA.Comm

Partial Public Class FPCDatabaseHelper
    ''' <summary>
    ''' Name of the throwaway database that TestSQLFilePath creates and drops to probe whether the
    ''' configured file path can hold database files.
    ''' </summary>
    Private Const TEST_DB_NAME As String = "--testdb--"

    ''' <summary>
    ''' Finds the earliest first-record date over the given channels by asking the adapter once per
    ''' channel and keeping the smallest. The search starts from the current time, so an empty list
    ''' or channels with no data return the call time. Any error, including a failed connect,
    ''' returns DateTime.MinValue.
    ''' </summary>
    Shared Function GetOldestPowerLoggerDataBIN(ByVal stgs As DataManagerSettings, ByVal cList As List(Of String)) As DateTime

        Dim conn As SqlClient.SqlConnection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Dim date1 As DateTime
        Dim date2 As DateTime = DateTime.Now
        Try
            conn.Open()
            Dim ta As New FastwareSQLTableAdapters.MaxDataExpTableAdapter
            ta.Connection = conn
            For Each ch As String In cList
                date1 = ta.GetFirstRecordDate_BIN_PowerLogger(ch)
                ' A zero-tick result (DateTime.MinValue) means the channel gave no date and is
                ' skipped. For example, if one channel returns an hour ago, another returns
                ' MinValue and a third returns a day ago, the result is the day-ago value.
                If date1.Ticks > 0 AndAlso date1 < date2 Then
                    date2 = date1
                End If
            Next
        Catch ex As Exception
            Return DateTime.MinValue
        Finally
            conn.Close()
        End Try
        Return date2

    End Function

    ''' <summary>
    ''' Like the other readers here, any failure, including a failed connect, returns Nothing, so
    ''' callers must check for it.
    ''' </summary>
    Shared Function GetDisplayTrucks(ByVal stgs As DataManagerSettings) As FastwareSQL.DisplayTrucksDataTable
        Dim conn As SqlClient.SqlConnection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Try
            conn.Open()
            Dim ta As New FastwareSQLTableAdapters.DisplayTrucksTableAdapter
            ta.Connection = conn
            Dim dt As FastwareSQL.DisplayTrucksDataTable = ta.GetData
            Return dt
        Catch ex As Exception
            Return Nothing
        Finally
            conn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Returns the adapter's rows for one truck between sd and ed, or Nothing on any failure. The
    ''' bounds are passed through unchanged.
    ''' </summary>
    Shared Function GetDataByTruckID(ByVal stgs As DataManagerSettings, ByVal truck As String, ByVal sd As DateTime, ByVal ed As DateTime) As FastwareSQL.MaxDataExpDataTable
        Dim conn As SqlClient.SqlConnection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Try
            conn.Open()
            Dim ta As New FastwareSQLTableAdapters.MaxDataExpTableAdapter
            ta.Connection = conn
            Dim dt As FastwareSQL.MaxDataExpDataTable = ta.GetDataByTruck(truck, sd, ed)
            Return dt
        Catch ex As Exception
            Return Nothing
        Finally
            conn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Same open, query and close pattern as GetDisplayTrucks. A failed connect or query gives
    ''' Nothing, not an empty table.
    ''' </summary>
    Shared Function GetTrucks(ByVal stgs As DataManagerSettings) As FastwareSQL.TruckDataTable
        Dim conn As SqlClient.SqlConnection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Try
            conn.Open()
            Dim ta As New FastwareSQLTableAdapters.TruckTableAdapter
            ta.Connection = conn
            Dim dt As FastwareSQL.TruckDataTable = ta.GetData
            Return dt
        Catch ex As Exception
            Return Nothing
        Finally
            conn.Close()
        End Try
    End Function
    Shared Function GetDischargeProfiles(ByVal stgs As DataManagerSettings) As FastwareSQL.DischargeProfileDataTable
        Dim conn As SqlClient.SqlConnection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Try
            conn.Open()
            Dim ta As New FastwareSQLTableAdapters.DischargeProfileTableAdapter
            ta.Connection = conn
            Dim dt As FastwareSQL.DischargeProfileDataTable = ta.GetData
            Return dt
        Catch ex As Exception
            Return Nothing
        Finally
            conn.Close()
        End Try
    End Function
    Shared Function GetDischargeProfileDates(ByVal stgs As DataManagerSettings) As FastwareSQL.DischargeProfileDatesDataTable
        Dim conn As SqlClient.SqlConnection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Try
            conn.Open()
            Dim ta As New FastwareSQLTableAdapters.DischargeProfileDatesTableAdapter
            ta.Connection = conn
            Dim dt As FastwareSQL.DischargeProfileDatesDataTable = ta.GetData
            Return dt
        Catch ex As Exception
            Return Nothing
        Finally
            conn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Writes both tables back with their adapters on one unopened connection. There is no Try
    ''' here, so adapter errors reach the caller. The profile table is always written before the
    ''' dates table.
    ''' </summary>
    Shared Sub SaveDischargeProfile(ByVal stgs As DataManagerSettings, ByVal profile As FastwareSQL.DischargeProfileDataTable, ByVal dates As FastwareSQL.DischargeProfileDatesDataTable)
        Dim conn As SqlClient.SqlConnection = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Dim ta As New FastwareSQLTableAdapters.DischargeProfileTableAdapter
        ta.Connection = conn
        ta.Update(profile)
        Dim ta2 As New FastwareSQLTableAdapters.DischargeProfileDatesTableAdapter
        ta2.Connection = conn
        ta2.Update(dates)
    End Sub
    ''' <summary>
    ''' Instance method that pushes pending DatabaseInfo changes from the ds dataset through the dbc
    ''' connection field. Both fields must be set up before it is called.
    ''' </summary>
    Sub SaveDatabaseInfo()
        Dim ta As New FastwareSQLTableAdapters.DatabaseInfoTableAdapter
        ta.Connection = dbc
        ta.Update(ds.DatabaseInfo)
    End Sub

    ''' <summary>
    ''' Builds the next LogAudit id as one more than the largest LogID already in ds.LogAudit. An
    ''' empty table gives 1, and ids 3, 7 and 5 give 8.
    ''' </summary>
    Public Function NewLogAuditRow() As FastwareSQL.LogAuditRow
        Dim nr As FastwareSQL.LogAuditRow
        Dim newID As Integer = 0
        'Get next available log id
        For Each nr In ds.LogAudit
            'Compare id to current max
            If nr.LogID > newID Then newID = nr.LogID
        Next
        'Set new id as next value
        newID = newID + 1
        'Create new log row
        nr = ds.LogAudit.NewLogAuditRow
        'Assign unique id to log row
        nr.LogID = newID
        ' NewLogAuditRow on a DataTable creates a detached row, so the caller must still add it to
        ' ds.LogAudit before it is saved.
        Return nr
    End Function

    ''' <summary>
    ''' Deletes the data and log files that fulldbname and fulldblogname build from path and name,
    ''' so the create script can place new files there. The connection argument is not used.
    ''' </summary>
    Private Shared Sub ClearOldSQLFiles(ByVal conn As SqlClient.SqlConnection, ByVal path As String, ByVal name As String)
        Dim fmdf As String = fulldbname(path, name)
        Dim fldf As String = fulldblogname(path, name)

        'Try to delete existing database files
        File.Delete(fmdf)
        File.Delete(fldf)

    End Sub

    ''' <summary>
    ''' Calls sp_attach_db on an already open connection. It uses the same data and log file names
    ''' that ClearOldSQLFiles and the create script work with.
    ''' </summary>
    Private Sub AttachDatabase(ByVal conn As SqlClient.SqlConnection, ByVal path As String, ByVal name As String)
        Try
            'build command
            Dim cmd As SqlCommand = New SqlCommand
            cmd.Connection = conn
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "sp_attach_db"
            cmd.Parameters.AddWithValue("@dbname", name)
            cmd.Parameters.AddWithValue("@filename1", fulldbname(path, name))
            cmd.Parameters.AddWithValue("@filename2", fulldblogname(path, name))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            ' Any failure is rethrown as a plain Exception with an "Attach DB:" prefix, so callers
            ' get the message but not the original exception type.
            Throw New Exception("Attach DB: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Makes sure the server has the application's login. It returns True when databases are
    ''' already visible with the configured credentials, and otherwise runs dbusercreate.sql on
    ''' master with the GetMasterConnectionSALogin connection.
    ''' </summary>
    Shared Function PrepSQLServer(ByVal stgs As DataManagerSettings) As Boolean
        ' When AvailableDatabases returns anything, the configured login works, and the login
        ' script is skipped.
        If AvailableDatabases(stgs) IsNot Nothing Then Return True
        Dim myconn As SqlConnection = GetMasterConnectionSALogin(stgs.SQLDBServer)
        Try

            myconn.Open()

            Dim mycmd As SqlCommand = New SqlCommand
            mycmd.Connection = myconn
            Dim cmdQueue As Queue
            ' A missing dbusercreate.sql gives Nothing here, which surfaces as "Database access"
            ' with the script name.
            cmdQueue = CustomizeLoginCreateCommands("akwadmin", "<factory-password>")
            If cmdQueue Is Nothing Then Throw New Exception("dbusercreate.sql: Script source not found")
            ' Each queued item is one GO-delimited batch, run in file order on the same
            ' connection.
            While (cmdQueue.Count > 0)
                mycmd.CommandText = CStr(cmdQueue.Dequeue)
                mycmd.ExecuteNonQuery()
            End While
            Return True
        Catch ex As SqlException
            ' SqlException number 15025 counts as success. Every other SQL error is rethrown with
            ' its number, as "SQL Server access: <number>-<message>".
            If ex.Number = 15025 Then
                Return True
            Else
                Throw New Exception("SQL Server access: " & ex.Number.ToString & "-" & ex.Message)
            End If
        Catch ex2 As Exception
            Throw New Exception("Database access: " & ex2.Message)
        Finally
            myconn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Builds a SQL-authentication connection string from the catalog, server, user and password.
    ''' The connection comes back unopened, and each caller opens and closes it.
    ''' </summary>
    Shared Function GetDBConnection(ByVal dbn As String, ByVal dbs As String, ByVal dbu As String, ByVal dbp As String) As SqlClient.SqlConnection
        Dim sconn As New SqlConnectionStringBuilder
        sconn.UserID = dbu
        sconn.Password = dbp
        sconn.InitialCatalog = dbn
        sconn.DataSource = dbs
        Return New SqlClient.SqlConnection(sconn.ConnectionString)
    End Function
    ''' <summary>
    ''' Runs dbtablecreate.sql and then dbviewcreate.sql against the new database, so views are
    ''' created after the tables they read. It returns True or throws.
    ''' </summary>
    Private Shared Function CreateTables(ByVal dbn As String, ByVal dbs As String, ByVal dbu As String, ByVal dbp As String) As Boolean
        Dim conn As SqlClient.SqlConnection = GetDBConnection(dbn, dbs, dbu, dbp)
        Dim cmdQueue As Queue
        Dim cmd As SqlCommand = New SqlCommand
        Dim ctr As Integer = 0
        Try
            ' Open is retried while the new database may still be coming online. Each failure
            ' sleeps one second and raises ctr. On the tenth failure ctr reaches 10, and a last
            ' Open is made outside any catch, so at most eleven attempts and about ten seconds
            ' pass before its exception propagates.
            Do
                Try
                    conn.Open()
                    ctr += 1
                    Exit Do
                Catch ex As Exception
                    Thread.Sleep(1000)  'Wait a second. Connection may be in process.
                    ctr += 1
                    If ctr < 10 Then   'Retry 10 times before accepting exception.
                        Continue Do
                    Else
                        'This time we want it to throw the exception.
                        conn.Open()
                        Exit Do
                    End If
                End Try
            Loop
            ' An empty path is passed with the name, and the three-argument overload marks both as
            ' in use.
            cmdQueue = CustomizeDBCommands("", dbn, "dbtablecreate.sql")
            If cmdQueue Is Nothing Then Throw New Exception("dbtablecreate.sql: Script source not found")
            cmd.Connection = conn
            While (cmdQueue.Count > 0)
                cmd.CommandText = CStr(cmdQueue.Dequeue)
                cmd.ExecuteNonQuery()
            End While
            cmdQueue = CustomizeDBCommands("", dbn, "dbviewcreate.sql")
            If cmdQueue Is Nothing Then Throw New Exception("dbviewcreate.sql: Script source not found")
            cmd.Connection = conn
            While (cmdQueue.Count > 0)
                cmd.CommandText = CStr(cmdQueue.Dequeue)
                cmd.ExecuteNonQuery()
            End While

            conn.Close()
        Catch ex As Exception
            ' cmd.CommandText holds the batch that failed, or is empty when opening failed, so the
            ' message shows which statement broke.
            Throw New Exception("DB Table/View Create: " & cmd.CommandText & "-" & ex.Message)
        Finally
            conn.Close()
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Full creation sequence: files and database, then tables and views, then one DatabaseInfo
    ''' row, then default lookup data. CreateDatabase returns True or throws, so in practice this
    ''' returns LoadDefaultData's result or throws. The False path is reached only if CreateDatabase
    ''' ever returns False.
    ''' </summary>
    Shared Function CreateEmptyDatabase(ByVal dbp As String, ByVal dbn As String, ByVal dbs As String, ByVal dbu As String, ByVal dbpwd As String) As Boolean
        If CreateDatabase(dbp, dbn, dbs, dbu, dbpwd) Then
            ' CreateTables' Boolean is ignored. Its failures arrive as exceptions, and they are
            ' not caught here.
            CreateTables(dbn, dbs, dbu, dbpwd)
            Try
                Dim ta As New FastwareSQLTableAdapters.DatabaseInfoTableAdapter
                ta.Connection = GetDBConnection(dbn, dbs, dbu, dbpwd)
                ta.Connection.Open()
                Dim dt As FastwareSQL.DatabaseInfoDataTable = ta.GetData()
                Dim dr As FastwareSQL.DatabaseInfoRow = dt.NewDatabaseInfoRow
                ' The single info row always has InfoID 1, blank customer and description,
                ' DataSources "ALL", both lists off, and the current SQL_DATABASE_VERSION.
                dr.InfoID = 1
                dr.Customer = String.Empty
                dr.Description = String.Empty
                dr.DateCreated = DateTime.Now
                dr.LastUpdate = DateTime.Now
                dr.DataSources = "ALL"
                dr.UseInclusionList = False
                dr.UseExclusionList = False
                dr.Version = SQL_DATABASE_VERSION
                dt.AddDatabaseInfoRow(dr)
                ta.Update(dr)
                ta.Connection.Close()
                Try
                    ' The loaders get the adapter's connection after it was closed. Their errors
                    ' gain a "DB Load Defaults" prefix and then the outer "DB Create Info" prefix.
                    Return LoadDefaultData(ta.Connection)
                Catch ex As Exception
                    Throw New Exception("DB Load Defaults: " & ex.Message)
                End Try
            Catch ex As Exception
                Throw New Exception("DB Create Info: " & ex.Message)
            End Try
        End If
        Return False
    End Function

    ''' <summary>
    ''' Checks that SQL Server can create database files in stgs.SQLFilePath. It drops any leftover
    ''' test database, creates a new one at that path, then drops it again. Any failed step returns
    ''' False.
    ''' </summary>
    Shared Function TestSQLFilePath(ByVal stgs As DataManagerSettings) As Boolean
        'Try to allow access to the physical database path.
        Try
            ' Only PlatformNotSupportedException is ignored here. Any other exception from
            ' AddFolderAccessRule goes to the caller instead of giving False.
            AddFolderAccessRule(stgs.SQLFilePath)
        Catch ex As PlatformNotSupportedException

        End Try

        'Delete the test database if it exists.

        Try
            ' The first delete clears a test database left behind by an earlier failed run, so
            ' that the create does not collide with it.
            DeleteDatabase(TEST_DB_NAME, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Catch ex As Exception
            Return False
        End Try

        'Create a test databsae. File path represents the one to be tested.

        Try
            ' CreateDatabase deletes old files under the tested path first, so a path that cannot
            ' be written fails here.
            CreateDatabase(stgs.SQLFilePath, TEST_DB_NAME, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Catch ex As Exception
            Return False
        End Try

        'Delete the test database.

        Try
            DeleteDatabase(TEST_DB_NAME, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Creates the database from dbcreate.sql on a master connection, with the path and name
    ''' substituted. Steps run in order: delete old files, open master, run each batch. Errors are
    ''' nested under "DB Create:", for example "DB Create: Master Open: ...". It returns True or
    ''' throws.
    ''' </summary>
    Private Shared Function CreateDatabase(ByVal dbp As String, ByVal dbn As String, ByVal dbs As String, ByVal dbu As String, ByVal dbpwd As String) As Boolean
        Dim conn As SqlClient.SqlConnection = GetMasterConnection(dbs, dbu, dbpwd)
        Dim cmdQueue As Queue
        Dim cmd As SqlCommand = New SqlCommand
        Try
            Try
                ' Files are removed before the connection opens, so a stale file at the target
                ' path cannot block the create script.
                ClearOldSQLFiles(conn, dbp, dbn)
            Catch ex As Exception
                Throw New Exception("File Delete: " & ex.Message)
            End Try
            Try
                conn.Open()
            Catch ex As Exception
                Throw New Exception("Master Open: " & ex.Message)
            End Try
            cmdQueue = CustomizeDBCommands(dbp, dbn, "dbcreate.sql")
            If cmdQueue Is Nothing Then Throw New Exception("dbcreate.sql: Script source not found")
            cmd.Connection = conn
            While (cmdQueue.Count > 0)
                cmd.CommandText = CStr(cmdQueue.Dequeue)
                cmd.ExecuteNonQuery()
            End While
        Catch ex As Exception
            Throw New Exception("DB Create: " & ex.Message)
        Finally
            conn.Close()
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Loads in dependency order: categories, then types, then parameter definitions, then
    ''' parameter values, which read the same definition file again.
    ''' </summary>
    Private Shared Sub LoadExceptionTables(ByVal dbc As SqlClient.SqlConnection)
        LoadExceptionCategoryData(dbc)
        LoadExceptionTypeData(dbc)
        LoadExceptionParmDefData(dbc)
        LoadExceptionParameterData(dbc)
    End Sub
    ''' <summary>
    ''' Fills every default lookup table in a fixed order and then adds the default schedule. It
    ''' returns True, and any failure comes out as an exception.
    ''' </summary>
    Private Shared Function LoadDefaultData(ByVal dbc As SqlClient.SqlConnection) As Boolean
        LoadTerminationData(dbc)
        LoadManufacturerData(dbc)
        LoadChargerModelData(dbc)
        LoadExceptionTables(dbc)
        LoadDefaultSchedule(dbc)
        Return True
    End Function

    ''' <summary>
    ''' Directory of the executing assembly. Data file constants and script paths are appended to it
    ''' with no separator added.
    ''' </summary>
    Public Shared Function GetAppDir() As String
        Return System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
    End Function

    ''' <summary>
    ''' Inserts one termination row per line of the data file. Lines whose first character is "#"
    ''' are skipped, and every other line is parsed by TerminationRec.
    ''' </summary>
    Private Shared Sub LoadTerminationData(ByVal dbc As SqlClient.SqlConnection)
        Dim ta As New FastwareSQLTableAdapters.TERMINATIONTableAdapter
        ta.Connection = dbc
        Dim fp As String = GetAppDir() & TERMINATION_DDV
        Dim myfile As StreamReader = New StreamReader(fp)
        Dim s As String = myfile.ReadLine
        Dim rec As TerminationRec = Nothing
        While s IsNot Nothing
            'Ignore comment rows    
            If s.IndexOf("#") <> 0 Then
                rec = New TerminationRec(s)
                If rec IsNot Nothing Then
                    ta.Insert(rec.id, rec.name, rec.iserror)
                End If
            End If
            s = myfile.ReadLine
        End While
        myfile.Close()
    End Sub
    ''' <summary>
    ''' Inserts id and name pairs from the manufacturer file. Lines that ParseRecord rejects are
    ''' skipped without error.
    ''' </summary>
    Private Shared Sub LoadManufacturerData(ByVal dbc As SqlClient.SqlConnection)
        Dim ta As New FastwareSQLTableAdapters.ManufacturerTableAdapter
        ta.Connection = dbc
        Dim fp As String = GetAppDir() & MANUFACTURER_DDV
        Dim myfile As StreamReader = New StreamReader(fp)
        Dim s As String = myfile.ReadLine
        ' One LookupData instance is reused for every line, and its fields are overwritten by each
        ' ParseRecord call.
        Dim rec As New LookupData
        While s IsNot Nothing
            'Ignore comment rows    
            If s.IndexOf("#") <> 0 Then
                If rec.ParseRecord(s) Then
                    ta.Insert(rec.id, rec.name)
                End If
            End If
            s = myfile.ReadLine
        End While
        myfile.Close()
    End Sub
    ''' <summary>
    ''' Same comment-skip and parse rules as LoadManufacturerData, applied to the charger model
    ''' file.
    ''' </summary>
    Private Shared Sub LoadChargerModelData(ByVal dbc As SqlClient.SqlConnection)
        Dim ta As New FastwareSQLTableAdapters.ChargerModelTableAdapter
        ta.Connection = dbc
        Dim fp As String = GetAppDir() & CHARGERMODEL_DDV
        Dim myfile As StreamReader = New StreamReader(fp)
        Dim s As String = myfile.ReadLine
        Dim rec As New LookupData
        While s IsNot Nothing
            'Ignore comment rows    
            If s.IndexOf("#") <> 0 Then
                If rec.ParseRecord(s) Then
                    ta.Insert(rec.id, rec.name)
                End If
            End If
            s = myfile.ReadLine
        End While
        myfile.Close()
    End Sub

    ''' <summary>
    ''' Inserts categories with id, name and description from the category data file, with the same
    ''' "#" comment rule.
    ''' </summary>
    Private Shared Sub LoadExceptionCategoryData(ByVal dbc As SqlClient.SqlConnection)
        Dim ta As New FastwareSQLTableAdapters.ExceptionCategoryTableAdapter
        ta.Connection = dbc
        Dim fp As String = GetAppDir() & EXCEPTIONCATEGORY_DDV
        Dim myfile As StreamReader = New StreamReader(fp)
        Dim s As String = myfile.ReadLine
        Dim rec As ExceptionCategoryRec = Nothing
        While s IsNot Nothing
            'Ignore comment rows    
            If s.IndexOf("#") <> 0 Or s.Length = 0 Then
                rec = New ExceptionCategoryRec(s)
                If rec IsNot Nothing Then
                    ta.Insert(rec.id, rec.name, rec.desc)
                End If
            End If
            s = myfile.ReadLine
        End While
        myfile.Close()
    End Sub

    ''' <summary>
    ''' Each type row carries its category id, so LoadExceptionTables runs this after the categories
    ''' are loaded.
    ''' </summary>
    Private Shared Sub LoadExceptionTypeData(ByVal dbc As SqlClient.SqlConnection)
        Dim ta As New FastwareSQLTableAdapters.ExceptionTypeTableAdapter
        ta.Connection = dbc
        Dim fp As String = GetAppDir() & EXCEPTIONTYPE_DDV
        Dim myfile As StreamReader = New StreamReader(fp)
        Dim s As String = myfile.ReadLine
        Dim rec As ExceptionTypeRec = Nothing
        While s IsNot Nothing
            'Ignore comment rows    
            If s.IndexOf("#") <> 0 Or s.Length = 0 Then
                rec = New ExceptionTypeRec(s)
                If rec IsNot Nothing Then
                    ta.Insert(rec.typeid, rec.ctgid, rec.name, rec.desc, rec.UsePLData, rec.UseExpData, rec.SortIndex)
                End If
            End If
            s = myfile.ReadLine
        End While
        myfile.Close()
    End Sub
    ''' <summary>
    ''' Inserts each parameter definition with its type, default value, limits, sort order and
    ''' visibility.
    ''' </summary>
    Private Shared Sub LoadExceptionParmDefData(ByVal dbc As SqlClient.SqlConnection)
        Dim ta As New FastwareSQLTableAdapters.ExceptionParmDefTableAdapter
        ta.Connection = dbc
        Dim fp As String = GetAppDir() & EXCEPTIONPARMDEF_DDV
        Dim myfile As StreamReader = New StreamReader(fp)
        Dim s As String = myfile.ReadLine
        Dim rec As ExceptionParmDefRec = Nothing
        While s IsNot Nothing
            'Ignore comment rows    
            If s.IndexOf("#") <> 0 Or s.Length = 0 Then
                rec = New ExceptionParmDefRec(s)
                If rec IsNot Nothing Then
                    ta.Insert(rec.parmid, rec.typeid, rec.name, rec.desc, rec.parmtype, rec.defvalue, rec.highlimit, rec.lowlimit, rec.sortindex, rec.visible)
                End If
            End If
            s = myfile.ReadLine
        End While
        myfile.Close()
    End Sub

    ''' <summary>
    ''' Re-reads the definition file and adds a parameter value row for each definition whose
    ''' default parameter is missing or does not match.
    ''' </summary>
    Private Shared Sub LoadExceptionParameterData(ByVal dbc As SqlClient.SqlConnection)
        Dim bErr As Boolean = False
        Dim ta As New FastwareSQLTableAdapters.ExceptionParameterTableAdapter
        ta.Connection = dbc
        Dim fp As String = GetAppDir() & EXCEPTIONPARMDEF_DDV
        Dim myfile As StreamReader = New StreamReader(fp)
        Dim s As String = myfile.ReadLine
        Dim rec As ExceptionParmDefRec = Nothing
        While s IsNot Nothing
            'Ignore comment rows    
            If s.IndexOf("#") <> 0 Or s.Length = 0 Then
                rec = New ExceptionParmDefRec(s)
                If rec IsNot Nothing Then
                    Try
                        ' When the lookup throws or returns an id different from rec.parmid, bErr
                        ' is set and a row is inserted in Finally. When it returns the matching
                        ' id, nothing is added.
                        Dim existingParmID As Integer = ta.GetDefaultParameter(rec.parmid)
                        If Not IsNothing(existingParmID) AndAlso existingParmID <> rec.parmid Then bErr = True
                    Catch ex As Exception
                        bErr = True
                    Finally
                        If bErr Then
                            ' The definition id is used for both id columns, with the definition's
                            ' default value and zero for the remaining fields. bErr is then reset
                            ' for the next line.
                            ta.Insert(rec.parmid, rec.parmid, rec.defvalue, 0, CStr(0), CStr(0))
                        End If
                        bErr = False
                    End Try
                End If
            End If
            s = myfile.ReadLine
        End While
        myfile.Close()
    End Sub
    ''' <summary>
    ''' Seeds schedule 1, named "Default", and one shift linked to it.
    ''' </summary>
    Private Shared Sub LoadDefaultSchedule(ByVal dbc As SqlClient.SqlConnection)
        Dim ta As New FastwareSQLTableAdapters.ScheduleTableAdapter
        ta.Connection = dbc
        ta.Insert(1, "Default", 5, False, False, False, False, False, False, False)
        Dim ta2 As New FastwareSQLTableAdapters.ShiftTableAdapter
        ta2.Connection = dbc
        ' Only the two time-of-day values set the shift, from 5 AM to 5 PM, which is 12 hours.
        ta2.Insert(1, 1, 1, #1/17/1958 5:00:00 AM#, #1/17/1958 5:00:00 PM#, False)

    End Sub

    ''' <summary>
    ''' Sets each use flag only when its matching string is non-empty, then hands off to the full
    ''' overload.
    ''' </summary>
    Private Shared Function CustomizeDBCommands(ByVal dbp As String, ByVal dbn As String, ByVal fnmdf As String, ByVal fnldf As String, ByVal cmdfile As String) As Queue
        Dim useName As Boolean
        Dim usePath As Boolean = False
        useName = False
        Dim useLdf As Boolean
        Dim useMdf As Boolean = False
        useLdf = False
        If dbp <> "" Then usePath = True
        If dbn <> "" Then useName = True
        If fnmdf <> "" Then useMdf = True
        If fnldf <> "" Then useLdf = True
        Return CustomizeDBCommands(dbp, usePath, dbn, useName, fnmdf, useMdf, fnldf, useLdf, cmdfile)
    End Function

    ''' <summary>
    ''' Reads dbusercreate.sql into batches and fills the --USERNAME-- and --PASSWORD-- placeholders
    ''' in each batch.
    ''' </summary>
    Private Shared Function CustomizeLoginCreateCommands(ByVal nm As String, ByVal pwd As String) As Queue
        Dim qw As New Queue
        Dim qr As New Queue
        Try
            Dim file As StreamReader = New StreamReader(GetAppDir() & "\scripts\dbusercreate.sql")
            While Not file.EndOfStream
                qr.Enqueue(file.ReadLine)
            End While
            file.Close()
            Dim oneCmd As String = ""
            Dim addText As String = ""
            While qr.Count > 0
                addText = CStr(qr.Dequeue)
                'Locate fields to customize
                If addText.ToUpper = "GO" Then
                    If oneCmd <> "" Then
                        oneCmd = oneCmd.Replace("--USERNAME--", nm)
                        oneCmd = oneCmd.Replace("--PASSWORD--", pwd)
                        qw.Enqueue(oneCmd)
                        oneCmd = ""
                    End If
                Else
                    ' Lines are joined with a space. For example, "CREATE LOGIN x" followed by
                    ' "GO" gives the single batch "CREATE LOGIN x ".
                    oneCmd &= addText & " "
                End If
            End While
            ' If the script cannot be read, the error is swallowed and Nothing is returned, which
            ' PrepSQLServer reports as the script not found.
            Return qw
        Catch ex As Exception

        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Same batching as CustomizeLoginCreateCommands on dbgrantaccess.sql, filling the file name
    ''' and user placeholders. Any read error gives Nothing.
    ''' </summary>
    Private Shared Function CustomizeGrantAccessCommands(ByVal fn As String, ByVal user As String) As Queue
        Dim qw As New Queue
        Dim qr As New Queue
        Try
            Dim file As StreamReader = New StreamReader(GetAppDir() & "\scripts\dbgrantaccess.sql")
            While Not file.EndOfStream
                qr.Enqueue(file.ReadLine)
            End While
            file.Close()
            Dim oneCmd As String = ""
            Dim addText As String = ""
            While qr.Count > 0
                addText = CStr(qr.Dequeue)
                'Locate fields to customize
                If addText.ToUpper = "GO" Then
                    If oneCmd <> "" Then
                        oneCmd = oneCmd.Replace("--FILENAME--", fn)
                        oneCmd = oneCmd.Replace("--USERNAME--", user)
                        qw.Enqueue(oneCmd)
                        oneCmd = ""
                    End If
                Else
                    oneCmd &= addText & " "
                End If
            End While
            Return qw
        Catch ex As Exception

        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Same batching on dbbackup.sql, filling the database name, the backup file and the backup
    ''' date.
    ''' </summary>
    Private Shared Function CustomizeBackupCommands(ByVal dbName As String, ByVal backupFile As String, ByVal backupDate As DateTime) As Queue
        Dim qw As New Queue
        Dim qr As New Queue
        Try
            Dim file As StreamReader = New StreamReader(GetAppDir() & "\scripts\dbbackup.sql")
            While Not file.EndOfStream
                qr.Enqueue(file.ReadLine)
            End While
            file.Close()
            Dim oneCmd As String = ""
            Dim addText As String = ""
            While qr.Count > 0
                addText = CStr(qr.Dequeue)
                'Locate fields to customize
                If addText.ToUpper = "GO" Then
                    If oneCmd <> "" Then
                        oneCmd = oneCmd.Replace("--DBNAME--", dbName)
                        oneCmd = oneCmd.Replace("--DBBACKUPNAME--", backupFile)
                        ' In a .NET custom format, "/" becomes the current culture's date
                        ' separator, so the text depends on the machine's culture.
                        oneCmd = oneCmd.Replace("--DBBACKUPTIME--", backupDate.ToString("MM/dd/yyyy"))
                        qw.Enqueue(oneCmd)
                        oneCmd = ""
                    End If
                Else
                    oneCmd &= addText & " "
                End If
            End While
            Return qw
        Catch ex As Exception

        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Marks both path and name as in use even when they are empty, and leaves both file-name slots
    ''' unused.
    ''' </summary>
    Private Shared Function CustomizeDBCommands(ByVal dbp As String, ByVal dbn As String, ByVal cmdfile As String) As Queue
        Return CustomizeDBCommands(dbp, True, dbn, True, "", False, "", False, cmdfile)
    End Function

End Class
