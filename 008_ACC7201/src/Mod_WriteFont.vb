' Transfers display data to a device over USB reports or a serial port: text labels packed into
' config registers, the lists of extra character codes the device holds, glyph data for those
' codes, a table of long strings, and full-screen pictures. ReadAllUnicode pulls the device's
' three code lists into the module-level lists. WriteFont and WriteLongZiKu compare those lists
' with the configured text, have FontUtil build glyphs for the merged, sorted code set, and write
' the result to flash. Each flash write runs in the same order through ReadWriteDataShow: function
' 9 with counts 0 and 1, a pause, function 10 with the data padded to the next multiple of 32
' bytes, then function 9 with count 2. Code lists are then written as a function 6 count followed
' by a function 10 list write. ReadWriteDataShow splits data into packets, frames each with
' address, function and CRC, retries failed replies, drives ProgressBar and leaves read words in
' the shared InData array.
Imports System.Threading
Imports System.Text
Imports NorleNix.Common

Module Mod_WriteFont
    ''' <summary>
    ''' Codes the device reports in its base table, read from Unicode_Normal_Addr; characters found
    ''' here need no new glyphs.
    ''' </summary>
    Public Unicode_Contr_Normal As New List(Of UShort)
    ''' <summary>
    ''' Codes the device reports as already added, read from 20004. WriteFont rewrites this list
    ''' from Unicode_New, and WriteLongZiKu merges it back into the font so these glyphs survive a
    ''' font rewrite.
    ''' </summary>
    Public Unicode_Contr_New As New List(Of UShort)
    ''' <summary>
    ''' Working set rebuilt by each WriteFont call: every configured character above 255 that
    ''' PDFix_Char does not exclude and that is not in Unicode_Contr_Normal, without duplicates.
    ''' </summary>
    Public Unicode_New As New List(Of UShort)
    ''' <summary>
    ''' Codes the device reports in its long-string list, read from Unicode_ZiKu_Addr; WriteFont
    ''' merges them into the glyph set.
    ''' </summary>
    Public Unicode_Contr_ZiKu As New List(Of UShort)
    ''' <summary>
    ''' Codes that WriteLongZiKu writes to Unicode_ZiKu_Addr when Flag_WriteNewZiKu is set.
    ''' </summary>
    Public Unicode_ZiKu_New As New List(Of UShort)
    ''' <summary>
    ''' Strings that WriteLongZiKu packs into its pointer table, in list order.
    ''' </summary>
    Public ZiKu_StrList As New List(Of String)
    ''' <summary>
    ''' Unicode_New_Addr holds the three list lengths at offsets 0 to 2, which ReadAllUnicode reads;
    ''' the function 6 writes to 20001 and 20002 set the second and third lengths.
    ''' </summary>
    Public Const Unicode_Normal_Addr As ULong = 25000
    Public Const Unicode_New_Addr As ULong = 20000
    Public Const Unicode_ZiKu_Addr As ULong = 22000
    ''' <summary>
    ''' Set by addUnicode when a configured character is in neither device list; WriteFont skips all
    ''' device traffic while this stays False.
    ''' </summary>
    Public Flag_WriteNewWord As Boolean
    Public Flag_WriteNewZiKu As Boolean
    ''' <summary>
    ''' Rebuilds a UTF-8 string from up to Length consecutive config entries, each holding two bytes
    ''' in BitConverter order (low byte first on a little-endian machine). A zero first byte ends
    ''' the text, and a zero second byte keeps the first byte and then ends it. Example: entries
    ''' 0x4241 and 0x0043 give bytes 41 42 43, decoded as "ABC". fromModValue reads ModValue instead
    ''' of IndataValue, and the result is trimmed.
    ''' </summary>
    Public Function stringFromConfig(ByRef Config As BigConfig, ByVal Start As Short, Optional ByVal Length As Short = 15, Optional ByVal fromModValue As Boolean = False) As String
        Dim ret As String = ""
        Dim result As New List(Of Byte)
        For i As Integer = 0 To Length - 1
            Dim tmp As UShort
            If fromModValue Then
                tmp = Config.ConfigList(Start + i).ModValue
            Else
                tmp = Config.ConfigList(Start + i).IndataValue
            End If
            Dim tmpByte() As Byte = BitConverter.GetBytes(tmp)
            If tmpByte(0) = 0 Then Exit For
            If tmpByte(1) = 0 Then
                result.Add(tmpByte(0))
                Exit For
            Else
                result.AddRange(tmpByte)
            End If
        Next
        Dim utf8 As New UTF8Encoding()
        ret = utf8.GetString(result.ToArray)
        Return ret.Trim
    End Function
    ''' <summary>
    ''' Inverse of stringFromConfig: packs the trimmed string as UTF-8 into Length entries of
    ''' IndataValue, two bytes per entry, zero-padded. Nothing is written for a Nothing string.
    ''' </summary>
    Public Sub string2Config(ByVal str As String, ByRef Config As BigConfig, ByVal Start As Short, Optional ByVal Length As Short = 15)
        If str Is Nothing Then Return
        Dim tmpByteArr() As Byte
        Dim a As UShort
        str = str.Trim
        Dim result As New List(Of Byte)
        Dim utf8 As New UTF8Encoding()
        For a = 1 To str.Length
            Dim val As String = Mid(str, a, 1)
            tmpByteArr = utf8.GetBytes(val)
            ' Stops before any character whose bytes would reach Length*2, so the text takes at
            ' most Length*2-1 bytes and at least one zero byte follows it. With Length 15, 29
            ' ASCII characters fit and the 30th is dropped.
            If (tmpByteArr.Length + result.Count >= Length * 2) Then Exit For
            result.AddRange(tmpByteArr)
        Next
        ' Zero-fills up to Length*2 bytes so every entry below gets a full pair and unused entries
        ' become 0.
        For a = result.Count + 1 To Length * 2
            'PUSH 0
            result.Add(0)
        Next
        For i As Integer = 0 To Length - 1
            ' "ABC" becomes bytes 41 42 43 00 …, so entry 0 is 0x4241 and entry 1 is 0x0043 on a
            ' little-endian machine.
            Config.ConfigList(Start + i).IndataValue = BitConverter.ToUInt16(result.ToArray, i * 2)
        Next
    End Sub
    ''' <summary>
    ''' Trims a late-bound text control's Text so its UTF-8 size stays below MaxByte, then puts the
    ''' caret at the end. It scans prefixes from MaxByte\3 characters upward and cuts at the first
    ''' prefix of exactly MaxByte-1 bytes, or one character short of the first prefix that reaches
    ''' MaxByte. Example with MaxByte 30 and twelve 3-byte characters: the 10-character prefix is 30
    ''' bytes, so the text becomes 9 characters (27 bytes).
    ''' </summary>
    Public Sub ChkTxtMaxByte_UTF8(ByVal sender As Object, Optional ByVal MaxByte As Integer = 30)
        Dim Leng, MxLen As Integer
        Dim a As Integer
        MxLen = MaxByte - 1

        ' Text below MaxByte-1 bytes is left untouched.
        If System.Text.Encoding.UTF8.GetBytes(sender.Text).Length >= MaxByte - 1 Then
            For a = MaxByte \ 3 To MxLen
                Leng = System.Text.Encoding.UTF8.GetBytes(Left(sender.Text, a)).Length
                If Leng = MxLen Then
                    sender.Text = Left(sender.Text, a)
                    sender.SelectionStart = sender.Text.Length
                    Exit For
                ElseIf Leng >= MaxByte Then
                    sender.Text = Left(sender.Text, a - 1)
                    sender.SelectionStart = sender.Text.Length
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Adds the characters of one configured string to Unicode_New, and raises Flag_WriteNewWord
    ''' when a character is unknown to both device lists. A character already in Unicode_Contr_New
    ''' still goes into Unicode_New without raising the flag, so the list written back to the device
    ''' holds every added code still in use. Nothing or empty input is ignored, and characters are
    ''' taken as single UTF-16 units through AscW.
    ''' </summary>
    Sub addUnicode(ByVal str As String)
        If str Is Nothing Then Exit Sub
        If str.Length = 0 Then Exit Sub
        str = str.Trim
        Dim i As Integer = 0
        Dim c As UShort
        For i = 0 To str.Length - 1
            c = AscW(str(i))
            ' Codes in the excluded ranges of PDFix_Char never enter the font lists.
            If PDFix_Char(c) Then Continue For
            If c > 255 And Unicode_Contr_Normal.IndexOf(c) < 0 And Unicode_Contr_New.IndexOf(c) < 0 Then
                Flag_WriteNewWord = True
            End If
            If c > 255 And Unicode_Contr_Normal.IndexOf(c) < 0 And Unicode_New.IndexOf(c) < 0 Then
                Unicode_New.Add(c)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Returns True for code points in the listed ranges, which addUnicode skips; any other code
    ''' above 255 is a candidate for a generated glyph. Example: 0x0E01 (3585) lies inside 3584–3711
    ''' and returns True, while 0x4E2D returns False.
    ''' </summary>
    Public Function PDFix_Char(ByVal tmpUshort As UShort) As Boolean
        ' 0 - 255!泰文 E00 - E7F ~ ~!框   
        If tmpUshort >= 0 And tmpUshort <= 255 Then 'English
            Return (True)
        ElseIf tmpUshort >= 3584 And tmpUshort <= 3711 Then '泰文 E00 - E7F
            Return (True)
        ElseIf tmpUshort >= 1024 And tmpUshort <= 1327 Then '俄文 0400 - 052F
            Return (True)
        ElseIf tmpUshort >= 1424 And tmpUshort <= 1535 Then 'hebrew 0590 - 5FF
            Return (True)
        ElseIf tmpUshort >= 1536 And tmpUshort <= 1791 Then '0600 – 06FF Arabic阿拉伯语
            Return (True)
        ElseIf tmpUshort >= 1872 And tmpUshort <= 1919 Then '0750 - 077F 阿拉伯语
            Return (True)
        ElseIf tmpUshort >= 64336 And tmpUshort <= 65023 Then 'FB50 - FDFF 阿拉伯表现形式-A
            Return (True)
        ElseIf tmpUshort >= 65136 And tmpUshort <= 65279 Then 'FE70 - FEFF 阿拉伯表现形式-B
            Return (True)
        End If
        Return (False)
    End Function
    ''' <summary>
    ''' Rewrites the glyph region and, in normal mode, the added-code list. Normal mode gathers
    ''' codes from the configuration and returns True without touching the device when nothing new
    ''' was found. Restore mode regenerates glyphs for the codes the device already lists, so it
    ''' needs a prior ReadAllUnicode, and it does not rewrite the code list. Any exception or failed
    ''' transfer returns False.
    ''' </summary>
    Public Function WriteFont(Optional ByVal isRestoreStandardCharDB As Boolean = False) As Boolean
        Try
            ' Unicode_New and the flag are reset per call; otherwise stale entries from an earlier
            ' call would be written again.
            Unicode_New.Clear()
            Flag_WriteNewWord = False

            If Not isRestoreStandardCharDB Then
                AddStrtoUnicode()
            Else
                ' Restore mode always writes, using both device lists as they were last read.
                Flag_WriteNewWord = True
                Unicode_New.AddRange(Unicode_Contr_New)
                Unicode_New.AddRange(Unicode_Contr_ZiKu)
            End If

            If Flag_WriteNewWord = False Then Return True

            Dim tmpUnicodeList As New List(Of UShort)
            If Not isRestoreStandardCharDB Then
                ' The glyph region holds glyphs for both the added codes and the long-string
                ' codes, so the long-string codes are merged back in; without them a rewrite would
                ' drop their glyphs. GetRange copies the list, so the Sort below leaves the module
                ' lists in their original order.
                If Unicode_Contr_ZiKu.Count > 0 Then
                    tmpUnicodeList = Unicode_Contr_ZiKu.GetRange(0, Unicode_Contr_ZiKu.Count)
                    For Each uc As UShort In Unicode_New
                        If tmpUnicodeList.IndexOf(uc) < 0 Then tmpUnicodeList.Add(uc)
                    Next
                Else
                    tmpUnicodeList = Unicode_New.GetRange(0, Unicode_New.Count)
                End If
            Else
                ' Here the list is Unicode_New itself, so the Sort below reorders Unicode_New.
                tmpUnicodeList = Unicode_New
                ' When both device lists are empty there is nothing to restore.
                If tmpUnicodeList.Count = 0 Then Return True
            End If
            ' Codes go to FontUtil in ascending order.
            tmpUnicodeList.Sort()
            Dim lstFontEntity As New List(Of FontEntity)
            lstFontEntity = FontUtil.findFontChar(tmpUnicodeList)
            ' When no glyphs are found for any code, nothing is erased or written and True is
            ' returned.
            If lstFontEntity.Count = 0 Then
                Return True
            End If
            Dim bb() As Byte
            ' The same base address is passed to the generator and to the flash commands below.
            bb = FontUtil.generate(lstFontEntity, 135528448)

            ' Function 9 (labelled flash erase in ReadWriteDataShow) runs with counts 0 and then 1
            ' to prepare the region; the pauses give the device time between commands.
            If ReadWriteDataShow(0, 9, 135528448, 0, Nothing, 0, 10) = False Then Return False
            Thread.Sleep(50)
            If ReadWriteDataShow(0, 9, 135528448, 1, Nothing, 10, 30) = False Then Return False

            Thread.Sleep(250)

            ' Pads to the next multiple of 32 bytes, adding a full 32 when the data is already
            ' aligned: 100 bytes become 128, and 96 also become 128. The extra bytes are zero.
            Dim ByDat(0 To bb.Length + (32 - bb.Length Mod 32) - 1) As Byte
            Dim a As Integer
            For a = 0 To bb.Length - 1
                ByDat(a) = bb(a)
            Next
            ' Sent in packets of 96 bytes, with progress moving from 30 to 80.
            If ReadWriteDataShow(0, 10, 135528448, ByDat.Length, ByDat, 30, 80) = False Then Return False

            Thread.Sleep(50)
            ' Function 9 with count 2 follows the data write in every flash sequence in this
            ' module.
            If ReadWriteDataShow(0, 9, 135528448, 2, Nothing) = False Then Return False

            If Not isRestoreStandardCharDB Then
                Thread.Sleep(10)
                bb = FontUtil.UshortListToBytes(Unicode_New, True)
                ' Function 6 carries the count in the register's value field (see
                ' ReadWriteDataShow), which sets the second length read by ReadAllUnicode.
                If ReadWriteDataShow(0, 6, 20001, Unicode_New.Count, Nothing, 80, 90) = False Then Return False
                Dim DD(0 To bb.Length + (32 - bb.Length Mod 32) - 1) As Byte
                For a = 0 To bb.Length - 1
                    DD(a) = bb(a)
                Next
                ' The code list goes to 20004, where ReadAllUnicode reads Unicode_Contr_New, so
                ' the next read sees the new set.
                If ReadWriteDataShow(0, 10, 20004, DD.Length, DD, 90, 100) = False Then Return (False)

                ComCmd.ReadUcode = True
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Refreshes the three device code lists and the strings derived from them. It reads four
    ''' registers at Unicode_New_Addr, uses the first three as list lengths, then reads each
    ''' non-empty list. Each read leaves its words in the shared InData array, which is copied right
    ''' after the call, before the next read overwrites it. Returns False at the first failed read,
    ''' leaving lists not yet reached unchanged.
    ''' </summary>
    Public Function ReadAllUnicode() As Boolean
        If ReadWriteDataShow(ModAddr, 3, Unicode_New_Addr, 4, Nothing, -1, -1) = False Then
            Return (False)
        End If
        Dim Len1 As UShort = InData(0)
        Dim Len2 As UShort = InData(1)
        Dim Len3 As UShort = InData(2)

        Unicode_Contr_Normal.Clear()
        If Len1 > 0 Then
            If ReadWriteDataShow(ModAddr, 3, Unicode_Normal_Addr, Len1, Nothing, -1, -1) = False Then Return (False)
            Unicode_Contr_Normal.AddRange(InData)
        End If

        Dim tmp1 As String = ""
        StrWord = ""
        StrWordUcode = ""
        For a As Integer = 0 To Unicode_Contr_Normal.Count - 1
            ' Adding 65536 forces five hex digits, so Mid yields four zero-padded digits: 0x41
            ' gives "10041" and then "0041".
            tmp1 = Mid(Hex(Unicode_Contr_Normal(a) + 65536), 2, 4)
            StrWordUcode &= tmp1
            ' StrWord gets the character for each code, while StrWordUcode gets the concatenated
            ' four-digit hex codes.
            StrWord &= ChrW(CInt("&h" & tmp1))
        Next

        Unicode_Contr_New.Clear()
        If Len2 > 0 Then
            If ReadWriteData(ModAddr, 3, 20004, Len2, 0, -1, 100) = False Then Return (False)
            Unicode_Contr_New.AddRange(InData)
        End If

        tmp1 = ""
        MenuString = ""
        OtherStrWordUcode = ""
        ' MenuString and OtherStrWordUcode are built from the added codes.
        For a As Integer = 0 To Unicode_Contr_New.Count - 1
            tmp1 = Mid(Hex(Unicode_Contr_New(a) + 65536), 2, 4)
            OtherStrWordUcode &= tmp1
            MenuString &= ChrW(CInt("&h" & tmp1))
        Next

        Unicode_Contr_ZiKu.Clear()
        If Len3 > 0 Then
            If ReadWriteData(ModAddr, 3, Unicode_ZiKu_Addr, Len3, 0, -1, 100) = False Then Return (False)
            Unicode_Contr_ZiKu.AddRange(InData)
            ' Long-string codes extend OtherStrWordUcode in hex but add no characters to
            ' MenuString.
            For a As Integer = 0 To Unicode_Contr_ZiKu.Count - 1
                tmp1 = Mid(Hex(Unicode_Contr_ZiKu(a) + 65536), 2, 4)
                OtherStrWordUcode &= tmp1
            Next
        End If
        Return True
    End Function
    ''' <summary>
    ''' Writes the long-string table, then, when Flag_WriteNewZiKu is set, regenerates glyphs and
    ''' writes Unicode_ZiKu_New. The table starts with one 4-byte pointer per string, followed by
    ''' the strings as null-terminated UTF-8, and each pointer is the absolute address of its
    ''' string. Example with "AB" and "C": the pointers are base+8 and base+11, followed by bytes 41
    ''' 42 00 43 00. Returns False on a failed transfer or an exception.
    ''' </summary>
    Public Function WriteLongZiKu() As Boolean
        Try
            Dim a As UInteger = &H8160000
            Dim ZiKuDat As New List(Of Byte)
            Dim StrDat As New List(Of Byte)
            Dim u8 As New UTF8Encoding()
            ' The first string starts right after the pointer table.
            a = a + ZiKu_StrList.Count * 4
            For Each c As String In ZiKu_StrList
                Dim d() As Byte = u8.GetBytes(c.Trim)
                StrDat.AddRange(d)
                StrDat.Add(0)
                ' Pointer bytes come from BitConverter, so their order follows the machine (low
                ' byte first on little-endian).
                Dim e() As Byte = BitConverter.GetBytes(a)
                ZiKuDat.AddRange(e)
                ' Advances past the string and its terminator; Trim also affects the stored bytes.
                a = a + d.Length + 1
            Next

            If ReadWriteDataShow(0, 9, &H8160000, 0, Nothing, 5, 10) = False Then Return False
            Thread.Sleep(50)
            If ReadWriteDataShow(0, 9, &H8160000, 1, Nothing, 10, 15) = False Then Return False

            Thread.Sleep(250)
            ' The pointer table comes first and the string data is appended after it, matching the
            ' addresses computed above.
            ZiKuDat.AddRange(StrDat)

            ' Uses the same 32-byte padding as WriteFont.
            Dim ByteDat(0 To ZiKuDat.Count + (32 - ZiKuDat.Count Mod 32) - 1) As Byte
            Dim i As Integer
            For i = 0 To ZiKuDat.Count - 1
                ByteDat(i) = ZiKuDat(i)
            Next

            If ReadWriteDataShow(0, 10, &H8160000, ByteDat.Length, ByteDat, 15, 60) = False Then Return False
            Thread.Sleep(50)
            Thread.Sleep(50)

            If ReadWriteDataShow(0, 9, &H8160000, 2, Nothing, -1, -1) = False Then Return False

            If Flag_WriteNewZiKu Then
                Dim ExtUnicodeList As New List(Of UShort)
                ExtUnicodeList = Unicode_ZiKu_New.GetRange(0, Unicode_ZiKu_New.Count)
                ' Codes already added through WriteFont are merged in so the font rewrite keeps
                ' their glyphs. GetRange copies the list, so Unicode_ZiKu_New itself is not
                ' sorted.
                If Unicode_Contr_New.Count > 0 Then
                    For Each aa As UShort In Unicode_Contr_New
                        If ExtUnicodeList.IndexOf(aa) < 0 Then ExtUnicodeList.Add(aa)
                    Next
                End If
                ExtUnicodeList.Sort()
                Dim lstFontEntity As New List(Of FontEntity)
                lstFontEntity = FontUtil.findFontChar(ExtUnicodeList)
                ' When no glyphs are found, the table has already been written but the code list
                ' is not, and True is returned.
                If lstFontEntity.Count = 0 Then
                    Return True
                End If
                Dim bb() As Byte
                bb = FontUtil.generate(lstFontEntity, 135528448)

                If ReadWriteDataShow(0, 9, 135528448, 0, Nothing, 60, 65) = False Then Return False
                Thread.Sleep(50)
                If ReadWriteDataShow(0, 9, 135528448, 1, Nothing, 65, 70) = False Then Return False

                Thread.Sleep(250)

                Dim ByDat(0 To bb.Length + (32 - bb.Length Mod 32) - 1) As Byte
                Dim f As Integer
                For f = 0 To bb.Length - 1
                    ByDat(f) = bb(f)
                Next
                If ReadWriteDataShow(0, 10, 135528448, ByDat.Length, ByDat, 70, 90) = False Then Return False

                Thread.Sleep(50)
                If ReadWriteDataShow(0, 9, 135528448, 2, Nothing, -1, -1) = False Then Return False

                Thread.Sleep(10)
                bb = FontUtil.UshortListToBytes(Unicode_ZiKu_New, True)
                ' Sets the third length read by ReadAllUnicode.
                If ReadWriteDataShow(0, 6, 20002, Unicode_ZiKu_New.Count, Nothing, -1, -1) = False Then Return False
                Dim DD(0 To bb.Length + (32 - bb.Length Mod 32) - 1) As Byte
                For f = 0 To bb.Length - 1
                    DD(f) = bb(f)
                Next
                ' The list lands at Unicode_ZiKu_Addr, where ReadAllUnicode reads
                ' Unicode_Contr_ZiKu.
                If ReadWriteDataShow(0, 10, Unicode_ZiKu_Addr, DD.Length, DD, 90, 100) = False Then Return False
                ComCmd.ReadUcode = True
            End If
            Return (True)
        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Feeds each configured label into addUnicode; labels with the _Str suffix are added only when
    ''' MonitorVersion is 31 or higher.
    ''' </summary>
    Private Sub AddStrtoUnicode()
        addUnicode((Config_string.传感器3字符串))
        addUnicode((Config_string.传感器4字符串))
        addUnicode((Config_string.传感器5字符串))
        addUnicode((Config_string.传感器6字符串))
        addUnicode((Config_string.传感器7字符串))
        addUnicode((Config_string.传感器8字符串))
        addUnicode((Config_string.传感器9字符串))
        addUnicode((Config_string.传感器10字符串))
        addUnicode((Config_string.开关量输入口1显示字符串))
        addUnicode((Config_string.开关量输入口2显示字符串))
        addUnicode((Config_string.开关量输入口3显示字符串))
        addUnicode((Config_string.开关量输入口4显示字符串))
        addUnicode((Config_string.开关量输入口5显示字符串))
        addUnicode((Config_string.开关量输入口6显示字符串))
        addUnicode((Config_string.开关量输入口7显示字符串))
        addUnicode((Config_string.开关量输入口8显示字符串))
        addUnicode((Config_string.开关量输入口9显示字符串))
        addUnicode((Config_string.开关量输入口10显示字符串))
        addUnicode((Config_string.维护8标签))
        addUnicode((Config_string.维护9标签))
        addUnicode((Config_string.维护10标签))
        addUnicode((Config_string.AIN8传感器1字符串))
        addUnicode((Config_string.AIN8传感器2字符串))
        addUnicode((Config_string.AIN8传感器3字符串))
        addUnicode((Config_string.AIN8传感器4字符串))
        addUnicode((Config_string.AIN8传感器5字符串))
        addUnicode((Config_string.AIN8传感器6字符串))
        addUnicode((Config_string.AIN8传感器7字符串))
        addUnicode((Config_string.AIN8传感器8字符串))
        addUnicode((Config_string.AIN8_2传感器1字符串))
        addUnicode((Config_string.AIN8_2传感器2字符串))
        addUnicode((Config_string.AIN8_2传感器3字符串))
        addUnicode((Config_string.AIN8_2传感器4字符串))
        addUnicode((Config_string.AIN8_2传感器5字符串))
        addUnicode((Config_string.AIN8_2传感器6字符串))
        addUnicode((Config_string.AIN8_2传感器7字符串))
        addUnicode((Config_string.AIN8_2传感器8字符串))
        If MonitorVersion >= 31 Then
            addUnicode((Config_string.传感器3字符串_Str))
            addUnicode((Config_string.传感器4字符串_Str))
            addUnicode((Config_string.传感器5字符串_Str))
            addUnicode((Config_string.传感器6字符串_Str))
            addUnicode((Config_string.传感器7字符串_Str))
            addUnicode((Config_string.传感器8字符串_Str))
            addUnicode((Config_string.传感器9字符串_Str))
            addUnicode((Config_string.传感器10字符串_Str))
            addUnicode((Config_string.开关量输入口1显示字符串_Str))
            addUnicode((Config_string.开关量输入口2显示字符串_Str))
            addUnicode((Config_string.开关量输入口3显示字符串_Str))
            addUnicode((Config_string.开关量输入口4显示字符串_Str))
            addUnicode((Config_string.开关量输入口5显示字符串_Str))
            addUnicode((Config_string.开关量输入口6显示字符串_Str))
            addUnicode((Config_string.开关量输入口7显示字符串_Str))
            addUnicode((Config_string.开关量输入口8显示字符串_Str))
            addUnicode((Config_string.开关量输入口9显示字符串_Str))
            addUnicode((Config_string.开关量输入口10显示字符串_Str))
            addUnicode((Config_string.维护8标签_Str))
            addUnicode((Config_string.维护9标签_Str))
            addUnicode((Config_string.维护10标签_Str))
        End If
    End Sub

    ''' <summary>
    ''' Re-reads the device lists, regenerates the glyph region from them with WriteFont(True), and
    ''' reads again so the module lists match the device. A failed read sets WorkNum to 0 and exits
    ''' without a message; a failed write also hides the bar and shows the failure text.
    ''' </summary>
    Public Sub RestoreCharDB()
        ProgressBar.Value = 10
        ProgressBar.Visible = True
        If ReadAllUnicode() = False Then
            WorkNum = 0
            Exit Sub
        End If
        If WriteFont(True) = False Then
            WorkNum = 0
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_ACC7200.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7200.info_Text.提示))
            Exit Sub
        End If
        ProgressBar.Value = 90
        If ReadAllUnicode() = False Then
            WorkNum = 0
            Exit Sub
        End If
        ProgressBar.Visible = False
        MsgBox(Info(ParaSet_ACC7200.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_ACC7200.info_Text.提示))
    End Sub

    ''' <summary>
    ''' Runs function 9 with counts 0, 1 and 2 on a separate region, with no data written between
    ''' them. It then sets the added-code and long-string list lengths to 0 through function 6 at
    ''' 20001 and 20002, so the following ReadAllUnicode finds both lists empty. Each failed step
    ''' sets WorkNum to 0, hides the bar and reports failure.
    ''' </summary>
    Public Sub RestoreStandardCharDB()
        ProgressBar.Value = 0
        ProgressBar.Visible = True

        If ReadWriteDataShow(0, 9, 134283264, 0, Nothing, 0, 10) = False Then
            WorkNum = 0
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_ACC7200.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7200.info_Text.提示))
            Exit Sub
        End If
        Thread.Sleep(50)
        If ReadWriteDataShow(0, 9, 134283264, 1, Nothing, 10, 30) = False Then
            WorkNum = 0
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_ACC7200.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7200.info_Text.提示))
            Exit Sub
        End If
        Thread.Sleep(50)
        If ReadWriteDataShow(0, 9, 134283264, 2, Nothing, 30, 60) = False Then
            WorkNum = 0
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_ACC7200.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7200.info_Text.提示))
            Exit Sub
        End If

        If ReadWriteDataShow(0, 6, 20001, 0, Nothing, 60, 80) = False Then
            WorkNum = 0
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_ACC7200.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7200.info_Text.提示))
            Exit Sub
        End If

        If ReadWriteDataShow(0, 6, 20002, 0, Nothing, 80, 90) = False Then
            WorkNum = 0
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_ACC7200.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7200.info_Text.提示))
            Exit Sub
        End If

        If ReadAllUnicode() = False Then
            WorkNum = 0
            Exit Sub
        End If
        ProgressBar.Value = 100
        ProgressBar.Visible = False
        MsgBox(Info(ParaSet_ACC7200.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_ACC7200.info_Text.提示))
    End Sub

    ''' <summary>
    ''' Sends the 272 by 480 PicData4300 image in this order: function 9 with counts 0 and 1 on the
    ''' first region, count 1 on a second region, the pixel bytes, then count 2 on the first region.
    ''' Returns False on a failed step. An exception during the data write is caught, and the final
    ''' step still runs.
    ''' </summary>
    Public Function WritePicture() As Boolean
        ProgressBar.Value = 0
        If ReadWriteDataShow(0, 9, &H81A0000, 0, Nothing, 0, 10) = False Then
            Return False
        End If
        If ReadWriteDataShow(0, 9, &H81A0000, 1, Nothing, 10, 30) = False Then
            Return False
        End If
        Thread.Sleep(50)
        If ReadWriteDataShow(0, 9, &H81C0000, 1, Nothing, 10, 30) = False Then
            Return False
        End If
        ' Row-major flattening: pixel (a, b) goes to index a*480+b, so row 1 starts at 480, and
        ' 272*480 = 130560 words.
        Dim picbyte() As UInt16 = New UInt16(130560 - 1) {}
        For a As Integer = 0 To 271
            For b As Integer = 0 To 479
                picbyte(b + a * 480) = PicData4300(a, b)
            Next
        Next
        Dim bytestream() As Byte = New Byte(261120 - 1) {}
        ' Each 16-bit pixel becomes two bytes, low byte first, so index 480 becomes bytes 960 and
        ' 961. Since a is even, a/2 is exact.
        For a As Integer = 0 To 261119 Step 2
            bytestream(a) = picbyte(a / 2) Mod 256
            bytestream(a + 1) = picbyte(a / 2) >> 8
        Next
        Try
            If ReadWriteDataShow(0, 10, &H81A0000, bytestream.Length, bytestream, 0, 80) = False Then
                Return False
            End If
        Catch ex As Exception

        End Try
        ProgressBar.Value = 90
        If ReadWriteDataShow(0, 9, &H81A0000, 2, Nothing) = False Then
            Return False
        End If
        ProgressBar.Value = 100
        Return True
    End Function

    ''' <summary>
    ''' Follows the same sequence as WritePicture, for PicData4300PIC and its own pair of regions,
    ''' without the pause between the second and third commands.
    ''' </summary>
    Public Function WritePicturePIC() As Boolean
        ProgressBar.Value = 0
        If ReadWriteDataShow(0, 9, &H8100000, 0, Nothing, 0, 10) = False Then
            Return False
        End If
        If ReadWriteDataShow(0, 9, &H8100000, 1, Nothing, 10, 30) = False Then
            Return False
        End If
        If ReadWriteDataShow(0, 9, &H8120000, 1, Nothing, 10, 30) = False Then
            Return False
        End If
        Dim picbyte() As UInt16 = New UInt16(130560 - 1) {}
        For a As Integer = 0 To 271
            For b As Integer = 0 To 479
                picbyte(b + a * 480) = PicData4300PIC(a, b)
            Next
        Next
        Dim bytestream() As Byte = New Byte(261120 - 1) {}
        For a As Integer = 0 To 261119 Step 2
            bytestream(a) = picbyte(a / 2) Mod 256
            bytestream(a + 1) = picbyte(a / 2) >> 8
        Next
        Try
            If ReadWriteDataShow(0, 10, &H8100000, bytestream.Length, bytestream, 0, 80) = False Then
                Return False
            End If
        Catch ex As Exception

        End Try
        ProgressBar.Value = 90
        If ReadWriteDataShow(0, 9, &H8100000, 2, Nothing) = False Then
            Return False
        End If
        ProgressBar.Value = 100
        Return True
    End Function

    ''' <summary>
    ''' Sends one command to the device and waits for its reply, splitting function 3 reads and
    ''' function 10 writes into packets of g units. Functions 9 and 10 carry a 32-bit start address,
    ''' while other functions carry a 16-bit one. For functions 5 and 6, DataLeng fills the value
    ''' field, so (0, 6, 20001, 7) writes 7. Read results are stored as 16-bit words in the shared
    ''' InData.
    ''' </summary>
    Function ReadWriteDataShow(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt64, ByVal DataLeng As Integer, Optional ByVal ByteDatas() As Byte = Nothing, Optional ByVal startProgressBar As Integer = -1, Optional ByVal endProgressBar As Integer = -1) As Boolean
        Dim bys As UShort                                                               'number byte to send
        Dim sendLen As Short                                                            'number of packages
        Dim ComTmpDat() As Byte                                                         'to read spi nor flash ram
        Dim tmpInData() As Byte                                                         'read in com
        Dim ReDatLen As Integer                                                         'send len this time
        Dim k As UShort
        Dim g As UShort                                                                 'one package data length
        Dim dataPos As Integer = 0                                                      'offset of the current package
        Dim rxdlen As UShort = 0                                                        'the expect receive len (one package)
        Dim DataOffset As Byte = 3                                                      '应答数据起始位置，通常为3 如应答6 则为4
        Dim ReDatCount As Short = 6                                                     'retry counter
        ' Any runtime error jumps to cexit and returns the value held at that moment, normally
        ' False.
        On Error GoTo cexit

        Com_Hold = True
        ' Over USB, the Addr argument is replaced by a rolling sequence number from 1 to 255 that
        ' the reply must echo; over serial, it is replaced by ModAddr.
        If ComStyle = _ComType.USB Then
            If FunNum = 10 Then  'USB
                g = 96                'The number of registers that can be written at one time
            Else
                g = 93
            End If

            If YzCode = 255 Then YzCode = 0
            YzCode += 1
            Addr = YzCode
        Else
            If FunNum = 10 Then  '写多个保持寄存器
                g = 96                                                   'The number of registers that can be written at one time
            Else
                If FunNum = 3 Then  '读多个保持寄存器
                    ' Serial reads fetch 40 registers per packet, so a reply is then 40*2+5 = 85
                    ' bytes.
                    g = 20 * 2
                Else
                    g = 60 * 2
                End If
            End If
            Addr = ModAddr
        End If

        If startProgressBar <> -1 Then
            ' Packet count used for progress: 261120 bytes in packets of 96 give 2720.
            sendLen = CShort(IIf(DataLeng <= g, 1, Math.Ceiling(DataLeng / g)))
        End If

        Do
            If DataLeng > g Then                            'receive more data
                ' Only functions 3 and 10 are split; other functions send DataLeng in one request
                ' even when it exceeds g.
                If (FunNum = 3 Or FunNum = 10) Then    '多个保持寄存器
                    ReDatLen = g
                Else
                    ReDatLen = DataLeng                     'receive more data
                End If
            Else
                ReDatLen = DataLeng                         'receive less data
            End If

            While True
                ReadWriteDataShow = False
                If FunNum = 1 Then          '读多个线圈
                    ' Expected reply size for a coil read is 5 overhead bytes plus one byte per 8
                    ' coils, so 20 coils give 2+1+5 = 8 bytes.
                    If ReDatLen <= 8 Then                   'prepare to receive bytes
                        bys = 6
                    Else
                        bys = ReDatLen \ 8 + IIf(ReDatLen Mod 8 <> 0, 1, 0) + 5
                    End If
                    rxdlen = bys - 5
                    DataOffset = 3
                Else
                    If FunNum = 3 Or FunNum = 4 Then       '读多个寄存器
                        ' A register read reply holds the address, function, byte count, 2 bytes
                        ' per register and 2 CRC bytes; rxdlen counts only the data part.
                        bys = ReDatLen * 2 + 5
                        rxdlen = bys - 5
                        DataOffset = 3
                    Else
                        If FunNum = 5 Or FunNum = 6 Then   '写单个线圈
                            ' Function 5 and 6 replies are 8 bytes, and their 2 data bytes (the
                            ' echoed value) start at offset 4.
                            bys = 8
                            rxdlen = bys - 6
                            DataOffset = 4
                        Else
                            If FunNum = 9 Then  '擦除FLASH
                                bys = 8
                            Else
                                If FunNum = 10 Then  '写入数据
                                    bys = 8
                                End If
                            End If
                        End If
                    End If
                End If

                ' Erase frame: address, function, 32-bit address high byte first, 16-bit count,
                ' then the CRC low byte before the high byte.
                If FunNum = 9 Then           '擦除FLASH
                    ReDim tmpInData(0 To 9)                 'prepare the trans bytes
                    tmpInData(0) = Addr                     'station number
                    tmpInData(1) = FunNum                   'function number
                    tmpInData(2) = StartAddr >> 24
                    tmpInData(3) = StartAddr >> 16 And &HFF
                    tmpInData(4) = StartAddr >> 8 And &HFF
                    tmpInData(5) = StartAddr And &HFF
                    tmpInData(6) = ReDatLen >> 8
                    tmpInData(7) = ReDatLen And &HFF
                    ' CRCL and CRCH are shared state updated by Calc_CRC, so they are reset before
                    ' each frame.
                    CRCH = &HFF
                    CRCL = &HFF
                    For k = 0 To 7
                        Calc_CRC(tmpInData(k))
                    Next
                    tmpInData(8) = CRCL
                    tmpInData(9) = CRCH
                Else
                    If FunNum = 10 Then   '写入数据
                        ' An empty write returns True without sending anything.
                        If ReDatLen = 0 Then
                            Return True
                        End If
                        ' Write frame: 7 header bytes, ReDatLen data bytes and 2 CRC bytes. The
                        ' count fits in one byte because g is 96.
                        ReDim tmpInData(0 To 7 + ReDatLen + 1)   'prepare the trans bytes
                        tmpInData(0) = Addr                     'station number
                        tmpInData(1) = FunNum                   'function number
                        ' Each packet addresses its own slice: the third packet of a write at S
                        ' starts at S+192 and carries bytes 192 to 287 of ByteDatas.
                        tmpInData(2) = (StartAddr + dataPos) >> 24
                        tmpInData(3) = ((StartAddr + dataPos) >> 16) And &HFF
                        tmpInData(4) = ((StartAddr + dataPos) >> 8) And &HFF
                        tmpInData(5) = ((StartAddr + dataPos) And &HFF)

                        tmpInData(6) = ReDatLen  'number bytes to write

                        For k = 0 To ReDatLen - 1
                            tmpInData(7 + k) = ByteDatas(k + dataPos)
                        Next
                        CRCH = &HFF
                        CRCL = &HFF
                        For k = 0 To 6 + ReDatLen
                            Calc_CRC(tmpInData(k))
                        Next
                        tmpInData(7 + ReDatLen) = CRCL
                        tmpInData(8 + ReDatLen) = CRCH
                    Else
                        ' Standard 8-byte frame with a 16-bit address and a 16-bit count or value.
                        ReDim tmpInData(0 To 7)                 'prepare the trans bytes
                        tmpInData(0) = Addr                     'station number
                        tmpInData(1) = FunNum                   'function number
                        tmpInData(2) = (StartAddr + dataPos) >> 8
                        tmpInData(3) = (StartAddr + dataPos) And &HFF
                        tmpInData(4) = ReDatLen >> 8            'number bytes to read
                        tmpInData(5) = ReDatLen And &HFF
                        CRCH = &HFF
                        CRCL = &HFF
                        Calc_CRC(tmpInData(0))
                        Calc_CRC(tmpInData(1))
                        Calc_CRC(tmpInData(2))
                        Calc_CRC(tmpInData(3))
                        Calc_CRC(tmpInData(4))
                        Calc_CRC(tmpInData(5))
                        tmpInData(6) = CRCL
                        tmpInData(7) = CRCH
                    End If
                End If
                Debug.Print("send------ : " & tmpInData(4) & "-" & tmpInData(5))

                '发送数据
                If ComStyle = _ComType.USB Then
                    ' USB sends are tried up to three times, 5 ms apart, before giving up.
                    If WriteReport(tmpInData) = 0 Then
                        Thread.Sleep(5)
                        If WriteReport(tmpInData) = 0 Then
                            Thread.Sleep(5)
                            If WriteReport(tmpInData) = 0 Then
                                GoTo cexit
                            End If
                        End If
                    End If
                Else
                    ' Stale bytes in both directions are dropped so that the reply read below
                    ' belongs to this frame.
                    COM.WriteTimeout = 1000
                    COM.ReadTimeout = 2000
                    COM.DiscardOutBuffer()
                    COM.DiscardInBuffer()
                    COM.Write(tmpInData, 0, tmpInData.Length)
                End If

                ComTmpDat = New Byte(bys - 1) {}
                tmpInData = New Byte(bys - 1) {}
                Tmr_Rxd_Flag = False   'clear timeout reached
                ' Tmr_Rxd_Flag is polled as the end of the 3000 ms wait, and DoEvents keeps the UI
                ' running meanwhile.
                Tmr_Rxd.Interval = 3000 '新设定接收的时间，单位毫秒
                Tmr_Rxd.Enabled = True  '启动定时器
                If ComStyle = _ComType.USB Then
                    While Not Tmr_Rxd_Flag
                        If ReadReport(tmpInData) Then Exit While
                        Thread.Sleep(10)
                        If ReadReport(tmpInData) Then Exit While
                        Thread.Sleep(10)
                        If ReadReport(tmpInData) Then Exit While
                        Application.DoEvents()
                    End While
                    Tmr_Rxd.Enabled = False
                Else
                    While Not Tmr_Rxd_Flag                                       'receiving bytes (within set timeout)
                        ' Serial waits for exactly bys buffered bytes. A reply of any other size
                        ' is not read, the zeroed buffer then fails the checks below, and the
                        ' request may be retried.
                        If COM.BytesToRead = bys Then Exit While
                        Application.DoEvents()
                    End While
                    Tmr_Rxd.Enabled = False
                    If COM.BytesToRead = bys Then
                        COM.Read(tmpInData, 0, bys)
                    End If
                End If

                If FunNum = 9 Or FunNum = 10 Then
                    Debug.Print("GET  : " & tmpInData(4) & "-" & tmpInData(5))
                    ' Write and erase replies are accepted when they echo the address, the
                    ' function, and the low 16 bits of this packet's address in bytes 4 and 5.
                    If (tmpInData(0) = Addr) And (tmpInData(1) = FunNum) And (tmpInData(4) = (((StartAddr + dataPos) >> 8) And &HFF)) And (tmpInData(5) = ((StartAddr + dataPos) And &HFF)) Then ReadWriteDataShow = True : Application.DoEvents() Else ReadWriteDataShow = False
                Else
                    ' InData grows to hold every word of the packets so far, and ReDim Preserve
                    ' keeps the words from earlier packets.
                    ReDim Preserve InData(0 To rxdlen / 2 - 1 + dataPos)  'prepare the trans bytes (2 byte for one datas)
                    CRCH = &HFF
                    CRCL = &HFF
                    ' The CRC is checked over all reply bytes except the last two.
                    For k = 0 To bys - 3
                        Calc_CRC(tmpInData(k))
                        Application.DoEvents()
                    Next
                    If (tmpInData(bys - 2) = CRCL) And (tmpInData(bys - 1) = CRCH) Then
                        For k = 0 To rxdlen - 1 Step 2
                            ' The first data byte becomes the high byte of the word, so bytes 4E
                            ' 2D give 0x4E2D.
                            InData(k / 2 + dataPos) = tmpInData(k + DataOffset)             'get the function 3 low byte
                            InData(k / 2 + dataPos) = (InData(k / 2 + dataPos) << 8) + tmpInData(k + DataOffset + 1)    'get the function 3 high byte
                        Next
                        ReadWriteDataShow = True                                            'check ok
                    End If
                    ' ReDatCount starts at 6 and is not reset between packets, so a whole transfer
                    ' allows six failed attempts in total before giving up.
                    If ReadWriteDataShow = False Then
                        ReDatCount -= 1                                     'try again (data error)
                        If ReDatCount > 0 Then Continue While
                        GoTo cexit
                    End If
                End If

                If startProgressBar <> -1 Then
                    ' Example: with start 30, end 80 and sendLen 10, the fourth packet (dataPos
                    ' 288, g 96) sets 30 + floor(4*50/10) = 50.
                    ProgressBar.Value = startProgressBar + Math.Floor((((dataPos \ g) + 1) * (endProgressBar - startProgressBar)) / sendLen)
                End If
                ' A failed write or erase packet is retried only while more than g units remain,
                ' so a failure on a single or final packet ends the call with False.
                If DataLeng > g Then
                    If (FunNum = 3 Or FunNum = 10) Then
                        If ReadWriteDataShow = False Then
                            ReDatCount -= 1                                     'try again (data error)
                            If ReDatCount > 0 Then Continue While
                            GoTo cexit
                        Else
                            Exit While
                        End If
                    Else
                        Exit Do
                    End If
                Else
                    Exit Do
                End If
            End While
            ' Moves on to the next packet; the loop ends through Exit Do once DataLeng no longer
            ' exceeds g.
            dataPos += g
            DataLeng -= g
            bys = 0
        Loop
cexit:
        ' ComData_Err records the outcome for callers that check it after the call.
        If ReadWriteDataShow = False Then                                 'check for receive ok
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
    End Function
End Module
