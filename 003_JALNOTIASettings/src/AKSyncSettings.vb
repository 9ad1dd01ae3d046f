' Holds the data classes that the settings code uses for Bluetooth and Ethernet devices and for
' log files. BTtagItem wraps either a named gateway entry or a discovered BlueTools device and
' service. FileID splits a log file path into display and short names and picks a log type.
' BluetoothDevice, EthernetDevice, DevicePickList and BluetoothGateway are serializable; fields
' marked NonSerialized hold runtime connection state and are left out of serialization. A
' BluetoothGateway groups one EthernetDevice with its charger and battery module lists, and a
' DevicePickList keeps its EthernetDevices unique by Name.
#Region "Bluetooth helper class - BTtagItem"
Public Class BTtagItem
    Public svc As Franson.BlueTools.RemoteService = Nothing
    Public dvc As Franson.BlueTools.RemoteDevice = Nothing
    Public poll As BTPollStatus = BTPollStatus.Unknown
    Public addr As String = "", name As String = ""
    Public Sub New(ByVal nm As String, ByVal ad As String)
        ' The name/address constructor marks the item as a gateway entry, so ToString formats name
        ' and addr and never touches dvc, which stays Nothing here.
        addr = ad : name = nm : gatewayDevice = True
    End Sub
    Public Sub New(ByVal cd As Franson.BlueTools.RemoteDevice, ByVal cs As Franson.BlueTools.RemoteService)
        dvc = cd : svc = cs
    End Sub
    ''' <summary>
    ''' The field initializer runs before either constructor body, so only the name/address
    ''' constructor leaves this True.
    ''' </summary>
    Private gatewayDevice As Boolean = False
    Public ReadOnly Property UsesGateway
        Get
            Return gatewayDevice
        End Get
    End Property
    Public Overrides Function ToString() As String
        ' If a non-gateway item was built with a Nothing device, dvc.ToString throws and the catch
        ' returns an empty string.
        Try
            If gatewayDevice Then
                Return name & " " & addr
            Else
                Return dvc.ToString & " : " & dvc.Address.ToString
            End If
        Catch ex As Exception
            Return ""
        End Try
    End Function
End Class
#End Region

#Region "File naming class helper - FileID"
Public Class FileID
    Public DisplayName As String = "", FileName As String = "", ShortFileName As String = "" : Public OnPDA As Boolean = False : Public PDAFileName As String = "" : Public LogType As LogFileType : Public Selected As Boolean = False
    Public Sub New(ByVal fn As String, ByVal fromPDA As Boolean)
        OnPDA = fromPDA
        If fromPDA Then PDAFileName = fn Else FileName = fn
        ' FileName is overwritten with fn in both cases, so it always holds fn, while PDAFileName
        ' is set only when fromPDA is True.
        FileName = fn : DisplayName = fn
        Try
            ' Example: fn "C:\logs\abc.csv" gives i = 7, ShortFileName "abc.csv", then DisplayName
            ' "C:\logs\abc" and finally "abc". With no backslash, i is -1 and both substrings
            ' start at 0.
            Dim i As Integer = DisplayName.LastIndexOf("\")
            ShortFileName = DisplayName.Substring(i + 1, DisplayName.Length - (i + 1))
            ' Dropping the last four characters assumes a dot plus a three-letter extension; a
            ' name shorter than four characters throws, and the empty catch keeps whatever fields
            ' were set so far.
            DisplayName = fn.Substring(0, fn.Length - 4)
            DisplayName = DisplayName.Substring(i + 1, DisplayName.Length - (i + 1))
            ' The type test runs last, so any earlier exception leaves LogType at its default
            ' value.
            If DataManagerSettings.IsFastLinkFile(fn) Then LogType = LogFileType.BDXr Else LogType = LogFileType.Charger
        Catch ex As Exception

        End Try
    End Sub
    Public Overrides Function ToString() As String
        ' Only BDXr files get a suffix; Charger and any other type show the bare DisplayName.
        Select Case LogType
            Case LogFileType.BDXr : Return DisplayName & " (BDXr)"
            Case LogFileType.Charger : Return DisplayName
            Case Else : Return DisplayName
        End Select
    End Function
End Class
#End Region

<Serializable()>
Public Class BluetoothDevice

    Public DeviceAddress As String
    Public ServiceChannel As Integer
    Public ServiceName As String
    Public DeviceName As String
    Public Active As Boolean
    Public Read As Boolean
    ''' <summary>
    ''' After deserialization Status, V1ProtocolUsed, Poll, RemSvc, RemDvc and RetryCount come back
    ''' at their default values.
    ''' </summary>
    <NonSerialized()>
    Public Status As BluetoothStatus
    Public BatteryID As String
    Public UseGateway As Boolean
    Public CommandPort As Integer
    Public DataPort As Integer
    Public LastRead As Date
    Public LatestData As Date
    <NonSerialized()>
    Public V1ProtocolUsed As Boolean
    <NonSerialized()>
    Public Poll As BTPollStatus
    <NonSerialized()>
    Public RemSvc As Franson.BlueTools.RemoteService
    <NonSerialized()>
    Public RemDvc As Franson.BlueTools.RemoteDevice
    <NonSerialized()>
    Public RetryCount As Integer

    Public ReadOnly Property IsTruckID As Boolean
        Get
            Try
                ' Substring throws when DeviceName is Nothing or shorter than four characters, and
                ' the catch turns that into False; the other prefix tests below behave the same
                ' way.
                If DeviceName.Substring(0, 4).ToUpper = "AWID" Then Return True
            Catch ex As Exception
            End Try
            Return False
        End Get
    End Property
    Public ReadOnly Property IsPowerLogger As Boolean
        Get
            Try
                ' Or evaluates both properties; each one already catches its own exceptions.
                If IsStandardPowerLogger = True Or IsInstrumentPowerLogger = True Then Return True
            Catch ex As Exception
            End Try
            Return False
        End Get
    End Property
    Public ReadOnly Property IsInstrumentPowerLogger As Boolean
        Get
            Try
                If DeviceName.Substring(0, 4).ToUpper = "AWPB" Then
                    Return True
                End If
                ' This test uses only three characters, so any name starting with BDX counts as an
                ' instrument power logger.
                If DeviceName.Substring(0, 3).ToUpper = "BDX" Then
                    Return True
                End If
            Catch ex As Exception
            End Try
            Return False
        End Get
    End Property
    Public ReadOnly Property IsStandardPowerLogger As Boolean
        Get
            Try
                If DeviceName.Substring(0, 4).ToUpper = "AWPL" Then Return True
            Catch ex As Exception
            End Try
            Return False
        End Get
    End Property

    Public Overrides Function Equals(ByVal obj As Object) As Boolean
        If TypeOf obj Is BluetoothDevice Then
            Dim dvc As BluetoothDevice = CType(obj, BluetoothDevice)
            ' Equality depends only on DeviceAddress, so entries with the same address but
            ' different names are treated as equal.
            If DeviceAddress = dvc.DeviceAddress Then Return True
        End If
        Return False
    End Function
    Public Overrides Function ToString() As String
        Return DeviceName & " " & DeviceAddress
    End Function
    ''' <summary>
    ''' Only address, channel, service name, device name, Active and Poll are copied; BatteryID,
    ''' UseGateway, the ports and both dates come back at their defaults.
    ''' </summary>
    Public Function Copy() As BluetoothDevice
        Dim bt As New BluetoothDevice()
        bt.DeviceAddress = DeviceAddress
        bt.ServiceChannel = ServiceChannel
        bt.ServiceName = ServiceName
        bt.DeviceName = DeviceName
        bt.Active = Active
        bt.Poll = Poll
        Return bt
    End Function
End Class

#Region "Ethernet devices"
<Serializable()>
Public Class NetworkedDevice
    Public Name As String = "<Undefined>", DataPort As Integer = 0, Description As String = ""
    Public Overrides Function ToString() As String
        Return Name
    End Function
End Class
<Serializable()>
Public Class DevicePickList
    Implements IComparable
    Public Name As String = "", Description As String = "", Devices As New List(Of EthernetDevice)
    Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
        If TypeOf obj Is DevicePickList Then
            Dim dl As DevicePickList = CType(obj, DevicePickList)
            ' String.Compare here is case-sensitive and uses the current culture, which sets the
            ' sort order of pick lists.
            Return String.Compare(Name, dl.Name)
        End If
        ' Unlike EthernetDevice.CompareTo, which returns -1, comparing against any other type
        ' throws.
        Throw New Exception("Invalid Object type for compare with DevicePickList")
    End Function
    Public Overrides Function ToString() As String
        Return Name
    End Function
    Public Sub Add(ByVal dvc As EthernetDevice)
        For Each d As EthernetDevice In Devices
            ' Devices match by Name through EthernetDevice.CompareTo, so a second device with an
            ' existing name is ignored and the first one stays.
            If d.CompareTo(dvc) = 0 Then Exit Sub
        Next
        Devices.Add(dvc)
    End Sub
    Public Sub Remove(ByVal dvc As EthernetDevice)
        Try
            For Each d As EthernetDevice In Devices
                If d.CompareTo(dvc) = 0 Then
                    ' Leaving the loop right after Remove stops the enumeration over the changed
                    ' list; only the first device with a matching name is removed.
                    Devices.Remove(d)
                    Exit For
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
    Public Sub RemoveAll()
        Try
            Devices.Clear()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' As the default property, it lets callers test membership by name by indexing the pick list
    ''' with a device.
    ''' </summary>
    Default Public ReadOnly Property InList(ByVal dvc As EthernetDevice) As Boolean
        Get
            Try
                For Each d As EthernetDevice In Devices
                    If d.CompareTo(dvc) = 0 Then Return True
                Next
            Catch ex As Exception

            End Try
            Return False
        End Get
    End Property
End Class

<Serializable()>
Public Class EthernetDevice
    Implements IComparable
    Public Name As String = "<undefined>", LastRead As String = String.Empty, Description As String = String.Empty, Address As String = String.Empty
    Public ChargerID As String = String.Empty
    Public Read As Boolean = False
    Public Gateway As Boolean = False
    Public Chargers As Collections.ObjectModel.Collection(Of BluetoothDevice) = Nothing
    Public BatteryModules As Collections.ObjectModel.Collection(Of BluetoothDevice) = Nothing
    Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
        If TypeOf obj Is EthernetDevice Then
            Dim net As EthernetDevice = CType(obj, EthernetDevice)
            Return String.Compare(Name, net.Name)
        End If
        ' Any object that is not an EthernetDevice compares as less than this device.
        Return -1
    End Function
    Public Overrides Function ToString() As String
        Return Address & " <" & Name & ">"
    End Function
    Public Sub New(ByVal nm As String)
        Name = nm
    End Sub
    Public Sub New()
    End Sub
    Public Sub New(ByVal src As EthernetDevice)
        Copy(src)
    End Sub
    Public Sub Copy(ByVal src As EthernetDevice)
        ' Only Name, Address and Description are copied; ChargerID, Read, Gateway and both
        ' collections keep their current values.
        Name = src.Name : Address = src.Address : Description = src.Description
    End Sub
End Class
#End Region

<Serializable()>
Public Class BluetoothGateway
    Private local As Boolean = True
    ''' <summary>
    ''' Gateway is created eagerly so Copy can call Gateway.Copy without a null check.
    ''' </summary>
    Public Gateway As New EthernetDevice()
    Public Chargers As New Collections.ObjectModel.Collection(Of BluetoothDevice)
    Public BatteryModules As New Collections.ObjectModel.Collection(Of BluetoothDevice)
    Public Property IsLocal As Boolean
        Get
            Return local
        End Get
        Set(value As Boolean)
            local = value
        End Set
    End Property
    Public Sub New()
    End Sub
    Public Sub New(ByVal lcl As Boolean)
        IsLocal = lcl
    End Sub
    Public Sub Copy(ByVal src As BluetoothGateway)
        Try
            IsLocal = src.IsLocal
            Gateway.Copy(src.Gateway)
            ' Chargers is cleared and refilled in place, while BatteryModules below is replaced
            ' with a new collection; in both cases the BluetoothDevice objects are the same
            ' references as in src.
            Chargers.Clear()
            For Each bx As BluetoothDevice In src.Chargers
                Chargers.Add(bx)
            Next
            BatteryModules = New Collections.ObjectModel.Collection(Of BluetoothDevice)
            For Each bx As BluetoothDevice In src.BatteryModules
                BatteryModules.Add(bx)
            Next
        Catch ex As Exception
            ' Any failure, such as a Nothing src, is rethrown as a new exception with a prefix on
            ' the message.
            Throw New Exception("Gateway device copy: " & ex.Message)
        End Try
    End Sub
End Class
