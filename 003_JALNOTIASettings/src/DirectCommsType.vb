''' <summary>
''' Four connection kinds numbered 0 to 3; SerialCable, as 0, is the default value.
''' </summary>
Public Enum DirectCommsType
  SerialCable
  AircableSerial
  AircableUSB
  OtherBluetooth
End Enum
