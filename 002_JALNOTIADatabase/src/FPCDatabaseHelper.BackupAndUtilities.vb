Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports JALNOTIA.Settings
Imports System.IO
Imports System.Security
Imports System.Security.Permissions


Partial Public Class FPCDatabaseHelper

#Region "BackupdatabasS"
    ''' <summary>
    ''' Backup a database to a backup file named backupFN
    ''' in the default backup files directory.
    ''' For example: MPMDB_20100211_104212.bak
    ''' </summary>
    ''' <param name="stgs">Database server, username and password</param>
    ''' <param name="dbName">Database name</param>
    ''' <param name="backupFN">Backup file name</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function BackupDatabase(ByVal stgs As JALNOTIA.Settings.DataManagerSettings, ByVal dbName As String, ByVal backupFN As String) As Boolean
        Dim sqlCmd As New SqlCommand
        Dim sqlCnn As SqlConnection
        Dim queueCmds As Queue

        Try
            sqlCnn = GetDBConnection(dbName, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
            sqlCnn.Open()
            sqlCmd.Connection = sqlCnn

            ' backupFN is joined with a backslash, so it should be a bare file name.
            backupFN = JALNOTIA.Settings.DataManagerSettings.DefaultBackupFilesPath & "\" & backupFN
            queueCmds = CustomizeBackupCommands(dbName, backupFN, Date.Now)
            ' A Nothing queue means no backup commands could be built, which is treated as a
            ' failure.
            If queueCmds Is Nothing Then
                Throw New Exception(My.Resources.MSG_DBBackup_1)
            Else
                ' The commands run in queue order on this one open connection.
                Do While queueCmds.Count > 0
                    sqlCmd.CommandText = queueCmds.Dequeue()
                    sqlCmd.ExecuteNonQuery()
                Loop
            End If
            sqlCnn.Close()
        Catch ex As Exception
            If sqlCnn IsNot Nothing Then sqlCnn.Close()
            ' Every failure is rethrown with the MSG_DBBackup_2 prefix, so this function never
            ' returns False.
            Throw New Exception(My.Resources.MSG_DBBackup_2 & ex.Message)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' This action needs an Administrator to allow the program to
    ''' grant full permission on the path of the backup file.
    ''' </summary>
    ''' <param name="stgs"></param>
    ''' <param name="fn">Full backup file of Database</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GrantFileAccess(ByVal stgs As JALNOTIA.Settings.DataManagerSettings, ByVal fn As String) As Boolean
        Dim sqlCmd As New SqlCommand
        Dim sqlCnn As SqlConnection
        Dim queueCmds As Queue

        Try
            sqlCnn = GetMasterConnection(stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
            sqlCnn.Open()
            sqlCmd.Connection = sqlCnn

            ' Access is granted to the Windows user running the program.
            queueCmds = CustomizeGrantAccessCommands(fn, Environment.UserName)
            If queueCmds Is Nothing Then
                Throw New Exception(My.Resources.MSG_DBBackup_1)
            Else
                Do While queueCmds.Count > 0
                    sqlCmd.CommandText = queueCmds.Dequeue()
                    sqlCmd.ExecuteNonQuery()
                Loop
            End If
            sqlCnn.Close()
        Catch ex As Exception
            If sqlCnn IsNot Nothing Then sqlCnn.Close()
            Throw New Exception(My.Resources.MSG_DBBackup_2 & ex.Message)
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Check existent Database and specific Table by string of Database name and Table name 
    ''' This function used to check which database includes the table in Upgrading database
    ''' </summary>
    ''' <param name="tableName">As string</param>
    ''' <param name="dbName">As string</param>
    ''' <returns>Boolean</returns>
    ''' <remarks>
    ''' Parameter passing in here:
    ''' table name: and database of them default should be EventLogTable, MPMDB
    ''' </remarks>
    Public Shared Function CheckSpecificDBandTable(tableName As String, dbName As String) As Boolean
        Dim sqlQuery As String
        Dim stgs As DataManagerSettings = DataManagerSettings.LoadSettings()
        ' Single quotes are doubled so the name stays inside the SQL string literal.
        sqlQuery = "SELECT TOP 1 1 FROM sys.databases WHERE UPPER(name) = '" & Replace(dbName, "'", "''") & "';"
        ' When the database is not found, the function ends without a Return and so yields
        ' False.
        If SqlCmdScalarExecute(sqlQuery, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword) Then
            sqlQuery = "USE [" & QuoteDbName(dbName) & "] SELECT TOP 1 1 FROM sys.tables WHERE UPPER(name) = '" & Replace(tableName, "'", "''") & "';"
            Return SqlCmdScalarExecute(sqlQuery, stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)
        End If
    End Function

    ''' <summary>
    ''' Runs a one-value query on the master database of the server and tells whether it returned
    ''' a value. A failed connection or query counts as no value.
    ''' </summary>
    Private Shared Function SqlCmdScalarExecute(ByVal sqlQuery As String, ByVal dbs As String, ByVal dbu As String, ByVal dbp As String) As Boolean
        Try
            Dim sqlCnn As SqlConnection = GetMasterConnection(dbs, dbu, dbp)
            sqlCnn.Open()
            Dim sqlCmd As New SqlCommand(sqlQuery, sqlCnn)
            SqlCmdScalarExecute = sqlCmd.ExecuteScalar() IsNot Nothing
            sqlCnn.Close()
        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region

    Public Shared Function NormalizeShiftTimeToMinutes(ByVal shiftTime As Date) As Integer
        Dim shiftBaseDate As Date = New Date(1958, 1, 17)
        Dim ts As TimeSpan

        ' Shift times are kept on 17 Jan 1958; a time on the next day gives 1440 or more.
        ts = shiftTime.Subtract(shiftBaseDate)
        If ts.TotalMinutes < 0 Then
            Return -1
        Else
            Return CInt(ts.TotalMinutes)
        End If
    End Function

    Public Shared Function IsTimeinShiftRange(ByVal testTime As Integer, ByVal startTime As Integer, ByVal endTime As Integer)
        If testTime < startTime Then
            ' A shift that crosses midnight has an end time above 1440. A test time earlier
            ' than the start is then moved one day forward. For example, start 1320 (22:00),
            ' end 1800 (06:00 next day), test 300 (05:00): 300 + 1440 = 1740, which is within
            ' 1800.
            If (endTime > 1440) AndAlso (testTime + 1440 >= startTime) AndAlso (testTime + 1440 <= endTime) Then
                Return True
            Else
                Return False
            End If
        Else
            ' The test time is at or after the start here, and both ends of the range count as
            ' inside.
            If testTime <= endTime Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

End Class
