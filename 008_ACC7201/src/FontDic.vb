' Module-wide font state: a UInt16-keyed FontEntity lookup, two flags, and usage arrays.
Partial Module FontDic

    Public FontDictionary As Dictionary(Of UInt16, FontEntity)
    Private DicFlag As Boolean = False, DicIsRun As Boolean = False
    Private UnicodeUsage() As UInt16
    Public FontUsage() As FontEntity

End Module
