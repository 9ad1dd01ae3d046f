' Keeps the tallies for merging a log file into the database and holds the state for that merge.
' DatabaseMergeStatus counts events in private counters. Each counter is raised only through its
' own method and read through a matching read-only property. The same object also carries the
' file, time, log type and charger details for the run. DatabaseMerge is built from a database
' name and holds the OleDb connection, adapters, datasets, commands and collections used by the
' merge. It also keeps duplicate counters that decide CleanDatabase, and small helpers that build
' string keys for batteries, chargers and rows.
Option Explicit On
Option Strict On

Imports JALNOTIA.Communications
Imports System.Data.OleDb
Imports Microsoft.VisualBasic


#Region "Merge Summary"
''' <summary>
''' Two public counters that start at zero. Nothing here checks or changes them.
''' </summary>
Public Class BatteryMergeStatus
    Public recs As Integer = 0
    Public recsAdded As Integer = 0
End Class
''' <summary>
''' Counters only go up. To start again from zero, a new instance is needed.
''' </summary>
Public Class DatabaseMergeStatus
    Private rMerged As Integer
    Private rSkipped As Integer
    Private rInFile As Integer
    Private rWithBadFormat As Integer
    Private rBatteryAdded As Integer
    Private rChargerAdded As Integer
    Private rBatterySkipped As Integer
    Private rChargerSkipped As Integer
    Public FileName As String
    Public MergeTime As Date
    Public MergeDatabase As String
    Public LogType As Settings.LogFileType
    Public ChargerInfo As ChargerHeader
    Public ChargeLog As ChargerLog
    Public BDXCfg As BDXrConfig
    Public prtRecs As Queue
    Public Sub RecordFound()
        rInFile += 1
    End Sub
    Public Sub RecordBadFormat()
        rWithBadFormat += 1
    End Sub
    Public Sub RecordAdded()
        rMerged += 1
    End Sub
    Public Sub RecordSkipped()
        rSkipped += 1
    End Sub
    Public Sub ChargerAdded()
        rChargerAdded += 1
    End Sub
    Public Sub BatteryAdded()
        rBatteryAdded += 1
    End Sub
    Public Sub BatterySkipped()
        rBatterySkipped += 1
    End Sub
    Public Sub ChargerSkipped()
        rChargerSkipped += 1
    End Sub
    ' Total records in file.
    Public ReadOnly Property RecordsInFile() As Integer
        Get
            Return rInFile
        End Get
    End Property
    ' Total records with bad format data
    Public ReadOnly Property RecordsWithBadFormat() As Integer
        Get
            Return rWithBadFormat
        End Get
    End Property
    ' Total Records added to the database
    Public ReadOnly Property RecordsMerged() As Integer
        Get
            Return rMerged
        End Get
    End Property
    ' Total Records skipped due to duplicate data already in the database.
    Public ReadOnly Property RecordsSkipped() As Integer
        Get
            Return rSkipped
        End Get
    End Property
    ' Number of Charger headers added to the charger database
    Public ReadOnly Property ChargersAdded() As Integer
        Get
            Return rChargerAdded
        End Get
    End Property
    ' Number of Batteries added to the database
    Public ReadOnly Property BatteriesAdded() As Integer
        Get
            Return rBatteryAdded
        End Get
    End Property
    ' Number of Charger headers skipped due to duplicate data.  
    Public ReadOnly Property ChargersSkipped() As Integer
        Get
            Return rChargerSkipped
        End Get
    End Property
    ' Number of Batteries skipped due to duplicate data
    Public ReadOnly Property BatteriesSkipped() As Integer
        Get
            Return rBatterySkipped
        End Get
    End Property

End Class
#End Region

Public Class DatabaseMerge
    Private DBConnection As OleDbConnection = Nothing
    Private DatabaseName As String = ""

    Private DBMaxDataAdapter As OleDbDataAdapter
    Private DBBattAdapter As OleDbDataAdapter
    Private DBChargerAdapter As OleDbDataAdapter
    Private DBSetMaxData As New DataSet
    Private DBSetBattData As New DataSet
    Private DBSetChargerData As New DataSet

    Private insChargerBattCommand As OleDbCommand
    Private insBDXBattCommand As OleDbCommand
    Private insChargerChargerCommand As OleDbCommand
    Private updBDXBattCommand As OleDbCommand

    Private insChargerDataCommand As OleDbCommand
    Private updChargerDataCommand As OleDbCommand
    Private insBDXDataCommand As OleDbCommand
    Private updBDXDataCommand As OleDbCommand

    Private recordsAdded As Collection
    Private recordKey As Collection
    Private batteriesAdded As Collection
    Private chargersAdded As Collection

    ''' <summary>
    ''' Stays Nothing until a caller assigns it.
    ''' </summary>
    Public fms As DatabaseMergeStatus = Nothing

    Public dupChargeRecords As Integer = 0
    Public dupChargers As Integer = 0
    Public dupBatteries As Integer = 0

    ''' <summary>
    ''' Is False when any of the three duplicate counters is above zero. For example, dupBatteries =
    ''' 1 gives False even if the other two are 0.
    ''' </summary>
    Public ReadOnly Property CleanDatabase() As Boolean
        Get
            If (dupChargeRecords > 0) Or (dupBatteries > 0) Or (dupChargers > 0) Then Return False
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Only stores the name. DBConnection stays Nothing, so nothing is opened here.
    ''' </summary>
    Public Sub New(ByVal dbn As String)
        DatabaseName = dbn
    End Sub

    ''' <summary>
    ''' Fills cinfo in place from the header text. The return value is whatever cinfo reports
    ''' through HeaderRecUsed after loading.
    ''' </summary>
    Private Function ParseFirstChargerRecord(ByVal rec As String, ByVal cinfo As ChargerHeader, ByVal clf As ChargerLogFormat) As Boolean

        ' Load the current charger information for this batch into the database.
        cinfo.LoadFromHeader(rec)
        Return cinfo.HeaderRecUsed

    End Function


    ''' <summary>
    ''' The key is the battery ID followed by the serial number. For example, "A1" and "123" give
    ''' "A1123". If an exception occurs, a string of 20 spaces is returned instead.
    ''' </summary>
    Private Function MakeBatteryKey(ByVal bin As String, ByVal bsn As String) As String
        Try
            Dim key As String
            key = bin
            key &= bsn
            Return key
        Catch ex As Exception
            Return "                    "
        End Try
    End Function
    ''' <summary>
    ''' Returns the charger ID unchanged. If an exception occurs, it returns 10 spaces.
    ''' </summary>
    Private Function MakeChargerKey(ByVal cid As String) As String
        Try
            Dim key As String = cid
            Return key
        Catch ex As Exception
            Return "          "
        End Try
    End Function

    ''' <summary>
    ''' Needs an "idx" column in the row. CStr throws if that column holds DBNull.
    ''' </summary>
    Private Function MakeKey(ByVal drow As DataRow) As String

        Dim key As String = CStr(drow("idx"))

        Return key
    End Function

End Class
