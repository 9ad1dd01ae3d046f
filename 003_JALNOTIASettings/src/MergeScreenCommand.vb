''' <summary>
''' Three commands numbered 0 to 2; Undefined, as 0, is the default value.
''' </summary>
Public Enum MergeScreenCommand
	Undefined
	Open
	OpenAndMerge
End Enum
