' Holds module-wide font state: a UInt16-keyed FontEntity dictionary, two private flags, and usage
' arrays.
Partial Module FontDic
    Public a As System.Collections.Generic.Dictionary(Of UInt16, FontEntity)
    Private DicFlag As Boolean = False
    Private DicIsRun As Boolean = False
    Private UnicodeUsage As UInt16()
    Public FontUsage As FontEntity()
End Module
