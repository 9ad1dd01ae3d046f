' Maintains SQL Server databases that hold charger and battery records: it checks whether a
' database is attached, deletes one by running a script, reads date ranges and ID lists, and
' deletes, renames or merges charger and battery data. Every data method opens a connection to
' master and prefixes each statement with USE and the bracketed database name, so one connection
' can work on any database. QuoteDbName escapes that name before it is spliced into the SQL. Each
' connection is opened, used and closed inside the same call, so nothing is shared between calls.
' Most methods return False or an empty or partial result on any exception rather than throwing.
Imports System
Imports System.Data.SqlClient
Imports System.Collections
Imports JALNOTIA.CommUtils
Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.IO

Partial Public Class FPCDatabaseHelper

    ''' <summary>
    ''' Reads scripts\&lt;cmdfile&gt; under the application folder and splits it into batches at
    ''' lines that are exactly GO in any case, with no surrounding spaces. Lines in a batch are
    ''' joined with single spaces. Each enabled placeholder is replaced in that batch. For example,
    ''' lines "CREATE DATABASE --DBNAME--" and "go" with usedbn set and dbn "Site1" give one
    ''' command, "CREATE DATABASE Site1 ". Returns Nothing if the file cannot be read.
    ''' </summary>
    Private Shared Function CustomizeDBCommands(ByVal dbp As String, ByVal usedbp As Boolean, _
            ByVal dbn As String, ByVal usedbn As Boolean, _
            ByVal fnmdf As String, ByVal usefnmdf As Boolean, _
            ByVal fnldf As String, ByVal usefnldf As Boolean, _
            ByVal cmdfile As String) As Queue
        Dim cmds As New Queue
        Dim rcs As Queue
        rcs = New Queue()
        Try
            ' read file
            Dim rf As StreamReader = New StreamReader(GetAppDir() + "\scripts\" + cmdfile)
            While (Not rf.EndOfStream)
                rcs.Enqueue(rf.ReadLine())
            End While
            rf.Close()
            ' format text
            Dim dc As String = ""
            Dim d As String = ""
            ' Lines after the last GO never reach a GO test, so they are dropped and not enqueued.
            While rcs.Count > 0
                d = rcs.Dequeue
                If d.ToUpper = "GO" Then
                    ' Consecutive GO lines, or a GO at the top of the file, produce no empty
                    ' command because dc is still blank.
                    If dc <> "" Then
                        ' Placeholders are plain text replacements with no quoting, so the values
                        ' are inserted into the SQL exactly as given.
                        If usedbn Then dc = dc.Replace("--DBNAME--", dbn)
                        If usedbp Then dc = dc.Replace("--DBPATH--", dbp)
                        If usefnmdf Then dc = dc.Replace("--FNAMEMDF--", fnmdf)
                        If usefnldf Then dc = dc.Replace("--FNAMELDF--", fnldf)
                        cmds.Enqueue(dc)
                        dc = ""
                    End If
                Else
                    dc = dc + d + " "
                End If
            End While
            Return cmds

        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    ' escape a database name for use inside [ ]
    Private Shared Function QuoteDbName(ByVal dbn As String) As String
        ' A Nothing name becomes an empty string, and each ] is doubled so the name cannot close
        ' the brackets early. For example, "a]b" becomes "a]]b", which is used as [a]]b].
        Return If(dbn, "").Replace("]", "]]")
    End Function

    ''' <summary>
    ''' Strips the folder from a full path and cuts the name at the first ".SDF", or failing that
    ''' the first ".FXA", compared case-insensitively. For example, "C:\data\Site1.sdf" gives
    ''' "Site1" and "x.fxa.bak" gives "x". Other extensions are kept. A Nothing argument throws on
    ''' LastIndexOf, which is caught, and "" is returned.
    ''' </summary>
    Public Shared Function GetName(ByVal fn As String) As String
        Dim ipos As Integer
        Dim fname As String = ""

        Try
            ipos = fn.LastIndexOf("\")
            If ipos = -1 Then
                fname = fn
            Else
                ' Takes everything after the last backslash. A path ending in "\" yields an empty
                ' name.
                fname = fn.Substring(ipos + 1, fn.Length - (ipos + 1))
            End If
            Dim ffname As String = fname.ToUpper
            ' The search runs on an upper-cased copy, but the cut is applied to the original
            ' fname, so the name keeps its case.
            ipos = ffname.IndexOf(".SDF")
            If ipos = -1 Then
                ipos = ffname.IndexOf(".FXA")
            End If

            If ipos <> -1 Then
                fname = fname.Substring(0, ipos)
            End If
        Catch ex As Exception
            Return ""
        End Try

        Return fname
    End Function

    ''' <summary>
    ''' Returns the folder part including its trailing backslash. For example, "C:\data\Site1.sdf"
    ''' gives "C:\data\". A bare file name gives "", and Nothing is caught and also gives "".
    ''' </summary>
    Public Shared Function GetPath(ByVal fn As String) As String
        Dim ipos As Integer
        Dim fpath As String

        Try
            ipos = fn.LastIndexOf("\")
            If ipos = -1 Then
                fpath = ""
            Else
                fpath = fn.Substring(0, ipos + 1)
            End If

        Catch ex As Exception
            Return ""
        End Try

        Return fpath
    End Function

    ''' <summary>
    ''' Expects path to end with a separator, as GetPath returns it. For example, "C:\data\" and
    ''' "Site1" give "C:\data\Site1.mdf".
    ''' </summary>
    Public Shared Function fulldbname(ByVal path As String, ByVal name As String) As String
        Return path & name & ".mdf"
    End Function

    ''' <summary>
    ''' Follows the same convention as fulldbname, so "C:\data\" and "Site1" give
    ''' "C:\data\Site1_log.ldf".
    ''' </summary>
    Public Shared Function fulldblogname(ByVal path As String, ByVal name As String) As String
        Return path & name & "_log.ldf"
    End Function

    ''' <summary>
    ''' Takes the database name from the file name through GetName, so "C:\data\Site1.sdf" is
    ''' checked as "Site1". It looks for that name in sys.databases.
    ''' </summary>
    Public Shared Function IsDBAttached(ByVal fullname As String, ByVal stgs As Settings.DataManagerSettings) As Boolean
        Dim qrystring As String
        Dim db As String
        Dim dbc As SqlConnection

        Dim rdr As SqlDataReader
        Dim attached As Boolean = False
        Dim path As String

        path = GetPath(fullname)
        db = GetName(fullname)

        dbc = GetMasterConnection(stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)

        ' Open sits outside the Try blocks, so a failure to connect propagates to the caller
        ' instead of returning False.
        dbc.Open()

        qrystring = "select * from sys.databases where name = @name"
        Dim dbcomm = New SqlCommand(qrystring, dbc)
        dbcomm.Parameters.AddWithValue("@name", If(db, ""))

        ' Any failure while running the query is swallowed, and the result stays False.
        Try
            rdr = dbcomm.ExecuteReader()

            If rdr.HasRows Then
                attached = True
            End If

        Catch ex As Exception
        End Try

        Try
            dbc.Close()
        Catch ex As Exception

        End Try


        Return attached
    End Function

    ''' <summary>
    ''' Builds a master connection from explicit server, user and password values. It then shares
    ''' the script-driven delete with the settings-based overload.
    ''' </summary>
    Public Shared Function DeleteDatabase(ByVal dbn As String, ByVal dbs As String, ByVal dbu As String, ByVal dbp As String) As Boolean
        Dim MasterDC As SqlConnection

        MasterDC = GetMasterConnection(dbs, dbu, dbp)

        Return DeleteDatabase(MasterDC, dbn)
    End Function

    ''' <summary>
    ''' Does the same as the other public overload, but takes server credentials from the settings
    ''' object.
    ''' </summary>
    Public Shared Function DeleteDatabase(ByVal dbn As String, ByVal stgs As Settings.DataManagerSettings) As Boolean
        Dim MasterDC As SqlConnection

        MasterDC = GetMasterConnection(stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)

        Return DeleteDatabase(MasterDC, dbn)
    End Function

    ''' <summary>
    ''' Runs the batches built from dbdelete.sql one after another on the open master connection, in
    ''' file order. A Nothing queue makes cmds.Count throw, which is caught, and False is returned.
    ''' Any batch that fails stops the rest and also returns False.
    ''' </summary>
    Private Shared Function DeleteDatabase(ByVal dbc As SqlConnection, ByVal dbn As String) As Boolean
        Dim dbcomm = New SqlCommand()
        Dim cmds As Queue

        Try

            dbc.Open()
            cmds = CustomizeDBCommands("", dbn, "dbdelete.sql")
            dbcomm.Connection = dbc

            While cmds.Count > 0
                dbcomm.CommandText = cmds.Dequeue
                dbcomm.ExecuteNonQuery()
            End While

            ' Empties the connection pools, so later connections are opened fresh instead of
            ' reusing pooled ones from before the delete.
            SqlConnection.ClearAllPools()
            dbc.Close()

        Catch ex As Exception
            dbc.Close()
            Return False
        End Try

        Return True
    End Function

#Region "Get Data"

    ' make a series of connections to the master database, and to the selected database for data retrieval

    Public Shared Function MaxDataDates(ByRef StartDate As Date, ByRef EndDate As Date, ByVal dbn As String, ByVal stgs As Settings.DataManagerSettings) As Boolean
        Dim DC As SqlConnection
        Dim rdr As SqlDataReader

        ' make a connection to the selected database for data retrieval
        DC = GetDBConnection("master", stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)

        ' Returns False and leaves both dates as Nothing (Date.MinValue) when anything fails. An
        ' empty MaxData gives a NULL MIN, and converting that to Date throws, so it ends here too.
        Try
            StartDate = Nothing
            EndDate = Nothing
            DC.Open()
            Dim dbcomm As New SqlCommand()
            dbcomm.Connection = DC

            ' get earliest date that data was received
            dbcomm.CommandText = "USE [" & QuoteDbName(dbn) & "] select MIN(cd) from MaxData"
            ' MIN and MAX are run as two separate reads on the same connection. The first reader
            ' must be closed before the second ExecuteReader can run.
            rdr = dbcomm.ExecuteReader()
            If rdr.Read() Then
                StartDate = rdr(0)
            End If
            rdr.Close()

            ' get latest date that data was received
            dbcomm.CommandText = "USE [" & QuoteDbName(dbn) & "] select MAX(cd) from MaxData"
            rdr = dbcomm.ExecuteReader()
            If rdr.Read() Then
                EndDate = rdr(0)
            End If

            DC.Close()

            ' Nothing for a Date is Date.MinValue, so this only catches a start date that was
            ' never set.
            If StartDate = Nothing Then
                Return False
            End If

        Catch ex As Exception
            DC.Close()
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Works like MaxDataDates, but only counts MaxData rows whose cid matches. A charger with no
    ''' rows yields a NULL MIN, which throws on conversion, and False is returned.
    ''' </summary>
    Public Shared Function ChargerDataDates(ByRef StartDate As Date, ByRef EndDate As Date, ByVal dbn As String, ByVal cid As String, ByVal stgs As Settings.DataManagerSettings) As Boolean
        Dim DC As SqlConnection
        Dim rdr As SqlDataReader
        Dim cmd As SqlCommand

        ' make a connection to the selected database for data retrieval
        DC = GetDBConnection("master", stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)

        Try
            StartDate = Nothing
            EndDate = Nothing
            DC.Open()
            cmd = New SqlCommand()
            cmd.Connection = DC
            ' The parameter is added once and reused by both queries, because only CommandText
            ' changes between them.
            cmd.Parameters.AddWithValue("@cid", If(cid, ""))

            ' get earliest date that data was received from this charger
            cmd.CommandText = "USE [" & QuoteDbName(dbn) & "] select MIN(cd) from MaxData where cid = @cid"
            rdr = cmd.ExecuteReader()
            If rdr.Read() Then
                StartDate = rdr(0)
            End If
            rdr.Close()

            ' get latest date that data was received from this charger
            cmd.CommandText = "USE [" & QuoteDbName(dbn) & "] select MAX(cd) from MaxData where cid = @cid"
            rdr = cmd.ExecuteReader()
            If rdr.Read() Then
                EndDate = rdr(0)
            End If

            DC.Close()

            If StartDate = Nothing Then
                Return False
            End If

        Catch ex As Exception
            DC.Close()
            Return False
        End Try

        Return True

    End Function

    ' This function searches the database for data from a given battery
    ' returns date range, battery serial number, tag, and description

    Public Shared Function BatteryDataDates(ByRef StartDate As Date, ByRef EndDate As Date, ByRef Bsn As String, ByRef tag As String, ByRef desc As String, ByVal dbn As String, ByVal bin As String, ByVal stgs As Settings.DataManagerSettings) As Boolean
        ' Gets the battery's MaxData date range as the other date methods do, then looks up bsn,
        ' tagname and longname from Battery. The range decides the result. The Battery lookup
        ' cannot make the method fail.
        Dim DC As SqlConnection
        Dim rdr As SqlDataReader
        Dim cmd As SqlCommand

        ' make a connection to the selected database for data retrieval
        DC = GetDBConnection("master", stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)

        Try
            StartDate = Nothing
            EndDate = Nothing
            DC.Open()
            cmd = New SqlCommand()
            cmd.Connection = DC
            ' A single @bin parameter serves all three queries on this command.
            cmd.Parameters.AddWithValue("@bin", If(bin, ""))

            ' get earliest date that data was received from this battery
            cmd.CommandText = "USE [" & QuoteDbName(dbn) & "] select MIN(cd) from MaxData where bin = @bin"
            rdr = cmd.ExecuteReader()
            If rdr.Read() Then
                StartDate = rdr(0)
            End If
            rdr.Close()

            ' get latest date that data was received from this battery
            cmd.CommandText = "USE [" & QuoteDbName(dbn) & "] select MAX(cd) from MaxData where bin = @bin"
            rdr = cmd.ExecuteReader()
            If rdr.Read() Then
                EndDate = rdr(0)
            End If
            rdr.Close()

            ' The nested Try keeps a failed Battery lookup, such as a NULL column that cannot
            ' convert to String, from discarding dates already read.
            Try
                cmd.CommandText = "USE [" & QuoteDbName(dbn) & "] select bsn, tagname, longname from Battery where bin = @bin"
                rdr = cmd.ExecuteReader()
                ' When no Battery row matches, Bsn, tag and desc keep whatever values the caller
                ' passed in. They are reset only in the catch.
                If rdr.Read() Then
                    Bsn = rdr(0)
                    tag = rdr(1)
                    desc = rdr(2)
                End If
            Catch ex As Exception
                Bsn = String.Empty
                tag = String.Empty
                desc = String.Empty
            End Try

            DC.Close()

            If StartDate = Nothing Then
                Return False
            End If

        Catch ex As Exception
            DC.Close()
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Returns every cid in the Charger table in reader order. On an error it returns whatever was
    ''' collected before the failure, so an empty list can mean either no chargers or no access.
    ''' </summary>
    Public Shared Function DbChargers(ByVal dbn As String, ByVal stgs As Settings.DataManagerSettings) As List(Of String)
        Dim chargers As New List(Of String)
        Dim DC As SqlConnection
        Dim rdr As SqlDataReader
        Dim cmd As SqlCommand

        ' make a connection to the selected database for data retrieval
        DC = GetDBConnection("master", stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)

        Try
            DC.Open()
            cmd = New SqlCommand()
            cmd.Connection = DC

            ' get the list of chargers
            cmd.CommandText = "USE [" & QuoteDbName(dbn) & "] select cid from Charger"
            rdr = cmd.ExecuteReader()
            While rdr.Read()
                chargers.Add(rdr(0))
            End While

            rdr.Close()
            DC.Close()

        Catch ex As Exception
            DC.Close()
            Return chargers
        End Try

        Return chargers

    End Function

    ''' <summary>
    ''' Returns every bin in the Battery table in reader order. Like DbChargers, a failure part-way
    ''' returns the partial list instead of signalling an error.
    ''' </summary>
    Public Shared Function DbBatteries(ByVal dbn As String, ByVal stgs As Settings.DataManagerSettings) As List(Of String)
        Dim batteries As New List(Of String)
        Dim DC As SqlConnection
        Dim rdr As SqlDataReader
        Dim cmd As SqlCommand

        ' make a connection to the selected database for data retrieval
        DC = GetDBConnection("master", stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)

        Try
            DC.Open()
            cmd = New SqlCommand()
            cmd.Connection = DC

            ' get the list of batteries
            cmd.CommandText = "USE [" & QuoteDbName(dbn) & "] select bin from Battery"
            rdr = cmd.ExecuteReader()
            While rdr.Read()
                batteries.Add(rdr(0))
            End While

            rdr.Close()
            DC.Close()

        Catch ex As Exception
            DC.Close()
            Return batteries
        End Try

        Return batteries

    End Function

#End Region

#Region "Trim Data"

    Public Shared Function TrimDbData(ByVal dbn As String, ByVal StartDate As DateTime, ByVal EndDate As DateTime, ByVal Outside As Boolean, ByVal stgs As Settings.DataManagerSettings) As Boolean
        Dim DC As SqlConnection
        Dim cmd As SqlCommand
        Dim EndDateString As String
        Dim StartDateString As String

        DC = GetDBConnection("master", stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)

        Try
            DC.Open()
            cmd = New SqlCommand()
            cmd.Connection = DC

            ' Only the date part is kept, so any time of day on StartDate becomes that day's
            ' midnight in the comparison.
            StartDateString = StartDate.ToString("yyyy-MM-dd")
            ' Appending 23:59:59 stretches the end bound to the last whole second of EndDate's
            ' day.
            EndDateString = EndDate.ToString("yyyy-MM-dd") + " 23:59:59"

            ' With Outside set, rows before the start day or after the end day's 23:59:59 are
            ' deleted, which keeps the whole range inclusive. Without it, rows from the start
            ' day's midnight up to, but not including, the end day's 23:59:59 are deleted.
            If Outside Then
                ' The dates are inserted as 'yyyy-MM-dd' literals, not parameters. Only the
                ' database name goes through QuoteDbName.
                cmd.CommandText = "USE [" & QuoteDbName(dbn) & "] delete from MaxData where ((cd < '" & StartDateString & "') or (cd > '" & EndDateString & "'))"
            Else
                cmd.CommandText = "USE [" & QuoteDbName(dbn) & "] delete from MaxData where ((cd >= '" & StartDateString & "') and (cd < '" & EndDateString & "'))"
            End If


            cmd.ExecuteNonQuery()

            DC.Close()

        Catch ex As Exception
            DC.Close()
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Deletes the charger from Charger, ExceptionLog and MaxData in that order as three separate
    ''' statements. A failure part-way leaves the earlier deletes done and returns False.
    ''' </summary>
    Public Shared Function RemoveCharger(ByVal dbn As String, ByVal cid As String, ByVal stgs As Settings.DataManagerSettings) As Boolean
        Dim DC As SqlConnection
        Dim cmd As SqlCommand

        DC = GetDBConnection("master", stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)

        Try
            DC.Open()
            cmd = New SqlCommand()
            cmd.Connection = DC
            cmd.Parameters.AddWithValue("@cid", If(cid, ""))

            cmd.CommandText = "USE [" & QuoteDbName(dbn) & "] delete from Charger where cid = @cid"
            cmd.ExecuteNonQuery()

            cmd.CommandText = "USE [" & QuoteDbName(dbn) & "] delete from ExceptionLog where cid = @cid"
            cmd.ExecuteNonQuery()

            cmd.CommandText = "USE [" & QuoteDbName(dbn) & "] delete from MaxData where cid = @cid"
            cmd.ExecuteNonQuery()

            DC.Close()

        Catch ex As Exception
            DC.Close()
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Deletes the battery from Battery, ExceptionLog and MaxData in that order as three
    ''' statements. As in RemoveCharger, a failure stops the sequence and leaves completed deletes
    ''' in place.
    ''' </summary>
    Public Shared Function RemoveBattery(ByVal dbn As String, ByVal bin As String, ByVal stgs As Settings.DataManagerSettings) As Boolean
        Dim DC As SqlConnection
        Dim cmd As SqlCommand

        DC = GetDBConnection("master", stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)

        Try
            DC.Open()
            cmd = New SqlCommand()
            cmd.Connection = DC
            cmd.Parameters.AddWithValue("@bin", If(bin, ""))

            cmd.CommandText = "USE [" & QuoteDbName(dbn) & "] delete from Battery where bin = @bin"
            cmd.ExecuteNonQuery()

            cmd.CommandText = "USE [" & QuoteDbName(dbn) & "] delete from ExceptionLog where bin = @bin"
            cmd.ExecuteNonQuery()

            cmd.CommandText = "USE [" & QuoteDbName(dbn) & "] delete from MaxData where bin = @bin"
            cmd.ExecuteNonQuery()

            DC.Close()

        Catch ex As Exception
            DC.Close()
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Changes cid from oldcid to newcid in Charger, ExceptionLog and MaxData, in that order. Rows
    ''' keep all other values. An oldcid that matches nothing updates zero rows and still returns
    ''' True.
    ''' </summary>
    Public Shared Function RenameCharger(ByVal dbn As String, ByVal oldcid As String, ByVal newcid As String, ByVal stgs As Settings.DataManagerSettings) As Boolean
        Dim DC As SqlConnection
        Dim cmd As SqlCommand

        DC = GetDBConnection("master", stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)

        Try
            DC.Open()
            cmd = New SqlCommand()
            cmd.Connection = DC
            cmd.Parameters.AddWithValue("@newcid", If(newcid, ""))
            cmd.Parameters.AddWithValue("@oldcid", If(oldcid, ""))

            cmd.CommandText = "USE [" & QuoteDbName(dbn) & "] update Charger set cid=@newcid where cid = @oldcid"
            cmd.ExecuteNonQuery()

            cmd.CommandText = "USE [" & QuoteDbName(dbn) & "] update ExceptionLog set cid=@newcid where cid = @oldcid"
            cmd.ExecuteNonQuery()

            cmd.CommandText = "USE [" & QuoteDbName(dbn) & "] update MaxData set cid=@newcid where cid = @oldcid"
            cmd.ExecuteNonQuery()

            DC.Close()

        Catch ex As Exception
            DC.Close()
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Changes bin from oldbin to newbin in Battery, ExceptionLog and MaxData, in that order. Zero
    ''' matching rows still counts as success.
    ''' </summary>
    Public Shared Function RenameBattery(ByVal dbn As String, ByVal oldbin As String, ByVal newbin As String, ByVal stgs As Settings.DataManagerSettings) As Boolean
        Dim DC As SqlConnection
        Dim cmd As SqlCommand

        DC = GetDBConnection("master", stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)

        Try
            DC.Open()
            cmd = New SqlCommand()
            cmd.Connection = DC
            cmd.Parameters.AddWithValue("@newbin", If(newbin, ""))
            cmd.Parameters.AddWithValue("@oldbin", If(oldbin, ""))

            cmd.CommandText = "USE [" & QuoteDbName(dbn) & "] update Battery set bin=@newbin where bin = @oldbin"
            cmd.ExecuteNonQuery()

            cmd.CommandText = "USE [" & QuoteDbName(dbn) & "] update ExceptionLog set bin=@newbin where bin = @oldbin"
            cmd.ExecuteNonQuery()

            cmd.CommandText = "USE [" & QuoteDbName(dbn) & "] update MaxData set bin=@newbin where bin = @oldbin"
            cmd.ExecuteNonQuery()

            DC.Close()

        Catch ex As Exception
            DC.Close()
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Unlike RenameCharger, this drops the old Charger row instead of renaming it. ExceptionLog
    ''' and MaxData rows are moved to newcid, so they join the records of a charger expected to
    ''' already have its own Charger row.
    ''' </summary>
    Public Shared Function MergeCharger(ByVal dbn As String, ByVal oldcid As String, ByVal newcid As String, ByVal stgs As Settings.DataManagerSettings) As Boolean
        Dim oldbins As New List(Of String)
        Dim DC As SqlConnection
        Dim cmd As SqlCommand

        DC = GetDBConnection("master", stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)

        Try
            DC.Open()
            cmd = New SqlCommand()
            cmd.Connection = DC
            cmd.Parameters.AddWithValue("@newcid", If(newcid, ""))
            cmd.Parameters.AddWithValue("@oldcid", If(oldcid, ""))

            ' delete old charger from set
            cmd.CommandText = "USE [" & QuoteDbName(dbn) & "] delete from Charger where cid = @oldcid"
            cmd.ExecuteNonQuery()

            ' The Charger row is deleted before the child rows are reassigned. If these updates
            ' fail, the charger row is already gone and False is returned.
            cmd.CommandText = "USE [" & QuoteDbName(dbn) & "] update ExceptionLog set cid=@newcid where cid = @oldcid"
            cmd.ExecuteNonQuery()

            cmd.CommandText = "USE [" & QuoteDbName(dbn) & "] update MaxData set cid=@newcid where cid = @oldcid"
            cmd.ExecuteNonQuery()

            DC.Close()

        Catch ex As Exception
            DC.Close()
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Removes the oldbin row from Battery and moves its ExceptionLog and MaxData rows to newbin.
    ''' The new battery's own Battery row, if present, is left untouched.
    ''' </summary>
    Public Shared Function MergeBattery(ByVal dbn As String, ByVal oldbin As String, ByVal newbin As String, ByVal stgs As Settings.DataManagerSettings) As Boolean
        Dim DC As SqlConnection
        Dim cmd As SqlCommand

        DC = GetDBConnection("master", stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)

        Try
            DC.Open()
            cmd = New SqlCommand()
            cmd.Connection = DC
            cmd.Parameters.AddWithValue("@newbin", If(newbin, ""))
            cmd.Parameters.AddWithValue("@oldbin", If(oldbin, ""))

            ' delete old battery from set
            cmd.CommandText = "USE [" & QuoteDbName(dbn) & "] delete from Battery where bin = @oldbin"
            cmd.ExecuteNonQuery()

            ' Runs after the Battery delete, so a failure here leaves the old battery row removed
            ' while its log and data rows still carry oldbin.
            cmd.CommandText = "USE [" & QuoteDbName(dbn) & "] update ExceptionLog set bin=@newbin where bin = @oldbin"
            cmd.ExecuteNonQuery()

            cmd.CommandText = "USE [" & QuoteDbName(dbn) & "] update MaxData set bin=@newbin where bin = @oldbin"
            cmd.ExecuteNonQuery()

            DC.Close()

        Catch ex As Exception
            DC.Close()
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Works like TrimDbData, but limits every delete to MaxData rows whose cid matches. The same
    ''' date formatting and Outside rules apply, so other chargers' data is never touched.
    ''' </summary>
    Public Shared Function TrimChargerData(ByVal dbn As String, ByVal cid As String, ByVal StartDate As DateTime, ByVal EndDate As DateTime, ByVal Outside As Boolean, ByVal stgs As Settings.DataManagerSettings) As Boolean
        Dim DC As SqlConnection
        Dim cmd As SqlCommand
        Dim EndDateString As String
        Dim StartDateString As String

        DC = GetDBConnection("master", stgs.SQLDBServer, stgs.SQLUserName, stgs.SQLUserPassword)

        Try
            DC.Open()
            cmd = New SqlCommand()
            cmd.Connection = DC
            cmd.Parameters.AddWithValue("@cid", If(cid, ""))

            StartDateString = StartDate.ToString("yyyy-MM-dd")
            EndDateString = EndDate.ToString("yyyy-MM-dd") + " 23:59:59"

            ' trim off data outside the given date range for a given charger
            If Outside Then
                ' cid is passed as a parameter, while the date bounds are concatenated as text
                ' literals in the same form TrimDbData uses.
                cmd.CommandText = "USE [" & QuoteDbName(dbn) & "] delete from MaxData where cid=@cid and ((cd < '" & StartDateString & "') or (cd > '" & EndDateString & "'))"
            Else
                cmd.CommandText = "USE [" & QuoteDbName(dbn) & "] delete from MaxData where cid=@cid and ((cd >= '" & StartDateString & "') and (cd < '" & EndDateString & "'))"
            End If


            cmd.ExecuteNonQuery()

            DC.Close()

        Catch ex As Exception
            DC.Close()
            Return False
        End Try

        Return True

    End Function

#End Region

End Class
