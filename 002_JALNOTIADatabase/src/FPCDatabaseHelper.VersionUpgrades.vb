' Administers the application's SQL Server database and brings its schema up to the current
' version. Shared helpers connect to master to detach, back up, restore, list databases and find
' the folder of a database's files, taking server and credentials from DataManagerSettings.
' CheckDBVersionUpgrade reads the stored version and then runs every upgrade step from that
' version onward, in order, on the instance connection dbc. Most steps execute a named SQL script
' through Update_Script and then reload reference data. The CreateDataset family points dbc at a
' database, fills missing appday values through MakeDBCurrent, and loads tables into the instance
' dataset ds, which GetMaxData, GetBatteryTable and LoadBatteryBin also fill.
Imports System
Imports JALNOTIA.Database.FastwareSQL
Imports JALNOTIA.Database.FastwareSQLTableAdapters
Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports JALNOTIA.Settings
Imports System.Collections
Imports System.IO

Partial Public Class FPCDatabaseHelper

    ''' <summary>
    ''' Detaches the named database through a master connection and returns True. On any failure the
    ''' connection is closed and a new exception carrying only the original message is thrown, so
    ''' the caller loses the original exception type and stack.
    ''' </summary>
    Public Shared Function DetachDatabase(ByVal dbn As String, ByVal stgs As DataManagerSettings) As Boolean
        Dim thisDBC As SqlConnection = GetDBConnection("master", stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Dim dbCommand As SqlCommand

        Try
            thisDBC.Open()
            dbCommand = New SqlCommand
            dbCommand.Connection = thisDBC
            ' Single-user mode with immediate rollback disconnects other sessions and rolls back
            ' their open transactions, so they cannot block the detach. The name is inside a
            ' bracketed identifier rather than a parameter, so each ] is doubled: a]b becomes
            ' [a]]b].
            dbCommand.CommandText = "ALTER DATABASE [" & Replace(dbn, "]", "]]") & "] set single_user with rollback immediate;"
            dbCommand.ExecuteNonQuery()
            ' The same command is reused on the master connection, and the name is passed to
            ' sp_detach_db as a parameter.
            dbCommand.CommandText = "EXEC master.dbo.sp_detach_db @dbname = @dbname"
            dbCommand.Parameters.AddWithValue("@dbname", dbn)
            dbCommand.ExecuteNonQuery()
            thisDBC.Close()
            DetachDatabase = True
        Catch ex As Exception
            thisDBC.Close()
            Throw New Exception(ex.Message)
        End Try


    End Function
    ''' <summary>
    ''' Writes a full backup of dbn to a file named after the database with a .bak extension under
    ''' the folder path. NOINIT appends to an existing backup file instead of overwriting it, SKIP
    ''' ignores backup-set expiry checks, and STATS = 10 reports progress every ten percent.
    ''' </summary>
    Public Shared Sub ArchiveDatabase(ByVal dbn As String, ByVal path As String, ByVal stgs As DataManagerSettings)
        Dim thisDBC As SqlConnection = GetDBConnection("master", stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Dim dbCommand As SqlCommand

        thisDBC.Open()
        dbCommand = New SqlCommand
        dbCommand.Connection = thisDBC

        dbCommand.CommandText = "BACKUP DATABASE @dbname TO  " & _
                                "DISK = @disk WITH NOFORMAT, NOINIT,  NAME = @name, SKIP, NOREWIND, NOUNLOAD,  STATS = 10"
        dbCommand.Parameters.AddWithValue("@dbname", dbn)
        dbCommand.Parameters.AddWithValue("@disk", path & "\\" & dbn & ".bak")
        dbCommand.Parameters.AddWithValue("@name", dbn & "-Full Database Backup")
        ' The connection is closed whether or not the backup succeeds, and errors reach the caller
        ' unchanged.
        Try
            dbCommand.ExecuteNonQuery()
        Finally
            thisDBC.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Here path is the full backup file path, not a folder as in ArchiveDatabase. No MOVE or
    ''' REPLACE options are given, so the files go to the locations recorded in the backup.
    ''' </summary>
    Public Shared Sub RestoreDatabase(ByVal dbn As String, ByVal path As String, ByVal stgs As DataManagerSettings)
        Dim thisDBC As SqlConnection = GetDBConnection("master", stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Dim dbCommand As SqlCommand

        thisDBC.Open()
        dbCommand = New SqlCommand
        dbCommand.Connection = thisDBC
        dbCommand.CommandText = "RESTORE DATABASE @dbname from DISK = @disk"
        dbCommand.Parameters.AddWithValue("@dbname", dbn)
        dbCommand.Parameters.AddWithValue("@disk", path)
        Try
            dbCommand.ExecuteNonQuery()
        Finally
            thisDBC.Close()
        End Try

    End Sub


    ''' <summary>
    ''' Lists the database names reported by sp_databases. It returns an empty list when there are
    ''' none and Nothing when anything fails, so callers must handle both cases.
    ''' </summary>
    Private Shared Function AvailableDatabases(ByVal stgs As DataManagerSettings) As List(Of String)
        Dim dbs As New List(Of String)
        Dim dbc As SqlConnection = GetDBConnection("master", stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        Dim dbCommand As SqlCommand
        Dim dbr As SqlDataReader

        Try
            dbc.Open()
            dbCommand = New SqlCommand("exec sp_databases", dbc)
            dbCommand.Connection = dbc
            dbr = dbCommand.ExecuteReader
            While dbr.Read
                ' DATABASE_NAME is a column of the sp_databases result set. The reader is not
                ' closed on its own and is released when the connection closes.
                dbs.Add(dbr("DATABASE_NAME").ToString)
            End While
        Catch ex As Exception
            If dbc.State = ConnectionState.Open Then dbc.Close()
            Return Nothing
        End Try
        If dbc.State = ConnectionState.Open Then dbc.Close()
        Return dbs
    End Function

    Public Shared Function GetMasterFilePath(ByVal stgs As DataManagerSettings) As String
        Return GetDBFilePath("master", stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
    End Function

    Public Shared Function GetDBFilePath(ByVal dbn As String, ByVal stgs As DataManagerSettings) As String
        Return GetDBFilePath(dbn, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
    End Function

    ''' <summary>
    ''' Opens a connection to dbn itself, so that database must exist and accept these credentials.
    ''' It then reads the database's primary file name from master..sysdatabases and keeps only the
    ''' folder. For C:\Data\Plant.mdf the result is C:\Data\, with the trailing backslash. A file
    ''' name without a backslash gives an empty string.
    ''' </summary>
    Public Shared Function GetDBFilePath(ByVal dbn As String, ByVal dbs As String, ByVal dbu As String, ByVal dbpwd As String) As String
        Dim dbc As SqlConnection = GetDBConnection(dbn, dbs, dbu, dbpwd)
        Dim dbCommand As New SqlCommand("", dbc)
        Dim fileName As String
        Dim p As Integer
        dbCommand.CommandText = "SELECT filename FROM master..sysdatabases WHERE name = @name"
        dbCommand.Parameters.AddWithValue("@name", dbn)
        Try
            dbc.Open()

            dbCommand.Connection = dbc
            fileName = CStr(dbCommand.ExecuteScalar)
            dbc.Close()
            p = fileName.LastIndexOf("\")
            If p > -1 Then
                Return fileName.Substring(0, p + 1)
            Else
                Return String.Empty
            End If
        Catch ex As Exception
            ' Any failure, including no matching row (a Nothing file name), is rethrown as a new
            ' exception with a Get File Path prefix.
            Throw New Exception("Get File Path: " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Points dbc at the configured database and returns ds as it is, without running MakeDBCurrent
    ''' or loading any table.
    ''' </summary>
    Public Function CreateDatasetEmpty(ByVal stgs As DataManagerSettings) As FastwareSQL
        dbc = DBConn(stgs)
        Return ds
    End Function

    ''' <summary>
    ''' Connects to database dbn instead of the name in the settings. Like the other overload, it
    ''' returns Nothing when MakeDBCurrent fails.
    ''' </summary>
    Public Function CreateDataset(ByVal stgs As DataManagerSettings, ByVal dbn As String) As FastwareSQL
        dbc = DBConn(stgs, dbn)
        Return CreateDatasetSub()
    End Function

    Public Function CreateDataset(ByVal stgs As DataManagerSettings) As FastwareSQL
        dbc = DBConn(stgs)
        Return CreateDatasetSub()
    End Function

    ''' <summary>
    ''' Runs one upgrade script on its own connection. CustomizeDBCommands turns the named script
    ''' into a queue of command texts and returns Nothing when the script is not found. The commands
    ''' run in queue order with no transaction. When one fails, the earlier ones stay applied, the
    ''' rest are skipped, and the error is rethrown with the script name in front.
    ''' </summary>
    Private Sub Update_Script(ByVal stgs As DataManagerSettings, ByVal script As String)

        Dim dbc1 As SqlConnection
        Dim upscript As Queue
        Dim dbCommand As New SqlCommand
        dbc1 = DBConn(stgs)
        dbc1.Open()

        upscript = CustomizeDBCommands(String.Empty, stgs.SQLDBName, script)
        If upscript Is Nothing Then
            dbc1.Close()
            Throw New Exception(script & " : Script source not found")
        End If
        dbCommand.Connection = dbc1
        dbCommand.CommandType = CommandType.Text
        Try
            While upscript.Count > 0
                dbCommand.CommandText = CStr(upscript.Dequeue)
                dbCommand.ExecuteNonQuery()
            End While
        Catch ex As Exception
            dbc1.Close()
            Throw New Exception(script & " - error : " & ex.Message)
        End Try
        dbc1.Close()
    End Sub

    ''' <summary>
    ''' Upgrade from 3.00: empties the four exception tables and repopulates them through
    ''' LoadExceptionTables. The DELETE statements run on the instance connection dbc, which
    ''' CheckDBVersionUpgrade has already opened. dbc1 is only opened and closed around them.
    ''' </summary>
    Private Sub UpdateToV3_01(ByVal stgs As DataManagerSettings)
        Dim dbCommand As New SqlCommand
        Dim dbc1 As SqlConnection = DBConn(stgs)
        dbCommand.Connection = dbc1
        dbCommand.Connection.Open()

        dbCommand.Connection = dbc
        dbCommand.CommandType = CommandType.Text
        dbCommand.CommandText = "DELETE ExceptionCategory"
        dbCommand.ExecuteNonQuery()
        dbCommand.CommandText = "DELETE ExceptionType"
        dbCommand.ExecuteNonQuery()
        dbCommand.CommandText = "DELETE ExceptionParmDef"
        dbCommand.ExecuteNonQuery()
        dbCommand.CommandText = "DELETE ExceptionParameter"
        dbCommand.ExecuteNonQuery()

        ' Repopulate exception tables
        LoadExceptionTables(Me.dbc)

        dbc1.Close()

    End Sub

    ''' <summary>
    ''' Upgrade from 3.01: after the 3.10 script runs, creates the DatabaseInfo row with InfoID 1.
    ''' DateCreated, Customer and Description carry over from the old DatabaseInfo_Common row when
    ''' one was read. Otherwise the start date is now and the text fields are empty. Version is not
    ''' set here, because CheckDBVersionUpgrade stamps it after the last step.
    ''' </summary>
    Private Sub UpdateV3_01ToV3_10(ByVal stgs As DataManagerSettings, ByVal oldInfo As FastwareSQL.DatabaseInfo_CommonRow)
        Dim dbia As New DatabaseInfoTableAdapter
        Dim dsDBI As FastwareSQL.DatabaseInfoDataTable
        Dim drdbi As FastwareSQL.DatabaseInfoRow

        Dim i As Integer = 0

        Update_Script(stgs, "dbupdate301to310.sql")

        dbia.Connection = DBConn(stgs)
        dbia.Connection.Open()
        dsDBI = dbia.GetData
        drdbi = dsDBI.NewDatabaseInfoRow
        If oldInfo IsNot Nothing Then
            drdbi.DataStartDate = oldInfo.DateCreated
            drdbi.Customer = oldInfo.Customer
            drdbi.Description = oldInfo.Description
        Else
            drdbi.DataStartDate = Date.Now
            drdbi.Customer = String.Empty
            drdbi.Description = String.Empty
        End If
        drdbi.InfoID = 1
        drdbi.LastUpdate = Date.Now
        drdbi.DataSources = "ALL"
        drdbi.UseInclusionList = False
        drdbi.UseExclusionList = False
        dsDBI.AddDatabaseInfoRow(drdbi)
        dbia.Update(dsDBI)
        dbia.Connection.Close()
    End Sub


    ''' <summary>
    ''' Upgrade from 3.10: after the script, reloads exception categories, parameter definitions,
    ''' exception types and termination data through dbc.
    ''' </summary>
    Private Sub UpdateV3_10ToV3_20(ByVal stgs As DataManagerSettings)
        Update_Script(stgs, "dbupdate310to320.sql")
        LoadExceptionCategoryData(Me.dbc)
        LoadExceptionParmDefData(Me.dbc)
        LoadExceptionTypeData(Me.dbc)
        LoadTerminationData(Me.dbc)
    End Sub

    Private Sub UpdateV3_20ToV3_30(ByVal stgs As DataManagerSettings)
        Update_Script(stgs, "dbupdate320to330.sql")
        ' Sets the new pl_ fields on every MaxDataExp row, copying ahr into pl_ahrsfloat as a
        ' Double and zeroing or clearing the rest. Any failure in loading or saving is swallowed,
        ' so the upgrade goes on to the next version.
        Try
            LoadMaxData()
            For Each RowMax As FastwareSQL.MaxDataExpRow In Me.ds.MaxDataExp.Rows

                RowMax.pl_ahrsfloat = CType(RowMax.ahr, Double)
                RowMax.pl_diagnostic = 0
                RowMax.pl_equalize = False
                RowMax.pl_finish = False
                RowMax.pl_maxcurrent = 0
                RowMax.pl_maxcurrentd = New Date
                RowMax.pl_min10secvolts = 0
                RowMax.pl_min2secvolts = 0
                ' AcceptChanges marks each edited row as unchanged before the table is handed to
                ' UpdateMaxDataTable.
                RowMax.AcceptChanges()
            Next
            Me.ds.MaxDataExp.AcceptChanges()
            UpdateMaxDataTable()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A script-only step: a script error propagates up to CheckDBVersionUpgrade, which detaches
    ''' the database.
    ''' </summary>
    Private Sub UpdateV3_30ToV3_40(ByVal stgs As DataManagerSettings)
        Update_Script(stgs, "dbupdate330to340.sql")
    End Sub

    Private Sub UpdateV3_40ToV3_41(ByVal stgs As DataManagerSettings)
        Update_Script(stgs, "dbupdate340to341.sql")
    End Sub


    ''' <summary>
    ''' Upgrade from 3.44: after the script, reloads exception categories, parameter definitions,
    ''' types and exception parameters.
    ''' </summary>
    Private Sub UpdateV3_44ToV3_45(ByVal stgs As DataManagerSettings)
        Update_Script(stgs, "dbupdate344to345.sql")
        LoadExceptionCategoryData(Me.dbc)
        LoadExceptionParmDefData(Me.dbc)
        LoadExceptionTypeData(Me.dbc)
        LoadExceptionParameterData(dbc)
    End Sub


    Private Sub UpdateV3_45ToV3_46(ByVal stgs As DataManagerSettings)
        Update_Script(stgs, "dbupdate345to346.sql")
    End Sub

    ''' <summary>
    ''' Upgrade from 3.46: the same reload as the 3.44 step, but without exception parameters.
    ''' </summary>
    Private Sub UpdateV3_46ToV3_47(ByVal stgs As DataManagerSettings)
        Update_Script(stgs, "dbupdate346to347.sql")
        LoadExceptionCategoryData(Me.dbc)
        LoadExceptionParmDefData(Me.dbc)
        LoadExceptionTypeData(Me.dbc)
    End Sub

    Private Sub UpdateV3_47ToV3_48(ByVal stgs As DataManagerSettings)
        Dim manufAdapter As ManufacturerTableAdapter

        Try
            manufAdapter = New ManufacturerTableAdapter
            ' Manufacturers are deleted and reloaded before the 3.48 script runs. A failure
            ' here stops the upgrade before the script runs.
            manufAdapter.Connection = Me.dbc
            manufAdapter.DeleteAll()
            LoadManufacturerData(Me.dbc)
        Catch ex As Exception
            ' Throw with no argument rethrows the same exception with its stack, and the handler
            ' in CheckDBVersionUpgrade receives it.
            Throw
        End Try
        Update_Script(stgs, "dbupdate347to348.sql")
    End Sub


    ''' <summary>
    ''' The last step of the chain. The flag cascade in CheckDBVersionUpgrade makes it run for every
    ''' recognized starting version below the current one.
    ''' </summary>
    Private Sub UpdateV3_48ToV3_49(ByVal stgs As DataManagerSettings)
        Update_Script(stgs, "dbupdate348to349.sql")
    End Sub


    ''' <summary>
    ''' Upgrade from 3.41 to 3.44. Versions 3.42 and 3.43 have no steps of their own and are
    ''' rejected by CheckDBVersionUpgrade. After the script, this step clears pl_truckID on every
    ''' MaxDataExp row and then flags the batteries that have PL data. Each of the two data passes
    ''' swallows its own errors, so a failure in one stops neither the other nor the upgrade.
    ''' </summary>
    Private Sub UpdateV3_41ToV3_44(ByVal stgs As DataManagerSettings)
        Update_Script(stgs, "dbupdate341to344.sql")

        Try
            ' The loaders below read through dbc, so it is opened here if it is not already open.
            If Me.dbc.State <> ConnectionState.Open Then
                Me.dbc.Open()
            End If
            LoadMaxData()
            For Each rowmax As FastwareSQL.MaxDataExpRow In Me.ds.MaxDataExp.Rows
                rowmax.pl_truckID = String.Empty
                rowmax.AcceptChanges()
            Next
            Me.ds.MaxDataExp.AcceptChanges()
            UpdateMaxDataTable()
        Catch ex As Exception

        End Try

        Try
            LoadBattery()
            ' A battery gets PL_Data True and PL_Data_Version 1 at the first MaxDataExp row with
            ' the same bin and rectype I. Each row checked before that sets the version to 0. For
            ' a battery whose rows are rectype D then I, the first row sets 0, and the second sets
            ' 1 and ends the scan. If MaxDataExp has no rows, the version is left as it was.
            For Each rowbat As FastwareSQL.BatteryRow In Me.ds.Battery.Rows
                rowbat.PL_Data = False
                For Each rowmax As FastwareSQL.MaxDataExpRow In Me.ds.MaxDataExp
                    If rowbat.bin = rowmax.bin AndAlso rowmax.rectype = "I" Then
                        rowbat.PL_Data = True
                        rowbat.PL_Data_Version = 1
                        Exit For
                    ElseIf Not rowbat.PL_Data Then
                        rowbat.PL_Data_Version = 0
                    End If
                Next
            Next
            UpdateBatteryTable()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Finds the stored schema version and runs the needed upgrade steps. It returns True when the
    ''' database is current or was upgraded, and False when the version cannot be used. When any
    ''' step fails, it detaches the database and returns False.
    ''' </summary>
    Public Function CheckDBVersionUpgrade(ByVal stgs As DataManagerSettings) As Boolean
        Dim rv As Boolean = True
        Dim unknownVersion As Boolean = False
        Dim v3_00 As Boolean = False
        Dim v3_01 As Boolean = False
        Dim v3_10 As Boolean = False
        Dim v3_20 As Boolean = False
        Dim v3_30 As Boolean = False
        Dim v3_40 As Boolean = False
        Dim v3_41 As Boolean = False
        Dim v3_44 As Boolean = False
        Dim v3_45 As Boolean = False
        Dim v3_46 As Boolean = False
        Dim v3_47 As Boolean = False
        Dim v3_48 As Boolean = False
        Dim up2date As Boolean = False
        Dim dbia As DatabaseInfoTableAdapter
        Dim dbid2 As FastwareSQL.DatabaseInfoRow
        Dim dbiaOld As DatabaseInfo_CommonTableAdapter
        Dim dsid As FastwareSQL.DatabaseInfo_CommonDataTable
        Dim oldinforow As FastwareSQL.DatabaseInfo_CommonRow = Nothing
        Dim oldversion As String
        Dim dbCommand As New SqlCommand
        Dim dsdbi As FastwareSQL.DatabaseInfoDataTable

        dbia = New DatabaseInfoTableAdapter
        dbiaOld = New DatabaseInfo_CommonTableAdapter
        dsid = New FastwareSQL.DatabaseInfo_CommonDataTable
        oldinforow = Nothing
        dbc = DBConn(stgs)
        Try
            dbc.Open()
            dbiaOld.Connection = dbc

            dbiaOld.Connection = dbc
            ' DeleteExtraRows runs first. oldinforow is set only when exactly one
            ' DatabaseInfo_Common row is then read.
            dbiaOld.DeleteExtraRows()
            dsid = dbiaOld.GetData
            If dsid.Rows.Count = 1 Then
                oldinforow = DirectCast(dsid.Rows(0), FastwareSQL.DatabaseInfo_CommonRow)
            End If

            Try
                ' unknownVersion stays True when InfoID is not 1, when Version is null, or when the
                ' version is unknown. Those cases return False below without upgrading.
                unknownVersion = True
                ' When oldinforow is Nothing, reading InfoID throws, and so do versions 3.42 and
                ' 3.43. The handler below then sets v3_00, but unknownVersion is still True, so
                ' the method returns False. A null Version likewise sets v3_00 while leaving
                ' unknownVersion True.
                If oldinforow.InfoID = 1 Then
                    If oldinforow.IsVersionNull Then
                        v3_00 = True
                    Else
                        unknownVersion = False
                        oldversion = oldinforow.Version
                        Select Case oldversion
                            Case "3.00"
                                v3_00 = True
                            Case "3.01"
                                v3_01 = True
                            Case "3.10"
                                v3_10 = True
                            Case "3.20"
                                v3_20 = True
                            Case "3.30"
                                v3_30 = True
                            Case "3.40"
                                v3_40 = True
                            Case "3.41"
                                v3_41 = True
                            Case "3.42"
                                Throw New Exception("Invalid database version 3.42")
                            Case "3.43"
                                Throw New Exception("Invalid database version 3.43")
                            Case "3.44"
                                v3_44 = True
                            Case "3.45"
                                v3_45 = True
                            Case "3.46"
                                v3_46 = True
                            Case "3.47"
                                v3_47 = True
                            Case "3.48"
                                v3_48 = True
                            ' Select Case takes the first matching case, so SQL_DATABASE_VERSION
                            ' is reached only when no literal case above matches.
                            Case SQL_DATABASE_VERSION
                                up2date = True
                            Case Else
                                unknownVersion = True
                        End Select
                    End If
                End If

            Catch e As Exception
                oldinforow = Nothing
                v3_00 = True
            Finally
                ' Each flag turns on the next, so every step from the stored version onward runs.
                ' For stored version 3.20, v3_20 turns on v3_30 through v3_48, and the steps from
                ' UpdateV3_20ToV3_30 to UpdateV3_48ToV3_49 then run in order. From 3.41 the chain
                ' goes straight to 3.44.
                If Not up2date Then
                    If v3_00 Then v3_01 = True
                    If v3_01 Then v3_10 = True
                    If v3_10 Then v3_20 = True
                    If v3_20 Then v3_30 = True
                    If v3_30 Then v3_40 = True
                    If v3_40 Then v3_41 = True
                    If v3_41 Then v3_44 = True
                    If v3_44 Then v3_45 = True
                    If v3_45 Then v3_46 = True
                    If v3_46 Then v3_47 = True
                    If v3_47 Then v3_48 = True
                End If
            End Try

            If up2date Then 'database is up to date
                Try
                    dbc.Close()
                Catch ex As Exception
                End Try
                Return True

            ElseIf unknownVersion Then    'hungup during build step
                Try
                    dbc.Close()
                Catch e As Exception
                End Try
                Return False

            Else

                ' The steps run in version order. An exception from any step skips the remaining
                ' steps and the version stamp, and goes to the outer handler.
                If v3_00 Then UpdateToV3_01(stgs)
                If v3_01 Then UpdateV3_01ToV3_10(stgs, oldinforow)
                If v3_10 Then UpdateV3_10ToV3_20(stgs)
                If v3_20 Then UpdateV3_20ToV3_30(stgs)
                If v3_30 Then UpdateV3_30ToV3_40(stgs)
                If v3_40 Then UpdateV3_40ToV3_41(stgs)
                If v3_41 Then UpdateV3_41ToV3_44(stgs)
                If v3_44 Then UpdateV3_44ToV3_45(stgs)
                If v3_45 Then UpdateV3_45ToV3_46(stgs)
                If v3_46 Then UpdateV3_46ToV3_47(stgs)
                If v3_47 Then UpdateV3_47ToV3_48(stgs)
                If v3_48 Then UpdateV3_48ToV3_49(stgs)

                ' update our DatabaseInfo table
                dbia.Connection = Me.dbc
                dsdbi = dbia.GetData
                ' With no DatabaseInfo row, a new InfoID 1 row is built with default values, and
                ' GoTo 1 reuses this branch when row 0 is Nothing. An existing row gets LastUpdate
                ' refreshed and keeps its DateCreated unless that is null.
                If dsdbi.Rows.Count < 1 Then
1:                      dbid2 = dsdbi.NewDatabaseInfoRow
                    dbid2.DataStartDate = Date.Now
                    dbid2.Customer = String.Empty
                    dbid2.Description = String.Empty
                    dbid2.InfoID = 1
                    dbid2.LastUpdate = Date.Now
                    dbid2.DataSources = "ALL"
                    dbid2.DateCreated = Date.Now
                    dbid2.UseInclusionList = False
                    dbid2.UseExclusionList = False
                    dsdbi.AddDatabaseInfoRow(dbid2)
                Else
                    dbid2 = DirectCast(dsdbi.Rows(0), FastwareSQL.DatabaseInfoRow)
                    If dbid2 Is Nothing Then GoTo 1
                    If dbid2.IsDateCreatedNull Then dbid2.DateCreated = Date.Now
                    dbid2.LastUpdate = Date.Now
                End If
                ' The version is written only after every chosen step has run without an
                ' exception.
                dbid2.Version = SQL_DATABASE_VERSION
                dbia.Update(dsdbi)

                dbc.Close()
                Return rv

            End If

        Catch e As Exception
            ' On any failure while reading or upgrading, the database named in the settings is
            ' detached through master. A failure to detach is ignored, and the caller only sees
            ' False.
            Try
                DetachDatabase(stgs.SQLDBName, stgs)
            Catch ex As Exception
            End Try

            Return False
        End Try
    End Function

    ''' <summary>
    ''' For each MaxDataExp row whose appday is null, sets appday to midnight of the row's cd date,
    ''' then saves the rows. For example, cd at 14:35 gives the same day at 00:00. It returns False
    ''' on any failure instead of throwing.
    ''' </summary>
    Private Function MakeDBCurrent(ByVal dbn As String) As Boolean
        Dim da As New MaxDataExpTableAdapter
        Dim dt As FastwareSQL.MaxDataExpDataTable
        ' Uses the instance connection dbc, so the caller must set dbc first, as the CreateDataset
        ' methods do.
        da.Connection = Me.dbc
        Try

            dt = da.GetData

            For Each dr As FastwareSQL.MaxDataExpRow In dt.Rows
                If dr.IsappdayNull Then
                    dr.appday = New Date(dr.cd.Year, dr.cd.Month, dr.cd.Day, 0, 0, 0)
                End If
            Next
            da.Update(dt)

        Catch e As Exception
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Shared by both CreateDataset overloads. It returns Nothing when MakeDBCurrent reports
    ''' failure; otherwise it loads each table into ds in a fixed order and returns ds. msg holds
    ''' the table being loaded, so a load failure names that table in the rethrown message.
    ''' </summary>
    Private Function CreateDatasetSub() As FastwareSQL
        Dim msg As String = String.Empty
        Dim updated As Boolean = False

        Try
            updated = MakeDBCurrent(Me.DBName)
            If updated = False Then
                Return Nothing
            End If

        Catch e As Exception
            ' A False result from MakeDBCurrent returns Nothing above and does not reach this
            ' handler.
            Throw New Exception(My.Resources.MSG_Exception_DBOpen & " " & e.Message)
        End Try
        ' Fill our datasets with local tables
        Try
            msg = "Battery"
            LoadBattery()
            msg = "Battery Summary"
            LoadBatterySummary()
            msg = "Charger"
            LoadCharger()
            msg = "ChargerSummary"
            LoadChargerSummary()
            msg = "Charger Model"
            LoadChargerModel()
            msg = "Database Info"
            LoadDatabaseInfo()
            msg = "Exception Log"
            LoadExceptionLog()
            msg = "Exception Category"
            LoadExceptionCategory()
            msg = "Exception Parameters"
            LoadExceptionParameter()
            msg = "Exception Parameter Definitions"
            LoadExceptionParmDef()
            msg = "Exception Types"
            LoadExceptionType()
            msg = "Audit"
            LoadLogAudit()
            msg = "Lookup Groups"
            Loadlookupgrp()
            msg = "Manufacturers"
            LoadManufacturer()
            msg = "DataExp"
            LoadMaxData()


            msg = "Schedule"
            LoadSchedule()
            msg = "Shift"
            LoadShift()
            msg = "Shift Break"
            LoadShiftBreak()
            msg = "Termination"
            LoadTermination()
            msg = "DisplayTrucks"
            LoadDisplayTrucks()


        Catch e As Exception
            Throw (New Exception(My.Resources.MSG_Exception_DBDatasetCreate & msg & " : " & e.Message))
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Loads the MaxDataExp rows for one bin between sd and ed into ds and returns the dataset's
    ''' own table, not a copy. It returns Nothing on any failure.
    ''' </summary>
    Public Function GetMaxData(ByVal bin As String, ByVal sd As DateTime, ByVal ed As DateTime) As FastwareSQL.MaxDataExpDataTable
        Try
            LoadMaxData(bin, sd, ed)
            Return ds.MaxDataExp
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' A zero-tick DateTime for either bound means there is no range, and the full CreateDataset is
    ''' used. Otherwise the exception log and MaxDataExp are limited to sd through ed. Unlike
    ''' CreateDatasetSub, a False from MakeDBCurrent throws here instead of returning Nothing.
    ''' Battery and charger summaries and display trucks are not loaded.
    ''' </summary>
    Public Function CreateDatasetDateRange(ByVal stgs As DataManagerSettings, ByVal sd As DateTime, ByVal ed As DateTime) As FastwareSQL
        If (sd.Ticks = 0) Or (ed.Ticks = 0) Then
            Return CreateDataset(stgs)
        End If

        Dim updated As Boolean

        dbc = DBConn(stgs)

        updated = False
        Try
            updated = MakeDBCurrent(Me.DBName)
            If updated = False Then
                Throw New Exception(My.Resources.MSG_Exception_DBOpen)
            End If

        Catch e As Exception
            Throw New Exception(My.Resources.MSG_Exception_DBOpen & " " & e.Message)
        End Try

        ' Fill our datasets with local tables
        Try
            LoadBattery()
            LoadCharger()
            LoadChargerModel()
            LoadDatabaseInfo()
            LoadExceptionCategory()
            LoadExceptionLog(sd, ed)
            LoadExceptionParameter()
            LoadExceptionParmDef()
            LoadExceptionType()
            LoadLogAudit()
            Loadlookupgrp()
            LoadManufacturer()
            LoadMaxData(sd, ed)

            LoadSchedule()
            LoadShift()
            LoadShiftBreak()
            LoadTermination()
        Catch e As Exception
            Throw New Exception(My.Resources.MSG_Exception_DBDatasetCreate & e.Message)
        End Try

        Return ds
    End Function

    ''' <summary>
    ''' Reads the manufacturer table on its own connection, without using any instance state. It
    ''' returns Nothing on any failure.
    ''' </summary>
    Public Shared Function GetBatteryManufacturerTable(ByVal stgs As DataManagerSettings) As FastwareSQL.ManufacturerDataTable
        Dim dbc As SqlConnection = Nothing
        Dim da As ManufacturerTableAdapter = Nothing
        Dim ds As FastwareSQL.ManufacturerDataTable = Nothing
        Try
            dbc = GetDBConnection(stgs.SQLDBName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
            da = New ManufacturerTableAdapter
            da.Connection = dbc
            dbc.Open()

            ds = da.GetData

            dbc.Close()
        Catch ex As Exception
            ds = Nothing
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Reloads Battery into ds and returns that same table, or Nothing on any failure.
    ''' </summary>
    Public Function GetBatteryTable() As FastwareSQL.BatteryDataTable
        Try
            LoadBattery()
            Return DirectCast(ds.Tables("Battery"), FastwareSQL.BatteryDataTable)
        Catch e As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Fills the Battery table of ds through dbc. When the filled rows break a table constraint,
    ''' the rethrown message carries the RowError of the table's first row.
    ''' </summary>
    Private Sub LoadBattery()
        Dim BatteriesAdapter As New BatteryTableAdapter
        BatteriesAdapter.Connection = Me.dbc
        Try
            BatteriesAdapter.Fill(DirectCast(Me.ds.Tables("Battery"), FastwareSQL.BatteryDataTable))
        Catch eCon As System.Data.ConstraintException
            Throw New Exception("Constraint error: " & ds.Battery.Rows(0).RowError)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the batteries for the listed bins into ds.Battery. The first bin is filled directly,
    ''' and each further bin is fetched into its own table and merged in. An empty list throws
    ''' before any query runs.
    ''' </summary>
    Public Sub LoadBatteryBin(ByVal ids As List(Of String))
        Dim BatteriesAdapter As New BatteryTableAdapter
        Dim dt As System.Data.DataTable


        If ids.Count = 0 Then
            Throw New Exception("No IDs selected")
        End If
        BatteriesAdapter.Connection = dbc
        BatteriesAdapter.FillByBIN(DirectCast(Me.ds.Tables("Battery"), FastwareSQL.BatteryDataTable), ids.Item(0).ToString)
        dt = ds.Tables("Battery")
        Dim i As Integer = 1
        Dim x As Integer = 0
        Dim newdt As System.Data.DataTable

        While i < ids.Count
            Try
                newdt = BatteriesAdapter.GetDataByBIN(ids.Item(i).ToString)
                i = i + 1
                dt.Merge(newdt)
                ' AcceptChanges after each merge marks the merged rows as unchanged, so they do
                ' not show as pending inserts.
                dt.AcceptChanges()

            Catch ex As Exception
                Throw New Exception("Battery ID " & ids.Item(i).ToString & " : " & ex.Message)
            End Try
        End While
    End Sub

End Class
