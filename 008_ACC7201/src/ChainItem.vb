''' <summary>
''' One range-chain node: a code point span, where its entries start, and the next node.
''' </summary>
Friend Class ChainItem
    Public unicodeStart As UInt16 = 0
    Public unicodeEnd As UInt16 = 0
    Public AddressCurrent As UInt32 = 0
    Public AddressDic As UInt32 = 0
    Public AddressNext As UInt32 = 0

End Class
