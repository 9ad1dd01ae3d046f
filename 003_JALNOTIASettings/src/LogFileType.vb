''' <summary>
''' Two kinds: Charger is 0 and the default value, BDXr is 1.
''' </summary>
Public Enum LogFileType
  Charger
  BDXr
End Enum
