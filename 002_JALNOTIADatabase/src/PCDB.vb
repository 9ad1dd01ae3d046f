' Creates, upgrades and seeds a Jet (.mdb) database through OLE DB. MakeDBCurrent is the entry
' point. It creates a missing file with CreateDatabase. Otherwise it reads the stored version and
' runs V1V2Update and then V2V3Update, falling through from an older level to each later one.
' Table structures are built from .ddl files in a Database folder beside the assembly, each line
' turned into one column by FinishCreateSQL. Lookup rows come from .ddv files. Building a new
' database uses the module connection db, while upgrades use the connection passed in. Failures
' return False and leave a message in LastError and the table being built in LastTable, both read
' through GetError and GetLastTable.
Imports System.IO.File
Imports System.IO
Imports System.Data.OleDb
Imports JALNOTIA.Common
Imports System.Reflection

Public Module PCDB
    ''' <summary>
    ''' Module-wide connection opened by CreateDatabase and closed at its end; CreateTables,
    ''' CreateData and every Load... routine write through it, so they only work while
    ''' CreateDatabase holds it open.
    ''' </summary>
    Private db As OleDbConnection

    ''' <summary>
    ''' Builds a Jet 4.0 OLE DB connection string by appending the path as given, with no quoting,
    ''' so the path is used exactly as passed in.
    ''' </summary>
    Public Function ConnectionString(ByVal dbn As String) As String
        Return "Provider= Microsoft.Jet.OLEDB.4.0;Data Source=" & dbn
    End Function

    'this is the current database version
    Public Const DATABASE_VERSION As String = "3.00"
    ''' <summary>
    ''' DATABASE_VERSION is the text written into DatabaseInfo.Version on create or upgrade;
    ''' MINIMUM_DATABASE_VERSION is the lowest stored version MakeDBCurrent accepts as current
    ''' without upgrading, and both are parsed as en-US numbers there.
    ''' </summary>
    Public Const MINIMUM_DATABASE_VERSION As String = "3.00"

    ' Database DDL files
    Private Const MAXDATA_DDL As String = "Database\MaxData.ddl"
    ''' <summary>
    ''' Paths relative to GetAppDir, which ends in a backslash. The .ddl files hold one column
    ''' description per line for FinishCreateSQL; the .ddv files hold one data row per line for the
    ''' Load... routines.
    ''' </summary>
    Private Const DAILYSUMMARY_DDL As String = "Database\DailySummary.ddl"
    Private Const DAILYMAXMIN_DDL As String = "Database\DailyMaxMin.ddl"
    Private Const MAXDATAINACTIVE_DDL As String = "Database\MaxData.ddl"
    Private Const TERMINATION_DDL As String = "Database\Termination.ddl"
    Private Const MANUFACTURER_DDL As String = "Database\Manufacturer.ddl"
    Private Const TERMINATION_DDV As String = "Database\Termination.ddv"
    Private Const MANUFACTURER_DDV As String = "Database\Manufacturer.ddv"
    Private Const BATTERY_DDL As String = "Database\Battery.ddl"
    Private Const CHARGER_DDL As String = "Database\Charger.ddl"
    Private Const CHARGERMODEL_DDL As String = "Database\ChargerModel.ddl"
    Private Const CHARGERMODEL_DDV As String = "Database\ChargerModel.ddv"
    Private Const GROUP_DDL As String = "Database\Group.ddl"
    Private Const EXCEPTIONCATEGORY_DDL As String = "Database\ExceptionCategory.ddl"
    Private Const EXCEPTIONCATEGORY_DDV As String = "Database\ExceptionCategory.ddv"
    Private Const EXCEPTIONTYPE_DDL As String = "Database\ExceptionType.ddl"
    Private Const EXCEPTIONTYPE_DDV As String = "Database\ExceptionType.ddv"
    Private Const EXCEPTIONPARMDEF_DDL As String = "Database\ExceptionParmDef.ddl"
    Private Const EXCEPTIONPARMDEF_DDV As String = "Database\ExceptionParmDef.ddv"
    Private Const EXCEPTIONPARAMETER_DDL As String = "Database\ExceptionParameter.ddl"
    Private Const EXCEPTIONLOG_DDL As String = "Database\ExceptionLog.ddl"
    Private Const SHIFT_DDL As String = "Database\Shift.ddl"
    Private Const SCHEDULE_DDL As String = "Database\Schedule.ddl"
    Private Const BREAK_DDL As String = "Database\Break.ddl"
    Private Const LOGAUDIT_DDL As String = "Database\LogAudit.ddl"
    Private Const DATABASEINFO_DDL As String = "Database\DatabaseInfo.ddl"

    Private Const FIELDSEP As Char = ","c

    ''' <summary>
    ''' Message of the most recent recorded failure, prefixed with the routine name; each failure
    ''' overwrites it, including the probe failures in TableExists.
    ''' </summary>
    Dim LastError As String = ""
    ''' <summary>
    ''' Name of the table most recently passed to CreateTable or CreateTableConn, so after a failed
    ''' create it tells which table stopped the build.
    ''' </summary>
    Dim LastTable As String = ""


    '================================================================================
    'if the database version is older than the current version
    'this makes the database structure the same as the 
    'current database structure. returns false if it cannot do it
    Public Function MakeDBCurrent(ByVal dbname As String) As Boolean
        ' Upgrade logic: no DatabaseInfo table means version 1, so the V1 and V2 steps both run. A
        ' stored version of 2 runs only the V2 step. Any version at or above the minimum skips
        ' straight to success. Any other version returns False.
        Dim dbcon As OleDbConnection
        Dim da As OleDbDataAdapter
        Dim ptDatabaseInfo As DataTable
        Dim rowDatabaseInfo As DataRow
        Dim dblDatabaseVersion As Double
        Dim dblMinimumDatabaseVersion As Double

        ptDatabaseInfo = New DataTable
        ' A file that is not there yet is made new, at the current structure.
        If Not Exists(dbname) Then Return CreateDatabase(dbname)
        Try
            dbcon = New OleDbConnection(ConnectionString(dbname))
            Try
                ' An open failure returns before any upgrade step, with the provider message in
                ' LastError.
                dbcon.Open()
            Catch e As Exception
                LastError = "MakeDBCurrent : " & e.Message
                Return False
            End Try
            Try
                ' The DatabaseInfo table only exists from version 2 on, so an OleDbException from
                ' this query is taken as a version 1 file; any other exception ends the upgrade.
                da = New OleDbDataAdapter("Select DatabaseInfo.* from DatabaseInfo;", dbcon)
                da.Fill(ptDatabaseInfo)
            Catch eoledb As OleDbException
                'assume this is version 1
                GoTo DoneV1
            Catch e As Exception
                dbcon.Close()
                LastError = "MakeDBCurrent : " & e.Message
                Return False
            End Try
            ' An empty DatabaseInfo table makes Rows(0) throw, which the outer Catch turns into a
            ' False result.
            rowDatabaseInfo = ptDatabaseInfo.Rows(0)
            Dim cia As System.Globalization.CultureInfo
            ' The stored version is text such as "2.00", so it is parsed with the en-US number
            ' format found among the specific cultures, keeping the dot as the decimal mark
            ' whatever the machine culture is.
            For Each cia In System.Globalization.CultureInfo.GetCultures(System.Globalization.CultureTypes.SpecificCultures)
                If cia.Name = "en-US" Then
                    dblMinimumDatabaseVersion = Convert.ToDouble(PCDB.MINIMUM_DATABASE_VERSION, cia.NumberFormat)
                    dblDatabaseVersion = Convert.ToDouble(rowDatabaseInfo.Item("Version"), cia.NumberFormat)
                    ' Example: "3.00" gives 3.0 >= 3.0 and returns True untouched; "2.00" gives
                    ' 2.0 and jumps to the V2 step; "2.50" matches neither and fails with the
                    ' version in LastError.
                    If dblDatabaseVersion >= dblMinimumDatabaseVersion Then
                        'this is current
                        GoTo DoneV3
                    End If
                    If dblDatabaseVersion = 2 Then
                        'this is version 2 update it from there
                        GoTo DoneV2
                    End If
                    'this cannot be processed so indicate error
                    LastError = "MakeDBCurrent : Cannot determine Database Version : " & dblDatabaseVersion.ToString
                    Return False
                End If
            Next
' DoneV1 falls straight into DoneV2, so a version 1 file gets both upgrades in order on the same
' open connection.
DoneV1:
            If Not V1V2Update(dbname, dbcon) Then
                Return False
            End If
DoneV2:
            If Not V2V3Update(dbname, dbcon) Then
                Return False
            End If
        Catch e As Exception
            LastError = "MakeDBCurrent : " & e.Message
            Return False
        Finally
            ' Runs on every exit from the outer Try, including the early Returns and the GoTo
            ' DoneV3 jump, so the connection is closed before returning.
            If dbcon IsNot Nothing Then dbcon.Close()
        End Try
DoneV3:
        Return True
    End Function

    '================================================================================
    'creates a new database file through ADOX, then all of the tables and the
    'default data on the module connection. returns false if it cannot do it
    Public Function CreateDatabase(ByVal dbname As String) As Boolean
        ' Creates an empty Jet file through the ADOX catalog. It then builds every table and its
        ' default rows on the module connection, stopping at the first failure.
        Try
            ' ADOX is reached by late binding through CreateObject, so the COM component must be
            ' registered at run time; Create fails if the file already exists.
            Dim cat As Object = CreateObject("ADOX.Catalog")
            cat.Create(ConnectionString(dbname))
            cat.ActiveConnection.Close()
            ' The catalog's own connection is closed first, then the module connection is opened,
            ' because CreateTables and CreateData use only db.
            db = New OleDbConnection(ConnectionString(dbname))
            db.Open()
        Catch e As Exception
            LastError = "CreateDatabase : " & e.Message
            Return False
        End Try
        Try
            ' Tables must exist before CreateData inserts into them; the Finally closes db whether
            ' either step fails or succeeds.
            If Not CreateTables() Then Return False
            Return CreateData()
        Finally
            db.Close()
        End Try
    End Function

    '=======================================================================
    'this updates the database info found in the database
    'Put new values in the database info table 
    Private Function UpdateDatabaseInfo(ByVal dbc As OleDbConnection) As Boolean
        ' Rewrites the single DatabaseInfo row so it carries DATABASE_VERSION. It keeps the
        ' customer, description and creation date of an existing row. If the table or its row is
        ' missing, it rebuilds them with today's date.
        Dim customer As String = ""             'the customer name
        Dim strNow As String
        Dim description As String = ""
        Dim da As OleDbDataAdapter = Nothing
        Dim dt As DataTable = New DataTable
        Dim infoRecord As DataRow = Nothing

        Try
            ' A failed read is taken to mean the table is missing, so it is created from its DDL,
            ' today's date is used and the delete step is skipped.
            da = New OleDbDataAdapter("Select DatabaseInfo.* from DatabaseInfo;", dbc)
            da.Fill(dt)
        Catch
            'fix the table
            If Not CreateTableConn("DatabaseInfo", PCDB.DATABASEINFO_DDL, dbc) Then
                Return False
            End If
            'don't know what the date was created
            strNow = Date.Now().ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture)
            ' Jet SQL reads a date literal between # signs; the invariant culture keeps the
            ' slashes literal, so today gives a string like #yyyy/MM/dd# whatever the machine
            ' culture is.
            strNow = "#" + strNow + "#"
            GoTo newInfo
        End Try
        Try
            ' Table exists but holds no row: Rows(0) throws, so a new row is built with today's
            ' date and empty customer and description.
            infoRecord = dt.Rows(0)
        Catch
            strNow = Date.Now().ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture)
            strNow = "#" + strNow + "#"
            GoTo newInfo
        End Try
        ' The existing row's dates and text are read before the table is emptied, because the old
        ' row is deleted and a fresh one inserted rather than updated.
        Dim dcreated As Date = Convert.ToDateTime(infoRecord.Item("DateCreated"))
        Dim dupdate As Date = Convert.ToDateTime(infoRecord.Item("LastUpdate"))

        strNow = "#" & dcreated.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "#"
        Dim strLastUpdate As String = "#" & dupdate.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "#"
        customer = infoRecord.Item("Customer")
        description = infoRecord.Item("Description")

        Try
            ' A failed delete is ignored and the insert still runs.
            Dim cmdDelete As Data.OleDb.OleDbCommand = New Data.OleDb.OleDbCommand("DELETE * FROM DatabaseInfo;", dbc)
            cmdDelete.ExecuteNonQuery()
        Catch
        End Try

newInfo:
        Try
            ' add a new record into the database info
            Dim strSQL As String = "INSERT INTO DATABASEINFO VALUES ( '1' , ? , ? , " & _
                   strNow & " , " & strNow & " , '" & DATABASE_VERSION & "' ); "
            ' The OLE DB provider binds ? markers by position, not by name, so the Customer
            ' parameter must be added before Description to match the column order; If(..., "")
            ' turns Nothing into an empty string.
            Dim cmd As OleDbCommand = New OleDbCommand(strSQL, dbc)
            cmd.Parameters.AddWithValue("@Customer", If(customer, ""))
            cmd.Parameters.AddWithValue("@Description", If(description, ""))
            cmd.ExecuteNonQuery()
        Catch e As Exception
            LastError = "UpdateDatabaseInfo : " & e.Message
            Return False
        End Try

        Return True
    End Function

    '=======================================================================
    'this loads the default database info
    'Put new values in the database info table 
    Private Function LoadDefaultDatabaseInfo() As Boolean
        ' Builds a #yyyy-MM-dd# date literal for a brand new database and inserts the one
        ' DatabaseInfo row with id 1, blank customer and description, and the current version; it
        ' runs on the module connection during CreateDatabase.
        Dim strNow As String = Date.Now.ToString("yyyy") & "-" & Date.Now.ToString("MM") & "-" & Date.Now.ToString("dd")
        strNow = "#" & strNow & "#"

        Try
            ' add a new record into the database info
            Dim strSQL As String = "INSERT INTO DATABASEINFO VALUES ( '1' , '' , '' , " & _
                   strNow & " , " & strNow & " , '" & DATABASE_VERSION & "' ); "
            ' Uses the module connection db, so it only works from CreateData while CreateDatabase
            ' has db open.
            Dim cmd As OleDbCommand = New OleDbCommand(strSQL, db)
            cmd.ExecuteNonQuery()
        Catch e As Exception
            LastError = "LoadDefaultDatabaseInfo : " & e.Message
            Return False
        End Try

        Return True
    End Function

    '================================================================================
    'updates a version 1 database to version 2. This does not change the
    'format of the max data tables as they did not change
    Private Function V1V2Update(ByVal dbname As String, ByVal dbc As OleDbConnection) As Boolean
        ' Adds the tables a version 1 file lacks, then the InfoID columns on Battery and Charger.
        ' Any failure stops the upgrade with False.
        Try
            'add the new log audit table
            If Not CreateTableConn("LogAudit", PCDB.LOGAUDIT_DDL, dbc) Then
                Return False
            End If
            ' DatabaseInfo is created here without a row; V2V3Update then finds it empty and fills
            ' it through UpdateDatabaseInfo's empty-table path.
            If Not CreateTableConn("DatabaseInfo", PCDB.DATABASEINFO_DDL, dbc) Then
                Return False
            End If
            'add the daily summary table
            If Not PCDB.TableExists("DailySummary", dbc) Then
                ' DailySummary is created only if the probe finds no such table; the other new
                ' tables are created unconditionally.
                If Not CreateTableConn("DailySummary", PCDB.DAILYSUMMARY_DDL, dbc) Then
                    Return False
                End If
            End If
            If Not CreateTableConn("DailyMaxMin", PCDB.DAILYMAXMIN_DDL, dbc) Then
                Return False
            End If
            ' Opens its own connection from dbname instead of reusing dbc.
            If Not V1V2BatteryAndChargerTables(dbname) Then
                Return False
            End If
        Catch e As Exception
            LastError = "V1V2Update : " & e.Message
            Return False
        End Try
        Return True
    End Function

    '================================================================================
    'updates a version 2 database to version 3. 
    Private Function V2V3Update(ByVal dbname As String, ByVal dbc As OleDbConnection) As Boolean
        ' Drops and recreates the two daily tables, uppercases battery identifiers, and then
        ' stamps the DatabaseInfo row with the current version. The version row is written last,
        ' so a failure earlier leaves the old version recorded.
        Try
            'replace the daily summary table
            If Not ReplaceTable("DailySummary", dbc, DAILYSUMMARY_DDL) Then Return False
            'replace the daily min/max table
            If Not ReplaceTable("DailyMaxMin", dbc, DAILYMAXMIN_DDL) Then Return False
            'need to change the bin and bsn to uppercase
            ShiftUpIDs(dbc)
            ' Without this step the stored version would stay below the minimum and the upgrade
            ' would be attempted again on the next MakeDBCurrent.
            If Not UpdateDatabaseInfo(dbc) Then Return False
        Catch e As Exception
            LastError = "V2V3Update : " & e.Message
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Uppercases MaxData.bin, Battery.bsn and Battery.bin with Jet's UCase; errors are only
    ''' recorded in LastError, so V2V3Update continues past a failure here.
    ''' </summary>
    Private Sub ShiftUpIDs(ByVal dbc As OleDbConnection)
        Try
            Dim sql As String = "UPDATE MaxData SET MaxData.bin = UCase(bin);"
            Dim cmd1 As OleDbCommand = New OleDbCommand(sql, dbc)
            cmd1.ExecuteNonQuery()

            sql = "UPDATE Battery SET Battery.bsn = UCase(bsn)"
            ' One command object is reused by changing only its CommandText, so all three updates
            ' run on the same connection in order; a failure skips the remaining updates.
            cmd1.CommandText = sql
            cmd1.ExecuteNonQuery()
            sql = "UPDATE Battery SET Battery.bin = UCASE(bin);"
            cmd1.CommandText = sql
            cmd1.ExecuteNonQuery()

        Catch e As Exception
            LastError = "ShiftUpIDs : " & e.Message
        End Try
    End Sub

    ''' <summary>
    ''' Adds an InfoID INTEGER column with default 1 to Battery and then to Charger on a separate
    ''' connection to the same file; if the Battery change fails, Charger is not altered.
    ''' </summary>
    Private Function V1V2BatteryAndChargerTables(ByVal dbname As String) As Boolean
        Dim cmd1 As OleDbCommand = New OleDbCommand
        Dim tbl1 As DataTable = New DataTable
        Dim dbc As OleDbConnection
        Try
            ' An open failure here returns False before any ALTER is attempted.
            dbc = New OleDbConnection(ConnectionString(dbname))
            dbc.Open()

        Catch e As Exception
            LastError = "V1V2BatteryAndChargerTables : " & e.Message
            Return False

        End Try
        Try
            cmd1.CommandText = "ALTER Table Battery ADD COLUMN InfoID INTEGER DEFAULT 1"
            cmd1.Connection = dbc
            cmd1.ExecuteNonQuery()

            cmd1.CommandText = "ALTER Table Charger ADD COLUMN InfoID INTEGER DEFAULT 1"
            cmd1.ExecuteNonQuery()

        Catch e As Exception
            LastError = "V1V2BatteryAndChargerTables : " & e.Message
            Return False
        End Try

        Return True
    End Function

    '======================================================================
    'create all of the tables from the DDL file
    Private Function CreateTables() As Boolean
        ' Creates every table on the module connection in a fixed order and returns False at the
        ' first one that fails, with LastTable naming it.
        If Not CreateTable("MaxData", MAXDATA_DDL) Then
            Return False
        End If
        If Not CreateTable("TERMINATION", TERMINATION_DDL) Then
            Return False
        End If
        If Not CreateTable("Manufacturer", MANUFACTURER_DDL) Then
            Return False
        End If
        If Not CreateTable("Charger", CHARGER_DDL) Then
            Return False
        End If
        If Not CreateTable("ChargerModel", CHARGERMODEL_DDL) Then
            Return False
        End If
        If Not CreateTable("Battery", BATTERY_DDL) Then
            Return False
        End If
        ' Table names need not match the DDL file names: GROUP_DDL builds lookupgrp and BREAK_DDL
        ' builds ShiftBreak.
        If Not CreateTable("lookupgrp", GROUP_DDL) Then
            Return False
        End If
        If Not CreateTable("ExceptionCategory", EXCEPTIONCATEGORY_DDL) Then
            Return False
        End If
        If Not CreateTable("ExceptionType", EXCEPTIONTYPE_DDL) Then
            Return False
        End If
        If Not CreateTable("ExceptionParmDef", EXCEPTIONPARMDEF_DDL) Then
            Return False
        End If
        If Not CreateTable("ExceptionParameter", EXCEPTIONPARAMETER_DDL) Then
            Return False
        End If
        If Not CreateTable("ExceptionLog", EXCEPTIONLOG_DDL) Then
            Return False
        End If
        If Not CreateTable("Schedule", SCHEDULE_DDL) Then
            Return False
        End If
        If Not CreateTable("Shift", SHIFT_DDL) Then
            Return False
        End If
        If Not CreateTable("ShiftBreak", BREAK_DDL) Then
            Return False
        End If

        ' These four tables are the ones the upgrade steps add to older files, so a new database
        ' already has the version 3 structure.
        If Not CreateTable("LogAudit", PCDB.LOGAUDIT_DDL) Then
            Return False
        End If
        If Not CreateTable("DatabaseInfo", PCDB.DATABASEINFO_DDL) Then
            Return False
        End If
        If Not CreateTable("DailySummary", PCDB.DAILYSUMMARY_DDL) Then
            Return False
        End If
        If Not CreateTable("DailyMaxMin", PCDB.DAILYMAXMIN_DDL) Then
            Return False
        End If
        Return True
    End Function

    '======================================================================
    ' create all of the common data in the lookup tables and default values 
    '
    Private Function CreateData() As Boolean
        ' Fills the lookup tables and default rows in order, stopping at the first failure. The
        ' exception category rows are loaded before the type rows that carry a ctgid, and the
        ' DatabaseInfo row is written last.
        If Not LoadTerminationData() Then
            Return False
        End If
        If Not LoadManufacturerData() Then
            Return False
        End If

        If Not LoadChargerModelData() Then
            Return False
        End If
        If Not LoadExceptionCategoryData() Then
            Return False
        End If
        If Not LoadExceptionTypeData() Then
            Return False
        End If

        ' Both parameter loaders read the same ExceptionParmDef .ddv file; definitions are loaded
        ' before the per-parameter rows built from them.
        If Not LoadExceptionParmDefTable() Then
            Return False
        End If
        If Not LoadExceptionParameterTable() Then
            Return False
        End If
        If Not LoadDefaultSchedule() Then
            Return False
        End If

        If Not LoadDefaultDatabaseInfo() Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Resets the recorded error message to empty.
    ''' </summary>
    Private Sub ClearError()
        LastError = ""
    End Sub
    ''' <summary>
    ''' Returns the table name recorded by the latest CreateTable or CreateTableConn call.
    ''' </summary>
    Public Function GetLastTable() As String
        Return LastTable
    End Function
    ''' <summary>
    ''' Returns the last recorded error text, which stays set until something overwrites it.
    ''' </summary>
    Public Function GetError() As String
        Return LastError
    End Function

    ''' <summary>
    ''' Drops the table if the probe finds it and recreates it from its DDL on the given connection;
    ''' an exception from the DROP is caught here and returned as False.
    ''' </summary>
    Private Function ReplaceTable(ByVal tbname As String, ByVal dbc As OleDb.OleDbConnection, ByVal ddlname As String) As Boolean
        Try
            ' An existing table is dropped before it is recreated, so its data is not kept.
            If TableExists(tbname, dbc) Then
                DeleteTable(tbname, dbc)
            End If
            Return CreateTable(tbname, ddlname, dbc)
        Catch e As Exception
            LastError = "Replace Table : " & e.Message
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Runs DROP TABLE with the name inserted directly into the SQL and has no handler of its own,
    ''' so errors reach the caller.
    ''' </summary>
    Private Sub DeleteTable(ByVal tbname As String, ByVal dbc As OleDb.OleDbConnection)
        Dim sqlstring As String = "DROP TABLE " & tbname & ";"
        Dim cmd1 As OleDbCommand = New OleDbCommand(sqlstring, dbc)
        cmd1.ExecuteNonQuery()
    End Sub
    ''' <summary>
    ''' Probes for a table by selecting all of its rows; any failure, not only a missing table,
    ''' counts as absent and overwrites LastError. The probe reads the whole table into memory.
    ''' </summary>
    Private Function TableExists(ByVal tbname As String, ByVal dbc As OleDb.OleDbConnection) As Boolean
        Dim da As OleDbDataAdapter
        da = New OleDbDataAdapter("SELECT " & tbname & ".* FROM " & tbname & ";", dbc)
        Dim probe As DataTable = New DataTable
        Try
            da.Fill(probe)
        Catch ecdt As Exception
            LastError = "Table Exists : " & ecdt.Message
            Return False
        End Try
        Return True

    End Function
    ''' <summary>
    ''' Builds a table from its DDL file on the given connection; it behaves like the three-argument
    ''' CreateTable and differs only in the LastError prefix.
    ''' </summary>
    Private Function CreateTableConn(ByVal tbname As String, ByVal ddlname As String, ByVal dbc As OleDbConnection) As Boolean
        ' Set before the file is opened, so LastTable names the table even when the DDL file
        ' cannot be read.
        LastTable = tbname
        'Create the table by reading the DDL file
        'each line in the DDL file contains one field desc. format of the 
        'lines is:
        'name,type,key,zerolengthok,length or defval
        Dim s As String = "Create Table " & tbname & " ("
        Dim r As StreamReader
        Try
            ' The DDL path is the assembly folder with its trailing backslash followed by the
            ' relative constant, for example the folder plus Database\MaxData.ddl.
            r = New StreamReader(PCDB.GetAppDir() & ddlname)
        Catch e As Exception
            LastError = "CreateTableConn : " & ddlname & " : " & e.Message
            Return False
        End Try

        s = FinishCreateSQL(r, s)
        Try
            Dim cmd1 As OleDbCommand = New OleDbCommand(s, dbc)
            cmd1.ExecuteNonQuery()
        Catch ecdt As Exception
            LastError = "CreateTableConn : " & ecdt.Message
            Return False
        End Try

        Return True
    End Function
    ''' <summary>
    ''' Shortcut that creates the table on the module connection db, as used while building a new
    ''' database.
    ''' </summary>
    Private Function CreateTable(ByVal tbname As String, ByVal ddlname As String) As Boolean
        Return CreateTable(tbname, ddlname, PCDB.db)
    End Function

    ''' <summary>
    ''' Reads the DDL file, turns it into one CREATE TABLE statement and executes it on dbc; a
    ''' missing file or a rejected statement returns False with the reason in LastError.
    ''' </summary>
    Private Function CreateTable(ByVal tbname As String, ByVal ddlname As String, ByVal dbc As OleDbConnection) As Boolean

        Dim cmd As OleDbCommand

        'Create the table by reading the DDL file
        'each line in the DDL file contains one field desc. format of the 
        'lines is:
        'name,type,key,zerolengthok,length or defval
        LastTable = tbname
        Dim s As String = "Create Table " & tbname & " ("
        Dim r As StreamReader
        Try
            r = New StreamReader(PCDB.GetAppDir() & ddlname)
        Catch e As Exception
            LastError = "CreateTable : " & ddlname & " : " & e.Message
            Return False
        End Try

        s = FinishCreateSQL(r, s)
        Try
            cmd = New OleDbCommand(s, dbc)
            cmd.ExecuteNonQuery()
        Catch e As Exception
            LastError = "CreateTable : " & e.Message
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Appends one column definition per accepted DDL line to the opening text passed in, then
    ''' closes the statement. Lines that fail to parse or name an unknown type are skipped.
    ''' </summary>
    Private Function FinishCreateSQL(ByVal src As StreamReader, ByVal sql As String) As String
        Dim s As String
        Dim str As String
        Dim sep As String = ""
        Dim r As String = ""
        Dim fd As FieldDesc = New FieldDesc

        s = src.ReadLine
        While Not s Is Nothing
            With fd
                'parse the record. if there is a parse error then skip
                If Not .ParseRecord(s) Then
                    ' A line that fails to parse is skipped without recording an error, so a
                    ' malformed line silently drops that column.
                    GoTo nextone
                End If
                ' Maps the DDL type words to Jet column types; only text carries a length, and any
                ' other type word skips the line.
                Select Case .type
                    Case "text"
                        str = sql & sep & .name & " TEXT (" & .length.ToString & ") "
                    Case "int32"
                        str = sql & sep & .name & " INTEGER "
                    Case "bool"
                        str = sql & sep & .name & " BIT "
                    Case "datetime"
                        str = sql & sep & .name & " DATETIME"
                    Case "real"
                        str = sql & sep & .name & " REAL"
                    Case Else
                        GoTo nextone
                End Select
                sql = str
                ' The separator stays empty until the first accepted column, so the list gets no
                ' leading comma.
                sep = ","
                ' Example: fields name id, type int32, key set and zerolengthok false after
                ' "Create Table Shift (" give "Create Table Shift (id INTEGER  NOT NULL  PRIMARY
                ' KEY ".
                If Not .zerolengthok Then
                    sql = sql & " NOT NULL "
                End If
                If .key Then
                    sql = sql & " PRIMARY KEY "
                End If
            End With
nextone:
            s = src.ReadLine
        End While
        ' If no line was accepted, the result is "Create Table X ();" with no columns, and
        ' executing it fails in the caller.
        sql = sql & ");"
        Return sql
    End Function
    ''' <summary>
    ''' Returns the folder of the executing assembly with a trailing backslash, found by cutting its
    ''' location after the last backslash; for example C:\App\bin\Lib.dll gives C:\App\bin\.
    ''' </summary>
    Public Function GetAppDir() As String
        Dim asm As System.Reflection.Assembly
        Dim defdir As String
        Dim slashPos As Integer
        Dim cutPos As Integer

        asm = System.Reflection.Assembly.GetExecutingAssembly()
        defdir = asm.Location
        slashPos = defdir.IndexOf("\")
        cutPos = 0

        ' Each pass moves cutPos just past the latest backslash found, so when IndexOf returns -1
        ' cutPos sits after the last one.
        While slashPos <> -1
            cutPos = slashPos + 1
            slashPos = defdir.IndexOf("\", cutPos)
        End While
        ' A location with no backslash is returned whole, so appended file names would then join
        ' the name directly.
        If cutPos = 0 Then
            Return defdir
        Else
            Return defdir.Substring(0, cutPos)
        End If

    End Function

#Region "Init Lookup Tables"
    ''' <summary>
    ''' Inserts one TERMINATION row per data line of its .ddv file; lines beginning with # are
    ''' comments. The first insert failure stops loading.
    ''' </summary>
    Private Function LoadTerminationData() As Boolean
        Dim r As StreamReader
        Dim s As String
        Try
            r = New StreamReader(PCDB.GetAppDir() + TERMINATION_DDV)
        Catch e As Exception
            LastError = "LoadTerminationData : " & e.Message
            Return False
        End Try
        Dim sql As String
        Dim term As LookupData = New LookupData

        Try
            s = r.ReadLine()
            While Not s Is Nothing
                ' Only a # in the first column marks a comment; an empty line has no # and is
                ' handed to ParseRecord, which decides whether it is skipped.
                If s.IndexOf("#") <> 0 Then
                    'parse the record. if there is a parse error then skip
                    If Not term.ParseRecord(s) Then
                        GoTo next1
                    End If
                    ' The name goes through a parameter, so an apostrophe in it does not end the
                    ' string literal.
                    sql = "INSERT INTO TERMINATION VALUES ( '" + _
                    CStr(term.id) + "' , ?)"
                    ' The id is placed inside a quoted literal in the SQL, while the name is bound
                    ' to the single ? marker.
                    Dim cmd1 As OleDbCommand = New OleDbCommand(sql, PCDB.db)
                    cmd1.Parameters.AddWithValue("@name", If(term.name, ""))
                    cmd1.ExecuteNonQuery()
                End If
next1:
                s = r.ReadLine()
            End While
        Catch e As Exception
            ' The message shows the id and name of the last parsed record, which is the row whose
            ' insert failed.
            LastError = "LoadTerminationData : Error inserting termination data " _
            & term.id & "-" & term.name & " : " & e.Message
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Same flow as LoadTerminationData, reading the manufacturer .ddv file into MANUFACTURER with
    ''' the id quoted in the SQL and the name bound as a parameter.
    ''' </summary>
    Private Function LoadManufacturerData() As Boolean
        Dim r As StreamReader
        Dim s As String
        Try
            r = New StreamReader(PCDB.GetAppDir() + PCDB.MANUFACTURER_DDV)
        Catch e As Exception
            LastError = "Error reading termination codes : " & e.Message
            Return False
        End Try
        Dim sql As String
        Dim mfg As LookupData = New LookupData

        Try
            s = r.ReadLine()
            While Not s Is Nothing
                If s.IndexOf("#") <> 0 Then
                    'parse the record. if there is a parse error then skip
                    If Not mfg.ParseRecord(s) Then
                        GoTo next1
                    End If
                    sql = "INSERT INTO MANUFACTURER VALUES ( '" + _
                    Convert.ToString(mfg.id) + "' , ?)"
                    Dim cmd1 As OleDbCommand = New OleDbCommand(sql, PCDB.db)
                    cmd1.Parameters.AddWithValue("@name", If(mfg.name, ""))
                    cmd1.ExecuteNonQuery()
                End If
next1:
                s = r.ReadLine()
            End While
        Catch e As Exception
            LastError = "LoadManufacturerData : Error inserting manufactrer data " _
            & mfg.id & "-" & mfg.name & " : " & e.Message
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Same flow as LoadTerminationData, reading the charger model .ddv file into ChargerModel.
    ''' </summary>
    Private Function LoadChargerModelData() As Boolean
        Dim r As StreamReader
        Dim s As String
        Try
            r = New StreamReader(PCDB.GetAppDir() + PCDB.CHARGERMODEL_DDV)
        Catch e As Exception
            LastError = "LoadChargerModelData : Error reading Model codes : " + e.Message
            Return False
        End Try
        Dim sql As String
        Dim model As LookupData = New LookupData

        Try
            s = r.ReadLine()
            While Not s Is Nothing
                If s.IndexOf("#") <> 0 Then
                    'parse the record. if there is a parse error then skip
                    If Not model.ParseRecord(s) Then
                        GoTo next1
                    End If
                    sql = "INSERT INTO ChargerModel VALUES ( '" + _
                    Convert.ToString(model.id) + "' , ?)"
                    Dim cmd1 As OleDbCommand = New OleDbCommand(sql, PCDB.db)
                    cmd1.Parameters.AddWithValue("@name", If(model.name, ""))
                    cmd1.ExecuteNonQuery()
                End If
next1:
                s = r.ReadLine()
            End While
        Catch e As Exception
            LastError = "LoadChargerModelData : Error inserting charger model data " _
            & model.id & "-" & model.name & " : " & e.Message
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Reads the parameter definition file again and inserts one EXCEPTIONPARAMETER row per
    ''' definition, using parmid for the first two columns, the default value for the third and 0
    ''' for the last three; comment and empty lines are skipped.
    ''' </summary>
    Private Function LoadExceptionParameterTable() As Boolean
        Dim r As StreamReader
        Dim s As String
        Dim parmrec As ExceptionParmDefRec
        Try
            r = New StreamReader(PCDB.GetAppDir() + PCDB.EXCEPTIONPARMDEF_DDV)
        Catch e As Exception
            LastError = "LoadExceptionParameterData : Error reading exception parameter define data: " + e.Message
            Return False
        End Try
        Dim sql As String
        Try
            s = r.ReadLine()
            While Not s Is Nothing
                If (s.IndexOf("#") = 0) Or (s.Length = 0) Then
                    GoTo nextone
                End If
                parmrec = New ExceptionParmDefRec(s)
                ' All six values are inserted as quoted literals, so the definition text must not
                ' contain an apostrophe.
                sql = "INSERT INTO EXCEPTIONPARAMETER VALUES ( '" + _
                CStr(parmrec.parmid) + "' , '" + _
                CStr(parmrec.parmid) + "' , '" + _
                CStr(parmrec.defvalue) + "' , '" + _
                CStr(0) + "' , '" + _
                CStr(0) + "' , '" + _
                CStr(0) + "')"
                Dim cmd1 As OleDbCommand = New OleDbCommand(sql, PCDB.db)
                cmd1.ExecuteNonQuery()
nextone:
                s = r.ReadLine()
            End While
        Catch e As Exception
            LastError = "LoadExceptionParameterData : " & e.Message
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Loads EXCEPTIONPARMDEF from its .ddv file, skipping # and empty lines; each line is parsed
    ''' by the ExceptionParmDefRec constructor, and a parse exception stops the whole load.
    ''' </summary>
    Private Function LoadExceptionParmDefTable() As Boolean
        Dim r As StreamReader
        Dim s As String
        Dim parmrec As ExceptionParmDefRec
        Try
            r = New StreamReader(PCDB.GetAppDir() + PCDB.EXCEPTIONPARMDEF_DDV)
        Catch e As Exception
            LastError = "LoadExceptionParmDefTable : Error reading exception parameter define data: " + e.Message
            Return False
        End Try
        Dim sql As String
        Try
            s = r.ReadLine()
            While Not s Is Nothing
                If (s.IndexOf("#") = 0) Or (s.Length = 0) Then
                    GoTo nextone
                End If
                parmrec = New ExceptionParmDefRec(s)
                ' The column order is parmid, typeid, name, desc, parmtype, default, high limit
                ' and low limit; only name and desc go through parameters, bound in that order to
                ' the two ? markers.
                sql = "INSERT INTO EXCEPTIONPARMDEF VALUES ( '" + _
                CStr(parmrec.parmid) + "' , '" + _
                CStr(parmrec.typeid) + "' , ? , ? , '" + _
                CStr(parmrec.parmtype) + "' , '" + _
                CStr(parmrec.defvalue) + "' , '" + _
                CStr(parmrec.highlimit) + "' , '" + _
                CStr(parmrec.lowlimit) + "')"
                Dim cmd1 As OleDbCommand = New OleDbCommand(sql, PCDB.db)
                cmd1.Parameters.AddWithValue("@name", If(parmrec.name, ""))
                cmd1.Parameters.AddWithValue("@desc", If(parmrec.desc, ""))
                cmd1.ExecuteNonQuery()
nextone:
                s = r.ReadLine()
            End While
        Catch e As Exception
            LastError = "LoadExceptionParmDefTable : " & e.Message
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Loads EXCEPTIONTYPE rows as typeid, ctgid, name and desc, with name and desc bound
    ''' positionally; it runs after the category load in CreateData.
    ''' </summary>
    Private Function LoadExceptionTypeData() As Boolean
        Dim r As StreamReader
        Dim s As String
        Dim typerec As ExceptionTypeRec
        Try
            r = New StreamReader(PCDB.GetAppDir() + PCDB.EXCEPTIONTYPE_DDV)
        Catch e As Exception
            LastError = "LoadExceptionTypeData : Error reading exception type data: " + e.Message
            Return False
        End Try
        Dim sql As String
        Try
            s = r.ReadLine()
            While Not s Is Nothing
                If (s.IndexOf("#") = 0) Or (s.Length = 0) Then
                    GoTo nextone
                End If
                typerec = New ExceptionTypeRec(s)
                sql = "INSERT INTO EXCEPTIONTYPE VALUES ( '" + _
                CStr(typerec.typeid) + "' , '" + _
                CStr(typerec.ctgid) + "' , ? , ?)"
                Dim cmd1 As OleDbCommand = New OleDbCommand(sql, PCDB.db)
                cmd1.Parameters.AddWithValue("@name", If(typerec.name, ""))
                cmd1.Parameters.AddWithValue("@desc", If(typerec.desc, ""))
                cmd1.ExecuteNonQuery()
nextone:
                s = r.ReadLine()
            End While
        Catch e As Exception
            LastError = "LoadExceptionTypeData : " & e.Message
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Loads EXCEPTIONCATEGORY rows as id, name and desc, skipping # and empty lines, with name and
    ''' desc bound positionally.
    ''' </summary>
    Private Function LoadExceptionCategoryData() As Boolean
        Dim r As StreamReader
        Dim s As String
        Dim ctgrec As ExceptionCategoryRec
        Try
            r = New StreamReader(PCDB.GetAppDir() + PCDB.EXCEPTIONCATEGORY_DDV)
        Catch e As Exception
            LastError = "LoadExceptionCategoryData : Error reading exception category data: " + e.Message
            Return False
        End Try
        Dim sql As String
        Try
            s = r.ReadLine()
            While Not s Is Nothing
                If (s.IndexOf("#") = 0) Or (s.Length = 0) Then
                    GoTo nextone
                End If
                ctgrec = New ExceptionCategoryRec(s)
                sql = "INSERT INTO EXCEPTIONCATEGORY VALUES ( '" + _
                CStr(ctgrec.id) + "' , ? , ?)"
                Dim cmd1 As OleDbCommand = New OleDbCommand(sql, PCDB.db)
                cmd1.Parameters.AddWithValue("@name", If(ctgrec.name, ""))
                cmd1.Parameters.AddWithValue("@desc", If(ctgrec.desc, ""))
                cmd1.ExecuteNonQuery()
nextone:
                s = r.ReadLine()
            End While
        Catch e As Exception
            LastError = "LoadExceptionCategoryData : " & e.Message
            Return False
        End Try
        Return True
    End Function


    '========================================================================================
    'this loads the schedules, the shifts and the break table
    'with the default data
    Private Function LoadDefaultSchedule() As Boolean
        ' Inserts one default SCHEDULE row with id 1 and one SHIFT row; ShiftBreak is left empty,
        ' and either failed insert returns False.
        Dim sql As String

        Try
            sql = "INSERT INTO SCHEDULE VALUES ( '1' , '' , '5' , '0' , '0' , '0' , '0' , '0' , '0' , '0' ); "
            Dim cmd1 As OleDbCommand = New OleDbCommand(sql, PCDB.db)
            cmd1.ExecuteNonQuery()

        Catch e As Exception
            LastError = "LoadDefaultSchedule : " & e.Message
            Return False
        End Try
        Try
            ' The shift times are given as date-time text in the SQL, so Jet converts them when
            ' storing.
            sql = "INSERT INTO SHIFT VALUES ( '1' , '1' , '1' , '1/17/1958 5:00 AM' , '1/17/1958 5:00 PM'  ); "
            Dim cmd1 As OleDbCommand = New OleDbCommand(sql, PCDB.db)
            cmd1.ExecuteNonQuery()
        Catch e As Exception
            LastError = "LoadDefaultSchedule : " & e.Message
            Return False
        End Try
        Return True

    End Function
    ''' <summary>
    ''' Turns a day-count value counted from 30 December 1899, the OLE Automation epoch, into a
    ''' DateTime by adding whole days and then the fractional part as minutes.
    ''' </summary>
    Public Function ConvertChargeDateFromDB(ByVal src As Double) As DateTime
        Dim dt As DateTime
        Dim dbl As Double
        Dim frac As Double

        ' If a step throws, the date built so far is returned: the epoch itself, or the epoch plus
        ' the days if only the minutes step failed.
        dt = New DateTime(1899, 12, 30)
        Try
            ' Ceiling rounds up, so frac is zero or negative and the minutes are taken back off;
            ' for example 2.25 gives 3 days, then -0.75 × 1440 = -1080 minutes, which is 1 January
            ' 1900 06:00.
            dbl = Math.Ceiling(src)
            frac = src - dbl
            dt = dt.AddDays(dbl)

            ' A whole-number input such as 2.0 gives frac 0, which is midnight of 1 January 1900.
            dt = dt.AddMinutes(frac * 1440)
        Catch e As Exception
            ' The error is only recorded, so callers get a DateTime in every case and must check
            ' GetError to detect a failed conversion.
            LastError = "ConvertChargeDateFromDB : " & e.Message
        End Try

        Return dt
    End Function
#End Region

End Module
