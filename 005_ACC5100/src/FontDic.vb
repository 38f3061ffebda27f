' Module-wide state: a UShort-keyed FontEntity dictionary, left Nothing until assigned, two flags
' starting False, and two usage arrays.
Partial Module FontDic

    '定义一个存储字库的字典
    Public FontDictionary As Dictionary(Of UShort, FontEntity)

    Private DicFlag As Boolean = False
    Private DicIsRun As Boolean = False

    Private UnicodeUsage() As UShort

    Public FontUsage() As FontEntity

End Module
