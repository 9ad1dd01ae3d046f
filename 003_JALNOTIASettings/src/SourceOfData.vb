''' <summary>
''' Five sources numbered 0 to 4; FromFastLink is 4, unlike LogFileSource's 3.
''' </summary>
Public Enum SourceOfData
  FromPC
  FromPDA
  FromCharger
  FromChargerEthernet
  FromFastLink
End Enum
