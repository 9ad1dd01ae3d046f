''' <summary>
''' Four sources numbered 0 to 3; numbers match SourceOfData only through FromCharger.
''' </summary>
Public Enum LogFileSource
  FromPC
  FromPDA
  FromCharger
  FromFASTLink

End Enum
