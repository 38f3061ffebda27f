''' <summary>
''' 字库实体
''' </summary>
Friend Class FontEntity
    ''' <summary>
    ''' unicode
    ''' </summary>
    Public Unicode As UInt16 = 0
    ''' <summary>
    ''' 宽
    ''' </summary>
    Public width As Byte = &HC
    ''' <summary>
    ''' 高
    ''' </summary>
    Public heigth As Byte = &HC

    ''' <summary>
    ''' Written as the third byte of the glyph's 8-byte entry, after width and height.
    ''' </summary>
    Public velWidth As Byte

    ''' <summary>
    ''' 字模数据内容
    ''' </summary>
    Public FontByte() As Byte
    ''' <summary>
    ''' 字模数据内容在文件中的地址
    ''' </summary>
    Public addressDraw As UInt32
    ''' <summary>
    ''' 字库条目在文件中地址
    ''' </summary>
    Public addressDic As UInt32

    ''' <summary>
    ''' Each pattern string becomes one bitmap byte, so a 12-row glyph needs 12 strings. A
    ''' _velWidth above 255 fails when narrowed into the Byte field.
    ''' </summary>
    Public Sub New(_Unicode As UInt16, _width As Byte, _heigth As Byte, _velWidth As UInt16, _FontString As String())
        Unicode = _Unicode
        width = _width
        heigth = _heigth
        velWidth = _velWidth
        FontString(_FontString)
    End Sub


    ''' <summary>
    ''' Keeps a reference to the passed array rather than a copy, so later changes to it show up
    ''' in the generated bitmap.
    ''' </summary>
    Public Sub New(_Unicode As UInt16, _width As Byte, _heigth As Byte, _velWidth As UInt16, _FontByte As Byte())
        Unicode = _Unicode
        width = _width
        heigth = _heigth
        velWidth = _velWidth
        FontByte = _FontByte
    End Sub
    ''' <summary>
    ''' 根据传入的字符串数组，自动赋值一个字模内容数组
    ''' </summary>
    Public Sub FontString(value As String())
        Me.FontByte = FontUtil.StringArray2ByteArray(value)
    End Sub

End Class
