' Turns glyph bitmaps written as text rows into bytes, manages lists of Unicode code points, and
' packs glyph entities into one binary font image. Text rows become bytes through String2Byte and
' StringArray2ByteArray. Code point lists are merged, deduplicated and filtered against
' FontDic.DictFontEntity, and findFontChar then maps them to the entities that generate lays out.
' generate writes addressDraw and addressDic back into each FontEntity it receives, and its range
' chain expects the list to be in ascending Unicode order.
Imports System.Text

Friend Module FontUtil

    ''' <summary>
    ''' 生成本地字库时使用的毫秒
    ''' </summary>
    Public millisecond As UInt64 = 0

    ''' <summary>
    ''' Builds one bitmap row from the first eight characters: an "X" or "x" at position i sets bit
    ''' 7 - i and anything else leaves it clear, so "X..X" gives 128 + 16 = 0x90 and any further
    ''' characters are ignored.
    ''' </summary>
    Public Function String2Byte(Str As String) As Byte
        ' Appending an empty string turns Nothing into "", so Length below works for a missing
        ' row.
        Str += ""
        Dim i As Object, bytRtn As Byte = 0
        i = IIf(Str.Length > 8, 8, Str.Length)
        Do While i > 0
            i -= 1
            If (Str(i) = "X") Or (Str(i) = "x") Then
                bytRtn = bytRtn + 2 ^ (8 - 1 - i)
            End If
        Loop
        Return bytRtn
    End Function

    ''' <summary>
    ''' Gives one byte per string in array order. Nothing yields a single zero byte instead of an
    ''' empty array, while an empty array yields an empty result.
    ''' </summary>
    Public Function StringArray2ByteArray(ByRef StrArray As String()) As Byte()
        Dim bty As Byte, n As Integer = 0, index As Integer, st As String, bytRtnAry As Byte()
        If StrArray Is Nothing Then
            Return New Byte(0) {}
        End If
        n = StrArray.Length : ReDim bytRtnAry(n - 1)
        For index = 0 To n - 1
            st = StrArray(index) : bty = String2Byte(st)
            bytRtnAry(index) = bty
        Next
        Return bytRtnAry
    End Function
    ''' <summary>
    ''' 去除array2中的array1元素
    ''' </summary>
    Public Function connectUshortArray(array1 As UInt16(), array2 As UInt16()) As UInt16()
        ' The result is array1 followed by the entries of array2 not found in array1, then sorted,
        ' so it is a union rather than a difference. Repeats inside either input survive, e.g.
        ' {3,1} and {1,2,2} give {1,2,2,3}.
        Dim j As Integer, i As Integer, flag As Boolean, Id As UInt16, returnArray() As UInt16 = {0}

        Dim l As New List(Of UInt16)
        For j = LBound(array2) To UBound(array2)
            Id = array2(j)
            flag = False
            i = LBound(array1)
            Do While (i <= UBound(array1))
                If Id = array1(i) Then
                    flag = True
                    Exit Do
                End If
                i += 1
            Loop
            If Not flag Then
                l.Add(Id)
            End If
        Next
        Dim _array As UInt16() = l.ToArray

        ReDim returnArray(_array.Length + array1.Length - 1)

        System.Array.Copy(array1, returnArray, array1.Length)
        System.Array.Copy(_array, 0, returnArray, array1.Length, _array.Length)

        Array.Sort(returnArray)

        Return returnArray
    End Function

    ''' <summary>
    ''' 查找一组unicode字符在字模库中对应的实体
    ''' </summary>
    Public Function findFontChar(ByRef unicodes As List(Of UInt16)) As List(Of FontEntity)
        ' Keeps the input order and skips code points absent from the dictionary; a repeated code
        ' point returns the same entity twice.
        Dim rl As New List(Of FontEntity)
        Dim k As UInt16
        Dim i As Integer
        For i = 0 To unicodes.Count - 1
            k = unicodes(i)
            If FontDic.DictFontEntity.ContainsKey(k) Then
                rl.Add(FontDic.DictFontEntity(k))
            End If
        Next
        Return rl
    End Function

    ''' <summary>
    ''' 把字模数据，生成到文件中
    ''' </summary>
    ''' <param name="baseAddress">默认起始地址</param>
    Public Function generate(fontsList As List(Of FontEntity), Optional baseAddress As UInt32 = 0) As Byte()
        Dim currentAddress As UInt32 = 0
        Dim addressDic As UInt32 = 0
        Dim lenght As Integer = 0
        ' Empty or missing input returns a one-byte zero array, not a usable image.
        If fontsList Is Nothing OrElse fontsList.Count = 0 Then
            Return New Byte(0) {}
        End If
        Dim dicList As New List(Of Byte)
        Dim drawList As New List(Of Byte)
        Dim chainList As New List(Of ChainItem)
        Dim drawByte As Byte(), ci As ChainItem
        Dim i As UInt32, lenI As UInt32, fT As FontEntity

        '第一步，计算字模数组初始 地址及偏移量
        currentAddress = baseAddress + 12
        For Each fT In fontsList
            drawByte = fT.FontByte
            drawList.AddRange(drawByte)
            fT.addressDraw = currentAddress
            currentAddress += drawByte.Length
        Next
        '第二步，计算字库条目数组的初始地址及偏移量
        lenght = CInt(currentAddress Mod 4)
        If lenght > 0 Then
            drawList.AddRange(New Byte(3 - lenght) {})
            currentAddress = currentAddress + 4 - lenght
        End If

        For Each fT In fontsList
            ' Each entry is width, height, velWidth, a zero byte, then the bitmap address as four
            ' bytes in BitConverter order.
            drawList.Add(fT.width)
            drawList.Add(fT.heigth)
            drawList.Add(fT.velWidth)
            drawList.Add(0)
            drawByte = BitConverter.GetBytes(CUInt(fT.addressDraw))
            drawList.AddRange(drawByte)
            fT.addressDic = currentAddress
            currentAddress = currentAddress + 8
        Next
        '第三步，生成链表条目
        addressDic = currentAddress
        i = 0 : lenI = CUInt(fontsList.Count())
        ci = New ChainItem()
        ' Consecutive code points merge into one node covering start..end, whose AddressDic is the
        ' first entry of the run. The entry for u is therefore at AddressDic + (u - start) * 8,
        ' because entries follow list order. A gap, including a repeated code point, starts a new
        ' node.
        Do While i < lenI
            fT = fontsList(CInt(i))
            If i = 0UL Then
                ci.unicodeStart = fT.Unicode
                ci.unicodeEnd = fT.Unicode
                ci.AddressDic = fT.addressDic
                ' Node 0 is written at the front, so its next pointer is the end of the entries,
                ' where node 1 goes. Each later node points 12 bytes further on, and the last one
                ' gets 0.
                ci.AddressNext = currentAddress
            Else
                If fT.Unicode = ci.unicodeEnd + 1 Then
                    ci.unicodeEnd = fT.Unicode
                Else
                    chainList.Add(ci)
                    ci = New ChainItem
                    currentAddress = currentAddress + 12
                    ci.AddressNext = currentAddress
                    ci.unicodeStart = fT.Unicode
                    ci.unicodeEnd = fT.Unicode
                    ci.AddressDic = fT.addressDic
                End If
            End If

            If i = lenI - 1 Then
                ci.AddressNext = 0
                chainList.Add(ci)
            End If
            i += 1
        Loop
        '第四步，生成字库链表二进制数据
        i = 1
        Do While (i < chainList.Count)
            ci = chainList(CInt(i))
            drawByte = BitConverter.GetBytes(ci.unicodeStart)
            drawList.AddRange(drawByte)
            drawByte = BitConverter.GetBytes(ci.unicodeEnd)
            drawList.AddRange(drawByte)
            drawByte = BitConverter.GetBytes(ci.AddressDic)
            drawList.AddRange(drawByte)
            drawByte = BitConverter.GetBytes(ci.AddressNext)
            drawList.AddRange(drawByte) : i += 1
        Loop
        '第五步，生成第一个链表节点+字库字符条目+字模的二进制数据
        ci = chainList(0)
        drawByte = BitConverter.GetBytes(ci.unicodeStart)
        dicList.AddRange(drawByte)

        drawByte = BitConverter.GetBytes(ci.unicodeEnd)
        dicList.AddRange(drawByte)

        drawByte = BitConverter.GetBytes(ci.AddressDic)
        dicList.AddRange(drawByte)

        drawByte = BitConverter.GetBytes(ci.AddressNext)
        dicList.AddRange(drawByte)

        dicList.AddRange(drawList)
        Return dicList.ToArray
    End Function


    ''' <summary>
    ''' 把array2中的元素补充到array1中
    ''' </summary>
    Public Sub connectUshortArray(ByRef array1 As List(Of UInt16), ByRef array2 As List(Of UInt16))
        ' Appends without removing duplicates; sortUnicode removes them.
        array1.AddRange(array2)
    End Sub

    ''' <summary>
    ''' 除去列表中不存在于字库中的unicode
    ''' </summary>
    Public Sub sortUnicode(ByRef list As List(Of UInt16))
        ' Leaves the list sorted, with each value once and only values present in the dictionary.
        list.Sort()

        Dim k As Integer = 0, l As UInt16, f As Integer = 0, pos As Integer
        For k = 0 To list.Count - 1
            ' The For bound is fixed on entry while removals shorten the list, so this stops once
            ' k passes the current end.
            If k > list.Count - 1 Then
                Exit Sub
            End If
            l = list(k)
            pos = k
            Do While (pos < list.Count)
                ' Removes every later copy of l. pos is restored after each removal, so the search
                ' restarts just after k.
                f = list.IndexOf(l, pos + 1)
                If f <> -1 Then
                    list.RemoveAt(f)
                    pos -= 1
                Else
                    Exit Do
                End If
                pos += 1
            Loop
            If Not FontDic.DictFontEntity.ContainsKey(l) Then
                list.RemoveAt(k)
                ' Steps back so the element shifted into slot k is checked next.
                k -= 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Ushort 集合转字节集合
    ''' </summary>
    Public Function UshortListToBytes(ByRef list As List(Of UInt16), Optional flag As Boolean = True) As Byte()
        Dim rl As New List(Of Byte)
        Dim items() As Byte
        If list Is Nothing Then
            Return rl.ToArray
        End If
        For Each unicode As UInt16 In list
            items = BitConverter.GetBytes(unicode)
            ' True swaps the two BitConverter bytes, which on a little-endian host puts the high
            ' byte first: 0x4E2D becomes 4E 2D.
            If flag Then
                rl.Add(items(1))
                rl.Add(items(0))
            Else
                rl.AddRange(items)
            End If
        Next
        Return rl.ToArray
    End Function

    Public Function byts2HexString(ByRef bytes As Byte()) As String
        If bytes Is Nothing Then
            Return ""
        End If
        Dim sb As New StringBuilder()
        For Each bit As Byte In bytes

            ' Adding &H10000 forces a five-digit hex string, so characters 4 to 5 are always two
            ' upper-case digits with any leading zero, e.g. 0x0A gives "1000A" and then "0A".
            sb.Append(Mid(Hex(bit + &H10000), 4, 2))
        Next
        Return sb.ToString
    End Function
End Module
