''' <summary>
''' Seven commands numbered 0 to 6; inserting one mid-list renumbers all later members.
''' </summary>
Public Enum TransferScreenCommand
  Undefined
  Open
  Discover
  Transfer
  DiscoverAndTransfer
  DiscoverAndTransferAndRead
  TransferAndMerge
End Enum
