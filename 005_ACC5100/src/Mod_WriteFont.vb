' Converts label text to and from packed 16-bit config words, finds the label characters that the
' controller's character lists lack, and writes glyph data, character lists and a string table to
' the device. ReadAllUnicode fills the shared Unicode_Contr_* lists from device registers.
' AddStrtoUnicode feeds every label to addUnicode, which checks each character against those lists
' and fills Unicode_New and Flag_WriteNewWord. WriteFont and WriteLongZiKu then merge and sort the
' codes, build glyph bytes with FontUtil, and write them. All device traffic goes through
' ReadWriteDataShow, which frames, checksums, splits and retries each transfer and moves the
' shared ProgressBar. Because the lists and flags are module-level state, ReadAllUnicode must have
' run before addUnicode for its comparisons to match the device.
Imports NorleNix.Common
Imports System.Text

Module Mod_WriteFont

    ''' <summary>
    ''' ReadAllUnicode reads four registers starting at Unicode_New_Addr, and their first three
    ''' values are the counts of the normal, new and ZiKu lists. The normal list itself is read from
    ''' Unicode_Normal_Addr, and WriteLongZiKu writes the ZiKu list to Unicode_ZiKu_Addr;
    ''' ReadAllUnicode reads that list back using the literal 32000.
    ''' </summary>
    Public Const Unicode_Normal_Addr As ULong = 35000
    Public Const Unicode_New_Addr As ULong = 30000
    Public Const Unicode_ZiKu_Addr As ULong = 32000

    ''' <summary>
    ''' addUnicode sets this when a label character is in neither the controller's normal list nor
    ''' its new list. WriteFont clears it first and returns True without touching the device when it
    ''' is still False after collection.
    ''' </summary>
    Public Flag_WriteNewWord As Boolean
    ''' <summary>
    ''' Within this module it is only read, by WriteLongZiKu, which rebuilds glyphs and writes the
    ''' ZiKu code list only when it is True.
    ''' </summary>
    Public Flag_WriteNewZiKu As Boolean

    ''' <summary>
    ''' Filled by ReadAllUnicode from the device, and each list is cleared just before its own read.
    ''' Unicode_New and Unicode_ZiKu_New are the local lists that get written back.
    ''' </summary>
    Public Unicode_Contr_Normal As New List(Of UShort)
    Public Unicode_Contr_New As New List(Of UShort)
    Public Unicode_New As New List(Of UShort)
    Public Unicode_Contr_ZiKu As New List(Of UShort)
    Public Unicode_ZiKu_New As New List(Of UShort)
    ''' <summary>
    ''' Each string is written by WriteLongZiKu or WriteLongZiKuNew as a trimmed, zero-terminated
    ''' UTF-8 entry after a table of 4-byte addresses.
    ''' </summary>
    Public ZiKu_StrList As New List(Of String)

    '从 BigConfig 转字符串
    '...-----|-----|-----|-----...
    '     Start                 Length
    Public Function stringFromConfig(ByRef Config As BigConfig, ByVal Start As Int16, Optional ByVal Length As Int16 = 20, Optional ByVal fromModValue As Boolean = False) As String
        ' Reads up to Length words starting at ConfigList(Start) and treats them as UTF-8 bytes,
        ' low byte first on a little-endian host. A zero low byte ends the text. A zero high byte
        ' keeps the low byte and then ends. For example, "ABC" stored as 0x4241, 0x0043 gives the
        ' bytes 41 42 43, and decoding them returns "ABC". Leading and trailing white space is
        ' trimmed from the result.
        Dim resultString = ""
        Dim bytesList = New List(Of Byte)
        Dim ConfigValue As UShort
        Dim bytes As Byte()
        For i As Integer = 0 To Length - 1
            If fromModValue Then
                ConfigValue = Config.ConfigList(Start + i).ModValue
            Else
                ConfigValue = Config.ConfigList(Start + i).IndataValue
            End If
            bytes = BitConverter.GetBytes(ConfigValue)
            If bytes(0) = 0 Then Exit For
            If bytes(1) = 0 Then
                bytesList.Add(bytes(0))
                Exit For
            End If
            bytesList.AddRange(bytes)
        Next
        Dim UTFEC = New UTF8Encoding()
        resultString = UTFEC.GetString(bytesList.ToArray)
        resultString = resultString.Trim
        Return resultString
    End Function

    '字符串转 BigConfig
    '...-----|-----|-----|-----...
    '     Start                 Length
    Public Sub string2Config(ByVal str As String, ByRef Config As BigConfig, ByVal Start As Int16, Optional ByVal Length As Int16 = 20)

        ' Does the reverse of stringFromConfig and writes Length words into IndataValue.
        ' Characters are appended whole, and appending stops before the byte count would reach
        ' Length*2, so at least one zero byte always terminates the text. With Length 20 (40
        ' bytes), thirteen 3-byte UTF-8 characters fit as 39 bytes, and a fourteenth would make
        ' 42, so it is dropped.
        If str Is Nothing Then Exit Sub
        str = str.TrimEnd
        Dim bytesList = New List(Of Byte)
        Dim utf8EC = New UTF8Encoding()
        Dim Char2Write As String
        Dim bytes As Byte()

        For i As UShort = 1 To str.Length
            Char2Write = Mid(str, i, 1)
            bytes = utf8EC.GetBytes(Char2Write)
            ' Using >= rather than > reserves the last byte as the terminator that
            ' stringFromConfig stops on.
            If (bytes.Length + bytesList.Count >= Length * 2) Then Exit For
            bytesList.AddRange(bytes)
        Next

        ' Zero padding up to exactly Length*2 bytes lets the packing loop read every word pair
        ' without running past the array.
        For i As UShort = bytesList.Count + 1 To Length * 2
            bytesList.Add(0)
        Next

        For i As Integer = 0 To Length - 1
            ' Each pair of bytes becomes one word through ToUInt16 at offset i*2, so the byte at
            ' the even offset is the low byte on a little-endian host.
            Config.ConfigList(Start + i).IndataValue = BitConverter.ToUInt16(bytesList.ToArray, i * 2)
        Next
    End Sub

    '限制输入UTF-8的最大字节数
    'MaxByte:       最大字节数，默认30
    Public Sub ChkTxtMaxByte_UTF8(ByVal sender As Object, Optional ByVal MaxByte As Integer = 30)
        ' Trims the Text of a late-bound text control so that its UTF-8 form stays below MaxByte
        ' bytes, then moves the caret to the end. The check starts once the text reaches MaxByte-1
        ' bytes. Prefixes of i characters are then tested, from MaxByte\3 upward. A prefix of
        ' exactly MaxByte-1 bytes is kept. A prefix of MaxByte or more bytes falls back to i-1
        ' characters.
        Dim strLen, i As Integer

        Dim tmpstr = System.Text.Encoding.UTF8.GetBytes(sender.Text)

        If tmpstr.Length >= MaxByte - 1 Then
            'In this case, A character is more than 1 byte.
            Dim StartCount = MaxByte \ 3
            For i = StartCount To MaxByte - 1
                strLen = Encoding.UTF8.GetBytes(Left(sender.Text, i)).Length
                If strLen = MaxByte - 1 Then
                    sender.Text = Left(sender.Text, i)
                    sender.SelectionStart = sender.Text.Length
                    Exit For
                ElseIf strLen >= MaxByte Then '30比较特殊！ 按照开发工具自动检查应是大于31 
                    sender.Text = Left(sender.Text, i - 1)
                    sender.SelectionStart = sender.Text.Length
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Adds the UTF-16 code units of str that are not in the controller's normal list to
    ''' Unicode_New, once each. This includes units that are already in Unicode_Contr_New, so
    ''' Unicode_New holds every extra character the labels use. Flag_WriteNewWord separately records
    ''' whether at least one of them is in neither controller list. Units for which PDFix_Char
    ''' returns True are skipped.
    ''' </summary>
    Public Sub addUnicode(ByVal str As String)
        If str Is Nothing Then Exit Sub
        If str.Length = 0 Then Exit Sub

        ' Trimming happens after the empty check, so a string of only spaces gets through the
        ' check but adds nothing.
        str = str.Trim

        Dim i As Integer = 0
        Dim tmp As UShort

        '查找所有不在List里的unicode
        For i = 0 To str.Length - 1
            tmp = AscW(str(i))

            If PDFix_Char(tmp) Then Continue For

            ' The tmp > 255 test can never fail here, because PDFix_Char already skipped 0–255.
            ' Both IndexOf calls are linear searches, so the cost grows with list size times label
            ' length.
            If tmp > 255 And Unicode_Contr_Normal.IndexOf(tmp) < 0 And Unicode_Contr_New.IndexOf(tmp) < 0 Then
                Flag_WriteNewWord = True
            End If

            If tmp > 255 And Unicode_Contr_Normal.IndexOf(tmp) < 0 And Unicode_New.IndexOf(tmp) < 0 Then
                Unicode_New.Add(tmp)
            End If
        Next
    End Sub


    ''' <summary>
    ''' Returns True for code units that addUnicode must leave out of the custom glyph set. These
    ''' are 0–255 and the Unicode blocks U+0E00–0E7F, U+0400–052F, U+0590–05FF, U+0600–06FF,
    ''' U+0750–077F, U+FB50–FDFF and U+FE70–FEFF, which the decimal bounds encode.
    ''' </summary>
    Public Function PDFix_Char(ByVal tmpUshort As UShort) As Boolean
        If tmpUshort >= 0 And tmpUshort <= 255 Then
            Return True
        ElseIf tmpUshort >= 3584 And tmpUshort <= 3711 Then     '泰文
            Return True

        ElseIf tmpUshort >= 1024 And tmpUshort <= 1327 Then     '西里尔文
            Return True
        ElseIf tmpUshort >= 1424 And tmpUshort <= 1535 Then     '希伯来文
            Return True
        ElseIf tmpUshort >= 1536 And tmpUshort <= 1791 Then     '阿拉伯文
            Return True
        ElseIf tmpUshort >= 1872 And tmpUshort <= 1919 Then     '阿拉伯文扩展
            Return True
        ElseIf tmpUshort >= 64336 And tmpUshort <= 65023 Then   '形式A
            Return True
        ElseIf tmpUshort >= 65136 And tmpUshort <= 65279 Then   '形式B
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Rebuilds the custom glyph area at &amp;H8140000 from a sorted code list and, on a normal
    ''' run, writes the Unicode_New list and its count back to the device. When
    ''' isRestoreStandardCharDB is True, it skips label collection and regenerates glyphs for the
    ''' codes the controller already reports. The device is erased and rewritten through function-9
    ''' commands with lengths 0, 1 and 2 and a function-10 data write, with short sleeps between
    ''' steps. Any exception returns False.
    ''' </summary>
    Public Function WriteFont(Optional ByVal isRestoreStandardCharDB As Boolean = False) As Boolean
        Try
            Dim strTmp As String = ""
            '添加新的unicode
            Unicode_New.Clear()
            Flag_WriteNewWord = False

            If isRestoreStandardCharDB = False Then
                ' The labels' characters that the controller's lists lack are queued.
                If ReadAllUnicode() = False Then Return False
                AddStrtoUnicode()
            Else
                ' In restore mode the flag is forced on and the code list is the controller's new
                ' list followed by its ZiKu list, so the early exit below is never taken.
                Flag_WriteNewWord = True
                Unicode_New.AddRange(Unicode_Contr_New)
                Unicode_New.AddRange(Unicode_Contr_ZiKu)
            End If

            If Flag_WriteNewWord = False Then Return True
            Dim tmpList_Unicode = New List(Of UShort)
            If isRestoreStandardCharDB = False Then
                If Unicode_Contr_ZiKu.Count > 0 Then '后来加入的本次计算字库展开用到的unicode,+原控制器字库包含的unicode
                    ' On a normal run the codes already in the controller's ZiKu list are kept,
                    ' and new codes from Unicode_New are appended only when absent. Glyphs are
                    ' then generated for both sets together.
                    tmpList_Unicode = Unicode_Contr_ZiKu.GetRange(0, Unicode_Contr_ZiKu.Count)
                    For Each tmpUnicode In Unicode_New
                        If tmpList_Unicode.IndexOf(tmpUnicode) < 0 Then tmpList_Unicode.Add(tmpUnicode)
                    Next
                Else
                    tmpList_Unicode = Unicode_New.GetRange(0, Unicode_New.Count)
                End If
            Else
                ' This is the same list object, not a copy, so the Sort below also reorders
                ' Unicode_New.
                tmpList_Unicode = Unicode_New '恢复标准字库时,仅使用本次计算字库展开用到的unicode
                If tmpList_Unicode.Count = 0 Then Return True
            End If
            tmpList_Unicode.Sort()
            Dim findFontList = New List(Of FontEntity)
            findFontList = FontUtil.findFontChar(tmpList_Unicode)
            ' When no glyphs are found, the function returns True before any erase is sent, so the
            ' device keeps its current glyph data.
            If findFontList.Count() = 0 Then Return True

            Dim bytes = FontUtil.generate(findFontList, &H8140000UI)
            'START 删除所有自造字和对应的Unicode

            If ReadWriteDataShow(0, 9, &H8140000UL, 0, Nothing, 0, 10) = False Then Return False   '删除所有自造字和对应的Unicode    0%~10%
            Threading.Thread.Sleep(50)
            If ReadWriteDataShow(0, 9, &H8140000UL, 1, Nothing, 10, 30) = False Then Return False   '删除所有自造字和对应的Unicode    10%~30%
            Threading.Thread.Sleep(250)
            '32个字节对齐
            Dim revBytes(bytes.Length + (32 - bytes.Length Mod 32) - 1) As Byte
            For cc As Integer = 0 To bytes.Length - 1
                revBytes(cc) = bytes(cc)
            Next
            ' Sent with function 10, which ReadWriteDataShow splits into 96-byte frames. The
            ' progress bar moves from 30 to 80 across those frames.
            If ReadWriteDataShow(0, 10, &H8140000UL, revBytes.Length, revBytes, 30, 80) = False Then Return False   '写自造字数据  30%~80% 
            Threading.Thread.Sleep(50)

            '写入自造字正向列表文件（带索引）
            If ReadWriteDataShow(0, 9, &H8140000UL, 2, Nothing, -1, -1) = False Then Return False   '写自造字正向列表文件（带索引）
            If isRestoreStandardCharDB = False Then
                Threading.Thread.Sleep(10)
                bytes = FontUtil.UshortListToBytes(Unicode_New, True)
                ' Function 6 writes the count itself as the value of register 30001.
                ' ReadAllUnicode later reads it back as the length of the new list.
                If ReadWriteDataShow(0, 6, 30001, Unicode_New.Count, Nothing, 80, 90) = False Then Return False   '写所有Unicode数据   80%~90%

                Dim revBytesUnic(bytes.Length + (32 - bytes.Length Mod 32) - 1) As Byte
                For cc As Integer = 0 To bytes.Length - 1
                    revBytesUnic(cc) = bytes(cc)
                Next
                ' The list written here is Unicode_New only, not the merged tmpList_Unicode, so
                ' codes that were only in the ZiKu list are not added to this list.
                If ReadWriteDataShow(0, 10, 30004, revBytesUnic.Length, revBytesUnic, 90, 100) = False Then Return False

                ComCmd.ReadUcode = True
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
    '读字库
    Public Function ReadAllUnicode() As Boolean
        ' Refreshes the three controller lists from the device. It first reads four registers at
        ' Unicode_New_Addr, and the first three give the lengths of the normal, new and ZiKu
        ' lists. It then reads each list that has a non-zero length and rebuilds the display
        ' strings in Define_ACC5100. Each list is cleared just before its own read. A False return
        ' therefore leaves the failing list empty and the lists after it unchanged.
        Dim Flag As Boolean = False
        Dim tmpStr As String
        Dim tmpZiKuStr As String
        Dim i As Integer
        Dim tmpUShot1, tmpUShot2, tmpUShot3 As UShort
        ' The counts are copied out at once because every later read reuses and resizes the shared
        ' InData array.
        If ReadWriteDataShow(ModAddr, 3, Unicode_New_Addr, 4) = False Then
            Return False
        Else
            tmpUShot1 = Define_ACC5100.InData(0)
            tmpUShot2 = Define_ACC5100.InData(1)
            tmpUShot3 = Define_ACC5100.InData(2)
        End If
        Unicode_Contr_Normal.Clear()
        If tmpUShot1 > 0 Then
            If ReadWriteDataShow(ModAddr, 3, Unicode_Normal_Addr, tmpUShot1) = False Then
                Return False
            Else
                ' A function-3 read through ReadWriteDataShow resizes InData to exactly the
                ' requested count, so AddRange takes tmpUShot1 values.
                Unicode_Contr_Normal.AddRange(Define_ACC5100.InData)
            End If
        End If
        tmpStr = ""
        Define_ACC5100.StrWord = ""
        Define_ACC5100.StrWordUcode = ""
        For i = 0 To Unicode_Contr_Normal.Count - 1
            ' Adding 65536 before Hex forces five digits, and dropping the first one leaves four
            ' zero-padded digits. For example, 0x00A9 gives "100A9" and then "00A9", and 0x4E2D
            ' gives "14E2D" and then "4E2D".
            tmpStr = Mid(Hex(Unicode_Contr_Normal(i) + 65536), 2, 4)
            Define_ACC5100.StrWordUcode = Define_ACC5100.StrWordUcode + tmpStr
            Define_ACC5100.StrWord = Define_ACC5100.StrWord + ChrW(CInt("&H" + tmpStr))
        Next


        ' Codes from the new list go into MenuString and OtherStrWordUcode, while the normal list
        ' above fills StrWord and StrWordUcode.
        Unicode_Contr_New.Clear()
        If tmpUShot2 > 0 Then
            If Common_ACC5100.ReadWriteData(ModAddr, 3, 30004, tmpUShot2, 0) = False Then
                Return False
            Else
                Unicode_Contr_New.AddRange(Define_ACC5100.InData)
            End If
        End If

        tmpStr = ""
        Define_ACC5100.MenuString = ""
        Define_ACC5100.OtherStrWordUcode = ""
        For i = 0 To Unicode_Contr_New.Count - 1
            tmpStr = Mid(Hex(Unicode_Contr_New(i) + 65536), 2, 4)
            Define_ACC5100.OtherStrWordUcode = Define_ACC5100.OtherStrWordUcode + tmpStr
            Define_ACC5100.MenuString = Define_ACC5100.MenuString + ChrW(CInt("&H" + tmpStr))
        Next

        tmpStr = ""
        For Each tmpUShot In Unicode_Contr_New
            tmpStr = tmpStr + ChrW(tmpUShot)
        Next

        Unicode_Contr_ZiKu.Clear()
        If tmpUShot3 > 0 Then

            If Common_ACC5100.ReadWriteData(ModAddr, 3, 32000, tmpUShot3, 0) = False Then
                Return False
            Else
                Unicode_Contr_ZiKu.AddRange(Define_ACC5100.InData)
                tmpZiKuStr = ""
                For i = 0 To Unicode_Contr_ZiKu.Count - 1
                    tmpStr = Mid(Hex(Unicode_Contr_ZiKu(i) + 65536), 2, 4)
                    ' The ZiKu codes are appended to OtherStrWordUcode after the new-list codes,
                    ' so that string holds both lists in that order.
                    Define_ACC5100.OtherStrWordUcode = Define_ACC5100.OtherStrWordUcode + tmpStr
                    tmpZiKuStr = tmpZiKuStr + ChrW(CInt("&H" + tmpStr))
                Next
            End If
        End If

        Return True

    End Function
    ''' <summary>
    ''' Writes ZiKu_StrList as a string table at &amp;H8160000. First comes one little-endian 4-byte
    ''' absolute address per string, then the strings as trimmed UTF-8 bytes, each followed by a
    ''' zero. With two strings "AB" and "C", the first string starts at base+8 and the second at
    ''' base+11, giving 8 + 5 = 13 bytes, padded to 32. When Flag_WriteNewZiKu is set, it then
    ''' rebuilds the glyph area at &amp;H8140000 and writes Unicode_ZiKu_New with its count.
    ''' </summary>
    Public Function WriteLongZiKu() As Boolean
        Try
            Dim tmpUint32 = &H8160000UI
            Dim WordList As New List(Of Byte)
            Dim NoteList As New List(Of Byte)
            Dim utf8EC = New UTF8Encoding()


            ' The first string starts right after the address table, which takes four bytes per
            ' entry.
            tmpUint32 += (ZiKu_StrList.Count * 4) 'Primary form of the word address,one word occupies 4 bytes
            Dim CurTmpUInt32 = tmpUint32

            For Each TmpString In ZiKu_StrList
                Dim noteByte = utf8EC.GetBytes(TmpString.Trim)
                NoteList.AddRange(noteByte)
                NoteList.Add(0)

                Dim WordAddr = BitConverter.GetBytes(tmpUint32)
                WordList.AddRange(WordAddr)
                ' The extra 1 accounts for the zero terminator, so each address points at the
                ' first byte of its own string.
                tmpUint32 += noteByte.Length + 1
            Next

            If ReadWriteDataShow(0, 9, &H8160000UI, 0, Nothing, 5, 10) = False Then Return False   '删除所有字体和对应的index文件

            Threading.Thread.Sleep(50)

            If ReadWriteDataShow(0, 9, &H8160000UI, 1, Nothing, 10, 15) = False Then Return False   '擦除整个区域

            Threading.Thread.Sleep(250)
            ' The address table and the string bytes go out as one block, so the addresses
            ' computed above line up with where the strings actually land.
            WordList.AddRange(NoteList)
            Dim revBytes(WordList.Count + (32 - WordList.Count Mod 32) - 1) As Byte
            For cc As Integer = 0 To WordList.Count - 1
                revBytes(cc) = WordList(cc)
            Next
            If ReadWriteDataShow(0, 10, &H8160000UI, revBytes.Length, revBytes, 15, 60) = False Then Return False   '需要写入的数据=数据一＋数据二
            Threading.Thread.Sleep(50)
            Threading.Thread.Sleep(50)

            If ReadWriteDataShow(0, 9, &H8160000UI, 2, Nothing, -1, -1) = False Then Return False

            If Flag_WriteNewZiKu = True Then
                Dim strTmp As String = ""


                Dim tmpList_Unicode = New List(Of UShort)
                ' Unlike WriteFont, the ZiKu codes come first here and the controller's new-list
                ' codes are appended when absent. Sorting makes the order irrelevant to the glyph
                ' build.
                tmpList_Unicode = Unicode_ZiKu_New.GetRange(0, Unicode_ZiKu_New.Count) '后来加入的本次计算字库展开用到的unicode,+原控制器字库包含的unicode
                If Unicode_Contr_New.Count > 0 Then
                    For Each tmpUnicode In Unicode_Contr_New
                        If tmpList_Unicode.IndexOf(tmpUnicode) < 0 Then tmpList_Unicode.Add(tmpUnicode)
                    Next
                End If
                tmpList_Unicode.Sort()

                Dim findFontList = New List(Of FontEntity)
                findFontList = FontUtil.findFontChar(tmpList_Unicode)
                ' If no glyphs are found, the function returns True after the string table has
                ' been written, and the ZiKu code list and its count are left as they were.
                If findFontList.Count() = 0 Then Return True

                Dim bytes = FontUtil.generate(findFontList, &H8140000UI)
                'START 删除所有自造字和对应的Unicode

                If ReadWriteDataShow(0, 9, &H8140000UL, 0, Nothing, 60, 65) = False Then Return False   '删除所有自造字和对应的Unicode
                Threading.Thread.Sleep(50)
                If ReadWriteDataShow(0, 9, &H8140000UL, 1, Nothing, 65, 70) = False Then Return False   '删除所有自造字和对应的Unicode
                Threading.Thread.Sleep(250)
                '32个字节对齐
                ReDim revBytes(bytes.Length + (32 - bytes.Length Mod 32) - 1)
                For cc As Integer = 0 To bytes.Length - 1
                    revBytes(cc) = bytes(cc)
                Next
                If ReadWriteDataShow(0, 10, &H8140000UL, revBytes.Length, revBytes, 70, 90) = False Then Return False   '写自造字数据
                Threading.Thread.Sleep(50)

                '写入自造字正向列表文件（带索引）
                If ReadWriteDataShow(0, 9, &H8140000UL, 2, Nothing, -1, -1) = False Then Return False   '写自造字正向列表文件（带索引）
                Threading.Thread.Sleep(10)
                bytes = FontUtil.UshortListToBytes(Unicode_ZiKu_New, True)
                ' Register 30002 is the third count that ReadAllUnicode reads, and it gives the
                ' length of the list written at Unicode_ZiKu_Addr just below.
                If ReadWriteDataShow(0, 6, 30002, Unicode_ZiKu_New.Count, Nothing, -1, -1) = False Then Return False   '写所有Unicode数据
                ReDim revBytes(bytes.Length + (32 - bytes.Length Mod 32) - 1)
                For cc As Integer = 0 To bytes.Length - 1
                    revBytes(cc) = bytes(cc)
                Next
                If ReadWriteDataShow(0, 10, Unicode_ZiKu_Addr, revBytes.Length, revBytes, 90, 100) = False Then Return False
                ComCmd.ReadUcode = True
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Builds the same address-table-plus-strings block as WriteLongZiKu, but at &amp;H90780000. It
    ''' runs only the erase, write and finishing commands, with no glyph or code-list step, and any
    ''' exception returns False.
    ''' </summary>
    Public Function WriteLongZiKuNew() As Boolean
        Try
            Dim tmpUint32 = &H90780000UI
            Dim WordList As New List(Of Byte)
            Dim NoteList As New List(Of Byte)
            Dim utf8EC = New UTF8Encoding()


            tmpUint32 += (ZiKu_StrList.Count * 4) 'Primary form of the word address,one word occupies 4 bytes
            Dim CurTmpUInt32 = tmpUint32

            For Each TmpString In ZiKu_StrList
                Dim noteByte = utf8EC.GetBytes(TmpString.Trim)
                NoteList.AddRange(noteByte)
                NoteList.Add(0)

                Dim WordAddr = BitConverter.GetBytes(tmpUint32)
                WordList.AddRange(WordAddr)
                tmpUint32 += noteByte.Length + 1
            Next

            If ReadWriteDataShow(0, 9, &H90780000UI, 0, Nothing, 5, 10) = False Then Return False   '删除所有字体和对应的index文件

            Threading.Thread.Sleep(50)

            If ReadWriteDataShow(0, 9, &H90780000UI, 1, Nothing, 10, 15) = False Then Return False   '擦除整个区域

            Threading.Thread.Sleep(250)
            WordList.AddRange(NoteList)
            Dim revBytes(WordList.Count + (32 - WordList.Count Mod 32) - 1) As Byte
            For cc As Integer = 0 To WordList.Count - 1
                revBytes(cc) = WordList(cc)
            Next
            If ReadWriteDataShow(0, 10, &H90780000UI, revBytes.Length, revBytes, 15, 60) = False Then Return False   '需要写入的数据=数据一＋数据二
            Threading.Thread.Sleep(50)
            Threading.Thread.Sleep(50)

            If ReadWriteDataShow(0, 9, &H90780000UI, 2, Nothing, -1, -1) = False Then Return False

            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Runs addUnicode over every label string in Config_string, so Unicode_New and
    ''' Flag_WriteNewWord cover them all. The _Other variants are included only when MonitorVersion
    ''' is 17 or higher. ReadAllUnicode must have filled the controller lists first, as WriteFont
    ''' does.
    ''' </summary>
    Private Sub AddStrtoUnicode()
        addUnicode(Define_ACC5100.Config_string.传感器1字符串)
        addUnicode(Define_ACC5100.Config_string.传感器2字符串)
        addUnicode(Define_ACC5100.Config_string.传感器3字符串)
        addUnicode(Define_ACC5100.Config_string.传感器4字符串)
        addUnicode(Define_ACC5100.Config_string.传感器5字符串)
        addUnicode(Define_ACC5100.Config_string.传感器6字符串)
        addUnicode(Define_ACC5100.Config_string.传感器7字符串)
        addUnicode(Define_ACC5100.Config_string.传感器8字符串)
        addUnicode(Define_ACC5100.Config_string.传感器9字符串)
        addUnicode(Define_ACC5100.Config_string.传感器10字符串)
        addUnicode(Define_ACC5100.Config_string.开关量输入口1显示字符串)
        addUnicode(Define_ACC5100.Config_string.开关量输入口2显示字符串)
        addUnicode(Define_ACC5100.Config_string.开关量输入口3显示字符串)
        addUnicode(Define_ACC5100.Config_string.开关量输入口4显示字符串)
        addUnicode(Define_ACC5100.Config_string.开关量输入口5显示字符串)
        addUnicode(Define_ACC5100.Config_string.维护1标签)
        addUnicode(Define_ACC5100.Config_string.维护2标签)
        addUnicode(Define_ACC5100.Config_string.维护3标签)
        addUnicode(Define_ACC5100.Config_string.维护4标签)
        addUnicode(Define_ACC5100.Config_string.维护5标签)
        addUnicode(Define_ACC5100.Config_string.维护6标签)
        addUnicode(Define_ACC5100.Config_string.维护7标签)
        addUnicode(Define_ACC5100.Config_string.维护8标签)
        addUnicode(Define_ACC5100.Config_string.维护9标签)
        addUnicode(Define_ACC5100.Config_string.维护10标签)
        addUnicode(Define_ACC5100.Config_string.控制器描述)
        If MonitorVersion >= 17 Then
            addUnicode(Define_ACC5100.Config_string.传感器5字符串_Other)
            addUnicode(Define_ACC5100.Config_string.传感器6字符串_Other)
            addUnicode(Define_ACC5100.Config_string.传感器7字符串_Other)
            addUnicode(Define_ACC5100.Config_string.传感器8字符串_Other)
            addUnicode(Define_ACC5100.Config_string.传感器9字符串_Other)
            addUnicode(Define_ACC5100.Config_string.传感器10字符串_Other)
            addUnicode(Define_ACC5100.Config_string.开关量输入口1显示字符串_Other)
            addUnicode(Define_ACC5100.Config_string.开关量输入口2显示字符串_Other)
            addUnicode(Define_ACC5100.Config_string.开关量输入口3显示字符串_Other)
            addUnicode(Define_ACC5100.Config_string.开关量输入口4显示字符串_Other)
            addUnicode(Define_ACC5100.Config_string.开关量输入口5显示字符串_Other)
            addUnicode(Define_ACC5100.Config_string.维护1标签_Other)
            addUnicode(Define_ACC5100.Config_string.维护2标签_Other)
            addUnicode(Define_ACC5100.Config_string.维护3标签_Other)
            addUnicode(Define_ACC5100.Config_string.维护4标签_Other)
            addUnicode(Define_ACC5100.Config_string.维护5标签_Other)
            addUnicode(Define_ACC5100.Config_string.维护6标签_Other)
            addUnicode(Define_ACC5100.Config_string.维护7标签_Other)
            addUnicode(Define_ACC5100.Config_string.维护8标签_Other)
            addUnicode(Define_ACC5100.Config_string.维护9标签_Other)
            addUnicode(Define_ACC5100.Config_string.维护10标签_Other)
            addUnicode(Define_ACC5100.Config_string.控制器描述_Other)
        End If
    End Sub
    ''' <summary>
    ''' Regenerates glyphs for the characters the controller already lists. It reads the lists, runs
    ''' WriteFont in restore mode, then reads the lists again so the shared lists and strings match
    ''' the device. Any failure sets WorkNum to 0. Only a WriteFont failure shows the write-failed
    ''' message.
    ''' </summary>
    Public Sub RestoreCharDB()
        ProgressBar.Value = 10
        ProgressBar.Visible = True

        If ReadAllUnicode() = False Then
            Define_ACC5100.WorkNum = 0
            Exit Sub
        End If
        If WriteFont(True) = False Then
            Define_ACC5100.WorkNum = 0
            ProgressBar.Visible = False
            MsgBox(Common_ACC5100.Info(ParaSet_ACC5100.info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC5100.Info(ParaSet_ACC5100.info_Text.提示))
            Exit Sub
        Else
            ProgressBar.Value = 90
        End If
        If ReadAllUnicode() = False Then
            Define_ACC5100.WorkNum = 0
            Exit Sub
        End If

        ProgressBar.Visible = False
        MsgBox(Common_ACC5100.Info(ParaSet_ACC5100.info_Text.模块配置写入完成), MsgBoxStyle.Information, Common_ACC5100.Info(ParaSet_ACC5100.info_Text.提示))
        Exit Sub
    End Sub

    ''' <summary>
    ''' Sends function-9 commands with lengths 0, 1 and 2 at &amp;H8010000, then sets registers
    ''' 30001 and 30002 to zero. These are the new-list and ZiKu-list counts that ReadAllUnicode
    ''' reads, so the reread that follows finds both lists empty. Each failed step sets WorkNum to
    ''' 0, hides the bar and shows the write-failed message.
    ''' </summary>
    Public Sub RestoreStandardCharDB()
        ProgressBar.Value = 0
        ProgressBar.Visible = True

        If ReadWriteDataShow(0, 9, &H8010000UI, 0, Nothing, 0, 10) = False Then
            Define_ACC5100.WorkNum = 0
            ProgressBar.Visible = False
            MsgBox(Common_ACC5100.Info(ParaSet_ACC5100.info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC5100.Info(ParaSet_ACC5100.info_Text.提示))
            Exit Sub
        End If ' 删除所有自造字和对应的Unicode    0%~10%
        Threading.Thread.Sleep(50)
        If ReadWriteDataShow(0, 9, &H8010000UI, 1, Nothing, 10, 30) = False Then
            Define_ACC5100.WorkNum = 0
            ProgressBar.Visible = False
            MsgBox(Common_ACC5100.Info(ParaSet_ACC5100.info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC5100.Info(ParaSet_ACC5100.info_Text.提示))
            Exit Sub
        End If  '删除所有自造字和对应的Unicode    10%~30%
        Threading.Thread.Sleep(50)
        If ReadWriteDataShow(0, 9, &H8010000UI, 2, Nothing, 30, 60) = False Then
            Define_ACC5100.WorkNum = 0
            ProgressBar.Visible = False
            MsgBox(Common_ACC5100.Info(ParaSet_ACC5100.info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC5100.Info(ParaSet_ACC5100.info_Text.提示))
            Exit Sub
        End If   '写自造字正向列表文件（带索引）
        If ReadWriteDataShow(0, 6, 30001, 0, Nothing, 60, 80) = False Then
            Define_ACC5100.WorkNum = 0
            ProgressBar.Visible = False
            MsgBox(Common_ACC5100.Info(ParaSet_ACC5100.info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC5100.Info(ParaSet_ACC5100.info_Text.提示))
            Exit Sub
        End If    '写所有Unicode数据   60%~80%
        If ReadWriteDataShow(0, 6, 30002, 0, Nothing, 80, 90) = False Then
            Define_ACC5100.WorkNum = 0
            ProgressBar.Visible = False
            MsgBox(Common_ACC5100.Info(ParaSet_ACC5100.info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC5100.Info(ParaSet_ACC5100.info_Text.提示))
            Exit Sub
        End If

        '读字库
        If ReadAllUnicode() = False Then
            Define_ACC5100.WorkNum = 0
            Exit Sub
        End If

        ProgressBar.Value = 100
        ProgressBar.Visible = False
        MsgBox(Common_ACC5100.Info(ParaSet_ACC5100.info_Text.模块配置写入完成), MsgBoxStyle.Information, Common_ACC5100.Info(ParaSet_ACC5100.info_Text.提示))
        Exit Sub

    End Sub
    ''' <summary>
    ''' Sends one command and checks the reply, returning True on success and setting ComData_Err to
    ''' the opposite. Function codes 3 and 10 split DataLeng into frames of MaxNumPerFram, which are
    ''' registers for 3 and bytes for 10. Other codes send DataLeng in one frame. Function 6 sends
    ''' it as the value written. Replies to 3, 4 and 6 are CRC-checked and unpacked into InData.
    ''' Replies to 9 and 10 are checked by their echoed address.
    ''' </summary>
    Public Function ReadWriteDataShow(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As Integer, Optional ByVal ByteDatas() As Byte = Nothing, Optional ByVal startProgressBar As Integer = -1, Optional ByVal endProgressBar As Integer = -1) As Boolean
' ------------------------------------------------------------------------------------------------------------------------------------
' 串口通讯协议1，发送0x03读取数据寄存器，数据为16进制数据，数据表示：数据寄存器内存放的数值，高字节在后，低字节在前要交换;
' 发送0x04获取数据寄存器，数据是16进制，数据表示：数据寄存器内存放的数值；
' 发送0x06写数据寄存器，数据是16进制，数据表示：数据寄存器内存放的数值，高字节在后，低字节在前要交换，如果数据是10进制，
' 先从低字节转换成16进制再发送；需重新设计转换函数代码
' ------------------------------------------------------------------------------------------------------------------------------------

        Dim temp As Byte, SendBuf() As Byte, ReadBuf() As Byte, flag As Integer, SendNum As Byte = 3, Num As UShort, i As Integer = 0, Add_Add As UShort = 0, progressAdd As Integer = 0
        Dim tmp_Sum As UShort, tmp_PNum As Integer, RepeatNum As Int16
        Dim tmpU16 As UShort
        Dim Flag_DataRight As Boolean

        ' The retry budget is set once for the whole call and is not reset per frame, so three
        ' failed attempts in total across all frames end the transfer.
        RepeatNum = 3 '重复次数3次
        Dim MaxNumPerFram As UShort
        ' Any runtime error jumps to RWErr, which returns whatever Flag_DataRight holds at that
        ' moment.
        On Error GoTo RWErr
        Com_Hold = True
        If ComStyle = _ComType.Usb Then
            If FunNum = 10 Then
                MaxNumPerFram = 96
            Else
                MaxNumPerFram = 93
            End If

            ' Over USB the address byte becomes a rolling counter from 1 to 255 that skips 0. For
            ' 9 and 10 the reply's first byte is then compared against it.
            If YzCode = 255 Then YzCode = 0
            YzCode = YzCode + 1
            Addr = YzCode
        Else
            If FunNum = 10 Then
                MaxNumPerFram = 96
            ElseIf FunNum = 3 Then
                MaxNumPerFram = 40
            Else
                MaxNumPerFram = 120
            End If
            Addr = ModAddr
        End If

        Dim performedStep As Int16
        If startProgressBar <> -1 Then
            ' This is the number of frames used to spread the progress range. DataLeng 200 with 96
            ' per frame gives Ceiling(2.08) = 3.
            performedStep = IIf(DataLeng <= MaxNumPerFram, 1, Math.Ceiling(DataLeng / MaxNumPerFram))
        End If
        Do While True
            If DataLeng > MaxNumPerFram Then
                If FunNum = 3 Or FunNum = 10 Then
                    tmp_PNum = MaxNumPerFram
                Else
                    tmp_PNum = DataLeng
                End If
            Else
                tmp_PNum = DataLeng
            End If
            Do While True
                Flag_DataRight = False
                ' CRC校验码字节数
                If FunNum = 1 Then
                    If tmp_PNum <= 8 Then
                        ' A read of 3 or 4 expects address, function, byte count, 2*n data bytes
                        ' and 2 CRC bytes, so for n = 40 the reply is 85 bytes.
                        tmpU16 = 6 ' 信息码(10)+地址(1)+功能码(1)+CRC校验码(2)+回应码
                    Else
                        tmpU16 = tmp_PNum \ 8 + IIf(tmp_PNum Mod 8 <> 0, 1, 0) + 5 ' 信息码(10)+地址(1)+功能码(1)+CRC校验码(2)+回应码
                    End If
                    Num = CUShort(tmpU16 - 5)
                    SendNum = 3
                ElseIf FunNum = 3 Or FunNum = 4 Then
                    tmpU16 = tmp_PNum * 2 + 5 '5+信息码(10)+地址(1)+功能码(1)+CRC校验码(2)
                    Num = CUShort(tmpU16 - 5)
                    SendNum = 3
                ElseIf FunNum = 5 Or FunNum = 6 Then
                    ' A write of 5 or 6 expects the 8-byte echo of the request. Its data bytes at
                    ' offsets 4–5 are unpacked into InData(i).
                    tmpU16 = 8  '发送判定码(2)+地址(1)+功能码(1)+数据(2)+CRC校验码(2)
                    Num = tmpU16 - 6
                    SendNum = 4
                ElseIf FunNum = 9 Then
                    tmpU16 = 8
                ElseIf FunNum = 10 Then
                    tmpU16 = 8
                End If
                Dim tmpCRC As UShort
                If FunNum = 9 Then ' 发送判定码(2)+地址(1)+功能码(1)+寄存器开始寻址(4)+寄存器长度(2)+CRC校验码(2)
                    ReDim SendBuf(9)
                    SendBuf(0) = Addr
                    SendBuf(1) = FunNum
                    SendBuf(2) = StartAddr >> 24
                    SendBuf(3) = StartAddr >> 16 And &HFF
                    SendBuf(4) = StartAddr >> 8 And &HFF
                    SendBuf(5) = StartAddr And &HFF
                    SendBuf(6) = tmp_PNum >> 8
                    SendBuf(7) = tmp_PNum And 255
                    CRCH = &HFF : CRCL = &HFF
                    For tmpCRC = 0 To 7
                        Calc_CRC(SendBuf(tmpCRC))
                    Next tmpCRC
                    SendBuf(8) = CRCL
                    SendBuf(9) = CRCH 'CRC校验码H
                ElseIf FunNum = 10 Then
                    If tmp_PNum = 0 Then ReadWriteDataShow = True : Exit Function
                    ' The frame holds address, function, a 4-byte big-endian address, a one-byte
                    ' length, the data and the CRC with its low byte first. That makes tmp_PNum +
                    ' 9 bytes, which is why frames stay below 256 bytes.
                    ReDim SendBuf(tmp_PNum + 8)
                    SendBuf(0) = Addr
                    SendBuf(1) = FunNum
                    SendBuf(2) = (StartAddr + i) >> 24
                    SendBuf(3) = (StartAddr + i) >> 16 And &HFF
                    SendBuf(4) = (StartAddr + i) >> 8 And &HFF
                    SendBuf(5) = (StartAddr + i) And &HFF
                    SendBuf(6) = tmp_PNum '只支持小于256个字节的数
                    For tmpCRC = 0 To tmp_PNum - 1
                        SendBuf(7 + tmpCRC) = ByteDatas(tmpCRC + i)
                    Next tmpCRC
                    CRCH = &HFF : CRCL = &HFF
                    For tmpCRC = 0 To 6 + tmp_PNum
                        Calc_CRC(SendBuf(tmpCRC))
                    Next tmpCRC
                    SendBuf(7 + tmp_PNum) = CRCL
                    SendBuf(8 + tmp_PNum) = CRCH 'CRC校验码H
                Else ' 发送判定码(2)+地址(1)+功能码(1)+寄存器开始寻址(2)+寄存器长度(2)+CRC校验码(2)
                    ReDim SendBuf(7)
                    SendBuf(0) = Addr
                    SendBuf(1) = FunNum
                    SendBuf(2) = (StartAddr + i) >> 8
                    SendBuf(3) = (StartAddr + i) And 255
                    SendBuf(4) = tmp_PNum >> 8
                    SendBuf(5) = tmp_PNum And 255
                    CRCH = &HFF : CRCL = &HFF
                    Calc_CRC(SendBuf(0))
                    Calc_CRC(SendBuf(1))
                    Calc_CRC(SendBuf(2))
                    Calc_CRC(SendBuf(3))
                    Calc_CRC(SendBuf(4))
                    Calc_CRC(SendBuf(5))
                    SendBuf(6) = CRCL
                    SendBuf(7) = CRCH 'CRC校验码H
                End If '类型选择
                Debug.Print("send------ : " & SendBuf(4) & "-" & SendBuf(5))
                If ComStyle = _ComType.Usb Then
                    If USB_HID_ACC5100.WriteReport(SendBuf) = False Then               'WRITE
                        Threading.Thread.Sleep(5)
                        If USB_HID_ACC5100.WriteReport(SendBuf) = False Then
                            Threading.Thread.Sleep(10)
                            If USB_HID_ACC5100.WriteReport(SendBuf) = False Then
                                GoTo RWErr
                            End If
                        End If
                    End If
                Else
                    COM.WriteTimeout = 1000
                    COM.ReadTimeout = 2000
                    COM.DiscardOutBuffer()
                    COM.DiscardInBuffer()
                    COM.Write(SendBuf, 0, SendBuf.Length)
                End If

                ' Both buffers are reallocated at the expected reply length tmpU16. The serial
                ' wait below depends on that exact size.
                ReadBuf = SendBuf
                ReDim SendBuf(CShort(tmpU16 - 1))
                ReDim ReadBuf(CShort(tmpU16 - 1))
                Define_ACC5100.Tmr_Rxd_Flag = False
                Common_ACC5100.Tmr_Rxd.Interval = 3000
                Common_ACC5100.Tmr_Rxd.Enabled = True
                If ComStyle = _ComType.Usb Then
                    While Not Define_ACC5100.Tmr_Rxd_Flag
                        If USB_HID_ACC5100.ReadReport(ReadBuf) Then Exit While                'READ
                        Threading.Thread.Sleep(20)
                        If USB_HID_ACC5100.ReadReport(ReadBuf) Then Exit While
                        Threading.Thread.Sleep(20)
                        If USB_HID_ACC5100.ReadReport(ReadBuf) Then Exit While
                        System.Windows.Forms.Application.DoEvents()
                    End While
                    Common_ACC5100.Tmr_Rxd.Enabled = False
                Else
                    While Not Define_ACC5100.Tmr_Rxd_Flag ' 等待读取数据
                        ' The serial wait ends only when exactly tmpU16 bytes are buffered, or
                        ' when Tmr_Rxd_Flag is set. The timer is armed with a 3000 ms interval
                        ' beforehand.
                        If COM.BytesToRead = tmpU16 Then Exit While
                        System.Windows.Forms.Application.DoEvents()
                    End While
                    Common_ACC5100.Tmr_Rxd.Enabled = False
                    If COM.BytesToRead = tmpU16 Then COM.Read(ReadBuf, 0, tmpU16)
                End If

                If FunNum = 9 Or FunNum = 10 Then
                    Debug.Print("GET  : " & ReadBuf(4) & "-" & ReadBuf(5))
                    ' Bytes 4 and 5 of the reply must echo the low 16 bits of StartAddr+i. For 9
                    ' and 10 no CRC is checked.
                    If ReadBuf(0) = Addr And ReadBuf(1) = FunNum And ReadBuf(4) = ((StartAddr + i) >> 8 And &HFF) And ReadBuf(5) = ((StartAddr + i) And &HFF) Then
                        Flag_DataRight = True
                        System.Windows.Forms.Application.DoEvents()
                    Else
                        Flag_DataRight = False
                    End If
                Else
                    ' Preserve keeps earlier frames. Reading 80 registers in frames of 40 first
                    ' sizes InData to 40 elements and then to 80.
                    ReDim Preserve Define_ACC5100.InData(CInt(Num / 2 + i - 1)) ' 0 to tmpU16 - 6
                    CRCH = &HFF : CRCL = &HFF
                    For tmpCRC = 0 To tmpU16 - 3
                        Calc_CRC(ReadBuf(tmpCRC))
                        System.Windows.Forms.Application.DoEvents()
                    Next tmpCRC
                    If ReadBuf(tmpU16 - 2) = CRCL And ReadBuf(tmpU16 - 1) = CRCH Then
                        For tmpCRC = 0 To Num - 1 Step 2
                            ' Words are assembled with the first byte high. Reply data bytes 4E 2D
                            ' give 0x4E2D.
                            Define_ACC5100.InData(tmpCRC / 2 + i) = ReadBuf(CUShort(CULng(tmpCRC) + SendNum))
                            Define_ACC5100.InData(tmpCRC / 2 + i) = (Define_ACC5100.InData(tmpCRC / 2 + i) << 8) + ReadBuf(CUShort(CUShort(tmpCRC + SendNum + 1)))
                        Next
                        Flag_DataRight = True
                    End If
                    If Not Flag_DataRight Then
                        RepeatNum = RepeatNum - 1
                        If RepeatNum > 0 Then
                            GoTo Repeat
                        Else
                            GoTo RWErr
                        End If
                    End If
                End If
                If startProgressBar <> -1 Then
                    ' With the range 30 to 80 and 3 frames, the bar shows 30 + Floor(50/3) = 46,
                    ' then 63, then 80.
                    ProgressBar.Value = CInt(startProgressBar + Math.Floor(CInt((i \ MaxNumPerFram + 1) * (endProgressBar - startProgressBar)) / performedStep))
                End If

                ' Only split transfers use the echo check to retry. A single-frame transfer goes
                ' to RWEnd, and for 9 and 10 RWEnd counts it as successful.
                If DataLeng > MaxNumPerFram And (FunNum = 3 Or FunNum = 10) Then
                    If Flag_DataRight Then
                        Exit Do
                    Else
                        RepeatNum = RepeatNum - 1
                        If RepeatNum > 0 Then GoTo Repeat
                        GoTo RWErr
                    End If
                Else
                    GoTo RWEnd
                End If
' GoTo Repeat lands on the inner Loop, which rebuilds and resends the same frame with the same
' offset i.
Repeat:
            Loop
            ' The offset and the remaining length move by a full frame. On the last pass DataLeng
            ' drops to MaxNumPerFram or less, and that frame ends at RWEnd.
            i = i + MaxNumPerFram
            DataLeng = DataLeng - MaxNumPerFram
            If Flag_DataRight Then Add_Add = 0

        Loop
RWEnd:
        If FunNum = 9 Or FunNum = 10 Then Flag_DataRight = True
RWErr:
        If Not Flag_DataRight Then ComData_Err = True Else ComData_Err = False
        ' Com_Hold is cleared on both the success path and the error path, because RWEnd falls
        ' through into RWErr.
        Com_Hold = False
        Return Flag_DataRight
    End Function

End Module
