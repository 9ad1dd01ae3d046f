Option Explicit On

Public Class AutoLogGroup
    Public idx As Integer
    Public Description As String
    Public Active As Boolean
    Public StatusEmail As String        ' email address to send status reports to
    Public LogEmail As String           ' email address to send log updates to

    ' collection options
    Public CollectionType As Collection 'fixed or periodic
        Public CollectPeriod As TimeSpan
        Public CollectDayOfWeek As DayOfWeek    ' day to collect on if collection type is fixed
        Public CollectTimeOfDay As Date         ' time to collect on (1/1/2000 hh:mm:00) if fixed
    Public RetryPeriod As TimeSpan      ' how long to wait before re-trying
    Public RetryWhenConnected As Boolean

    ' collection group includes 1 to n devices
    Public Devices As List(Of Device)

    Public Class Device
        Public idx As Integer           ' index into dbo.Device table
        Public Name As String
        Public Address As String        ' serial number or IP address
        Public LastTransfer As DateTime = DateTime.MinValue
        Public NextTransfer As DateTime = DateTime.MinValue
        Public InError As Boolean = False

        Public Sub New(ByVal DeviceIndex As Integer, ByVal DeviceName As String, ByVal DeviceAddress As String)
            idx = DeviceIndex
            Name = DeviceName
            Address = DeviceAddress
        End Sub

    End Class

    Public Enum Collection
        Fixed = 0
        Periodic = 1
    End Enum

    Public ReadOnly Property CollectionString() As String
        Get
            Dim result As String = String.Empty
            If CollectionType = Collection.Fixed Then
                result = CollectDayOfWeek.ToString & " at " & CollectTimeOfDay.ToShortTimeString
            Else
                result = "Every "
                ' Days picks the unit, but the number shown is the total: 36 hours gives "Every
                ' 1.5 Day(s)" and 90 minutes gives "Every 1.5 Hour(s)".
                If CollectPeriod.Days > 0 Then
                    result &= CollectPeriod.TotalDays.ToString & " Day(s)"
                Else
                    result &= CollectPeriod.TotalHours.ToString & " Hour(s)"
                End If
            End If
            Return result
        End Get
    End Property

    Public ReadOnly Property DevicesString() As String
        Get
            Dim result As String = String.Empty
            ' Devices must be assigned before this is read, or the loop throws; an empty list
            ' gives an empty string.
            For Each dvc As Device In Devices
                result &= dvc.Name
                If Devices.IndexOf(dvc) < Devices.Count - 1 Then
                    result &= ", "
                End If
            Next
            Return result
        End Get
    End Property
End Class
