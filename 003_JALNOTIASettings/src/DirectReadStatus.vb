''' <summary>
''' Four read stages numbered 0 to 3; Idle, as 0, is the default value.
''' </summary>
Public Enum DirectReadStatus
  Idle
  Poll
  Read
  Process
End Enum
