''' <summary>
''' Five startup modes numbered 0 to 4; Normal, as 0, is the default value.
''' </summary>
Public Enum DMStartupMode
Normal
CreateSpreadsheet
FromAnalysis
CreateDemoFile
CreateDemoDatabase
End Enum
