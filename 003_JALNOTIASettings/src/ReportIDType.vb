''' <summary>
''' Three ID kinds numbered 0 to 2; BattSN, as 0, is the default value.
''' </summary>
Public Enum ReportIDType
  BattSN
  BattID
  ChargerID
End Enum
