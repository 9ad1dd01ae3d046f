' Holds one device record, identified by ID and the database name DBName, whose type is either
' battery or charger. Further records are chained through nextInstance and appended with
' AddInstance. The shared key builders add the same suffix that marks a record's type.
Option Explicit On
Option Strict On

Public Class DeviceRecord
    Public ID As String = String.Empty
    Public DBName As String = String.Empty
    ''' <summary>
    ''' Next record in a singly linked chain; Nothing marks its end.
    ''' </summary>
    Public nextInstance As DeviceRecord = Nothing

    Private dvctype As String = String.Empty
    Public ReadOnly Property DeviceType() As String
        Get
            Return dvctype
        End Get
    End Property

    ''' <summary>
    ''' A new record has an empty type, so it is neither battery nor charger until one of the
    ''' setters runs.
    ''' </summary>
    Public Property IsBattery() As Boolean
        Get
            If dvctype = BATTERYSUFFIX Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            dvctype = BATTERYSUFFIX
        End Set
    End Property
    Public Property IsCharger() As Boolean
        Get
            If dvctype = CHARGERSUFFIX Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            dvctype = CHARGERSUFFIX
        End Set
    End Property

    Private Const BATTERYSUFFIX As String = "_BAT"
    Private Const CHARGERSUFFIX As String = "_CHG"

    ''' <summary>
    ''' Recurses to the last record and attaches dvc there, so records stay in the order they were
    ''' added.
    ''' </summary>
    Public Sub AddInstance(ByVal dvc As DeviceRecord)
        If nextInstance Is Nothing Then
            nextInstance = dvc
        Else
            nextInstance.AddInstance(dvc)
        End If
    End Sub

    ''' <summary>
    ''' For example bin "123" gives "123_BAT".
    ''' </summary>
    Public Shared ReadOnly Property BatteryKey(ByVal bin As String) As String
        Get
            Return bin & BATTERYSUFFIX
        End Get
    End Property

    Public Shared ReadOnly Property ChargerKey(ByVal bin As String) As String
        Get
            Return bin & CHARGERSUFFIX
        End Get
    End Property

    Public Shared Function NewBattery(ByVal dvc As String, ByVal db As String) As DeviceRecord
        Dim nr As New DeviceRecord(dvc, db)
        nr.IsBattery = True
        Return nr
    End Function

    Public Shared Function NewCharger(ByVal dvc As String, ByVal db As String) As DeviceRecord
        Dim nr As New DeviceRecord(dvc, db)
        nr.IsCharger = True
        Return nr
    End Function

    Public Sub New(ByVal dvc As String, ByVal db As String)
        ID = dvc
        DBName = db
    End Sub


End Class
