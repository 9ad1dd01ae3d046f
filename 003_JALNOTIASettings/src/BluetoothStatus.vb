''' <summary>
''' Three states numbered 0 to 2 in order; Unknown, as 0, is the default value.
''' </summary>
Public Enum BluetoothStatus
  Unknown
  Available
  Unavailable
End Enum
