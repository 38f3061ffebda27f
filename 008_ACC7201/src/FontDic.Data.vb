Partial Module FontDic

    Private ReadOnly DicLock As New Object
    Private DictFontEntityValue As Dictionary(Of UInt16, FontEntity)

    ''' <summary>
    ''' The 12 x 12 glyphs by code point. The first use builds them (initDic), or waits while
    ''' initDic runs on another thread.
    ''' </summary>
    Public ReadOnly Property DictFontEntity As Dictionary(Of UInt16, FontEntity)
        Get
            If Not DicFlag Then initDic()
            Return DictFontEntityValue
        End Get
    End Property

    ''' <summary>
    ''' Builds DictFontEntity once from hzk12f.dat in the program's folder: 24 bytes per code point
    ''' from &amp;H3000 on (Hangul included), 12 rows of 2 bytes with the leftmost pixel in bit 7,
    ''' the same glyphs GetZiku reads. Code points whose glyph is empty are left out; a missing file
    ''' leaves the dictionary empty.
    ''' </summary>
    Public Sub initDic()
        SyncLock DicLock
            If DicFlag Then Return
            DicIsRun = True
            Dim dic As New Dictionary(Of UInt16, FontEntity)
            Dim fontFile As String = IO.Path.Combine(Application.StartupPath, "hzk12f.dat")
            If IO.File.Exists(fontFile) Then
                Dim data() As Byte = IO.File.ReadAllBytes(fontFile)
                For offset As Integer = 0 To data.Length - 24 Step 24
                    Dim glyph(23) As Byte
                    Array.Copy(data, offset, glyph, 0, 24)
                    If glyph.Any(Function(b) b <> 0) Then
                        Dim code As UInt16 = CUShort(&H3000 + offset \ 24)
                        dic.Add(code, New FontEntity(code, 12, 12, 12, glyph))
                    End If
                Next
            End If
            DictFontEntityValue = dic
            DicFlag = True
            DicIsRun = False
        End SyncLock
    End Sub

End Module
