' Converts the device's configurable display strings between UI text and packed 16-bit register
' words, and keeps the glyph tables and font data the device needs to show wide characters. Each
' field is ten words, or twenty byte slots. A plain character takes one byte; a table character
' takes two, a lead byte of 250 (&HFA) or more and then an index byte, so string_Conversion_A and
' string_Conversion_B depend on the shared order of ZK.StrWord, ZK.OtherStrWord and
' ZK.LabelStrWord. WriteZiKu registers new characters before anything is encoded, then ClrFlashZK,
' WriteFlashZK, WriteUcode and WriteFlashString push bitmaps, code tables and menu codes to the
' device through ReadWriteZiKu, setting WorkNum to 0 and stopping when a ReadWriteZiKu call fails.
' Option Compare Text makes string comparisons in this module text comparisons rather than binary
' ones.
Option Compare Text
Imports System.Runtime.InteropServices
Imports System.IO.Ports
Imports System.IO
Imports System.Reflection
Imports System.Resources
Imports System.Text
Imports Microsoft.Win32
Imports NorleNix.Common

Module RWWords_ACC4100B




    ''' <summary>
    ''' Decodes each editable field from its ten-word block into Config_string; each offset is the
    ''' first word of a block, for example sensor 2 starts at word 86. Passing True reads
    ''' IndataValue, the words string_Conversion_A fills, instead of ModValue. Only maintenance
    ''' labels 8 to 10 are taken here, the same set that Set_Config_string_Position encodes back.
    ''' </summary>
    Public Sub Get_Config_string(Optional ByVal fromIndata As Boolean = False)
        With Config_string
            .传感器1字符串 = string_Conversion_B(BigConfig_Sensor, 34, fromIndata)
            .传感器2字符串 = string_Conversion_B(BigConfig_Sensor, 86, fromIndata)
            .传感器3字符串 = string_Conversion_B(BigConfig_Sensor, 130, fromIndata)
            .传感器4字符串 = string_Conversion_B(BigConfig_Sensor, 174, fromIndata)
            .传感器5字符串 = string_Conversion_B(BigConfig_Sensor, 218, fromIndata)
            .传感器6字符串 = string_Conversion_B(BigConfig_Sensor, 262, fromIndata)
            .传感器7字符串 = string_Conversion_B(BigConfig_Sensor, 306, fromIndata)
            .传感器8字符串 = string_Conversion_B(BigConfig_Sensor, 350, fromIndata)


            .开关量输入口1显示字符串 = string_Conversion_B(BigConfig_Input, 5, fromIndata)
            .开关量输入口2显示字符串 = string_Conversion_B(BigConfig_Input, 20, fromIndata)
            .开关量输入口3显示字符串 = string_Conversion_B(BigConfig_Input, 35, fromIndata)
            .开关量输入口4显示字符串 = string_Conversion_B(BigConfig_Input, 50, fromIndata)
            .开关量输入口5显示字符串 = string_Conversion_B(BigConfig_Input, 65, fromIndata)

            .维护8标签 = string_Conversion_B(BigConfig_Maintain, 150, fromIndata)
            .维护9标签 = string_Conversion_B(BigConfig_Maintain, 170, fromIndata)
            .维护10标签 = string_Conversion_B(BigConfig_Maintain, 190, fromIndata)

        End With
    End Sub

    ''' <summary>
    ''' Same decoding into Monitor_string, always from ModValue, and covering all ten maintenance
    ''' labels, whose blocks start twenty words apart at 10, 30 … 190.
    ''' </summary>
    Public Sub Get_Monitor_string()
        With Monitor_string
            .传感器1字符串 = string_Conversion_B(BigConfig_Sensor, 34)
            .传感器2字符串 = string_Conversion_B(BigConfig_Sensor, 86)
            .传感器3字符串 = string_Conversion_B(BigConfig_Sensor, 130)
            .传感器4字符串 = string_Conversion_B(BigConfig_Sensor, 174)
            .传感器5字符串 = string_Conversion_B(BigConfig_Sensor, 218)
            .传感器6字符串 = string_Conversion_B(BigConfig_Sensor, 262)
            .传感器7字符串 = string_Conversion_B(BigConfig_Sensor, 306)
            .传感器8字符串 = string_Conversion_B(BigConfig_Sensor, 350)

            .开关量输入口1显示字符串 = string_Conversion_B(BigConfig_Input, 5)
            .开关量输入口2显示字符串 = string_Conversion_B(BigConfig_Input, 20)
            .开关量输入口3显示字符串 = string_Conversion_B(BigConfig_Input, 35)
            .开关量输入口4显示字符串 = string_Conversion_B(BigConfig_Input, 50)
            .开关量输入口5显示字符串 = string_Conversion_B(BigConfig_Input, 65)

            .维护1标签 = string_Conversion_B(BigConfig_Maintain, 10)
            .维护2标签 = string_Conversion_B(BigConfig_Maintain, 30)
            .维护3标签 = string_Conversion_B(BigConfig_Maintain, 50)
            .维护4标签 = string_Conversion_B(BigConfig_Maintain, 70)
            .维护5标签 = string_Conversion_B(BigConfig_Maintain, 90)
            .维护6标签 = string_Conversion_B(BigConfig_Maintain, 110)
            .维护7标签 = string_Conversion_B(BigConfig_Maintain, 130)
            .维护8标签 = string_Conversion_B(BigConfig_Maintain, 150)
            .维护9标签 = string_Conversion_B(BigConfig_Maintain, 170)
            .维护10标签 = string_Conversion_B(BigConfig_Maintain, 190)

        End With
    End Sub

    ''' <summary>
    ''' Rebuilds text from the ten words starting at ConfigList(N). A byte below 250 is a plain
    ''' character, while a byte of 250 or more starts a glyph code whose index is (lead - 250) * 256
    ''' + next byte, counted through StrWord, then OtherStrWord, then LabelStrWord laid end to end.
    ''' Example: a word &amp;H05FA swaps to 64005, lead 250, index 5, which gives the sixth
    ''' character of ZK.StrWord.
    ''' </summary>
    Public Function string_Conversion_B(ByVal RWcon As BigConfig, ByVal N As Short, Optional ByVal FromIndataValue As Boolean = False) As String
        Dim n1 As Byte = 0
        ' String_W_temp holds a lead byte that ended the previous word; zero means no glyph is
        ' waiting for its index byte.
        Dim String_W As UShort = 0, String_W_temp As UShort = 0
        Dim Dim_Temp_Byte_W As UShort = 0
        string_Conversion_B = ""
        n1 = 0
        Do
            If FromIndataValue Then
                Dim_Temp_Byte_W = RWcon.ConfigList(N + n1).IndataValue

            Else
                Dim_Temp_Byte_W = RWcon.ConfigList(N + n1).ModValue

            End If
            ' Byte swap, so the byte stored in the low half is read first: &H4241 becomes &H4142,
            ' which is "A" then "B".
            String_W = ((Dim_Temp_Byte_W And 255) * 256 + (Dim_Temp_Byte_W >> 8))
            If String_W_temp = 0 Then
                ' With nothing pending, a high byte of 250 or more means this whole word is one
                ' glyph code.
                If String_W >= 64000 Then
                    Dim_Temp_Byte_W = ((String_W >> 8) - 250) * 256 + (String_W And 255)
                    ' An index past all three tables decodes as two spaces, so the field keeps its
                    ' width.
                    If Dim_Temp_Byte_W >= Len(ZK.StrWord) + Len(ZK.OtherStrWord) + Len(ZK.LabelStrWord) Then
                        string_Conversion_B = string_Conversion_B + "  "
                    ElseIf Dim_Temp_Byte_W >= Len(ZK.StrWord) + Len(ZK.OtherStrWord) Then
                        Dim_Temp_Byte_W = Dim_Temp_Byte_W - Len(ZK.StrWord) - Len(ZK.OtherStrWord)
                        string_Conversion_B = string_Conversion_B + Mid(ZK.LabelStrWord, Dim_Temp_Byte_W + 1, 1)
                    ElseIf Dim_Temp_Byte_W >= Len(ZK.StrWord) Then
                        Dim_Temp_Byte_W = Dim_Temp_Byte_W - Len(ZK.StrWord)
                        string_Conversion_B = string_Conversion_B + Mid(ZK.OtherStrWord, Dim_Temp_Byte_W + 1, 1)
                    Else
                        string_Conversion_B = string_Conversion_B + Mid(ZK.StrWord, Dim_Temp_Byte_W + 1, 1)
                    End If

                Else
                    ' Plain first byte; the second byte is either another plain character or the
                    ' lead of a glyph whose index byte is in the next word.
                    string_Conversion_B = string_Conversion_B + Chr(String_W >> 8)
                    If (String_W And 255) >= 250 Then
                        String_W_temp = String_W And 255
                    Else
                        string_Conversion_B = string_Conversion_B + Chr(String_W And 255)
                        String_W_temp = 0
                    End If
                End If
            Else
                ' Completes a glyph split across two words: the saved lead plus this word's first
                ' byte form the index, and this word's second byte is then treated as a fresh
                ' byte.
                Dim_Temp_Byte_W = (String_W_temp - 250) * 256 + (String_W >> 8)
                If Dim_Temp_Byte_W >= Len(ZK.StrWord) + Len(ZK.OtherStrWord) Then
                    Dim_Temp_Byte_W = Dim_Temp_Byte_W - Len(ZK.StrWord) - Len(ZK.OtherStrWord)
                    string_Conversion_B = string_Conversion_B + Mid(ZK.LabelStrWord, Dim_Temp_Byte_W + 1, 1)
                ElseIf Dim_Temp_Byte_W >= Len(ZK.StrWord) Then
                    Dim_Temp_Byte_W = Dim_Temp_Byte_W - Len(ZK.StrWord)
                    string_Conversion_B = string_Conversion_B + Mid(ZK.OtherStrWord, Dim_Temp_Byte_W + 1, 1)
                Else
                    string_Conversion_B = string_Conversion_B + Mid(ZK.StrWord, Dim_Temp_Byte_W + 1, 1)
                End If
                If (String_W And 255) >= 250 Then
                    String_W_temp = String_W And 255
                Else
                    string_Conversion_B = string_Conversion_B + Chr(String_W And 255)
                    String_W_temp = 0
                End If
            End If
            ' Exactly ten words are read; a lead byte still pending after the tenth word adds
            ' nothing.
            n1 += 1
        Loop While n1 >= 0 And n1 <= 9

        ' Trim removes the space padding that string_Conversion_A writes, so encode and decode
        ' give back the same text.
        string_Conversion_B = Trim(string_Conversion_B)
    End Function

    ''' <summary>
    ''' Re-encodes every editable Config_string field into IndataValue. WriteZiKu must run first for
    ''' each field, because it adds any glyph not yet in StrWord or OtherStrWord to LabelStrWord,
    ''' and string_Conversion_A encodes a glyph found in no table as two spaces. ZK.ByteNum is
    ''' cleared first since WriteZiKu appends each newly added character to it.
    ''' </summary>
    Public Sub Set_Config_string_Position()
        ZK.ByteNum = ""
        WriteZiKu(Config_string.传感器1字符串, True)
        string_Conversion_A(Config_string.传感器1字符串, BigConfig_Sensor, 34)
        WriteZiKu(Config_string.传感器2字符串, True)
        string_Conversion_A(Config_string.传感器2字符串, BigConfig_Sensor, 86)
        WriteZiKu(Config_string.传感器3字符串, True)
        string_Conversion_A(Config_string.传感器3字符串, BigConfig_Sensor, 130)
        WriteZiKu(Config_string.传感器4字符串, True)
        string_Conversion_A(Config_string.传感器4字符串, BigConfig_Sensor, 174)
        WriteZiKu(Config_string.传感器5字符串, True)
        string_Conversion_A(Config_string.传感器5字符串, BigConfig_Sensor, 218)
        WriteZiKu(Config_string.传感器6字符串, True)
        string_Conversion_A(Config_string.传感器6字符串, BigConfig_Sensor, 262)
        WriteZiKu(Config_string.传感器7字符串, True)
        string_Conversion_A(Config_string.传感器7字符串, BigConfig_Sensor, 306)
        WriteZiKu(Config_string.传感器8字符串, True)
        string_Conversion_A(Config_string.传感器8字符串, BigConfig_Sensor, 350)

        WriteZiKu(Config_string.开关量输入口1显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口1显示字符串, BigConfig_Input, 5)
        WriteZiKu(Config_string.开关量输入口2显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口2显示字符串, BigConfig_Input, 20)
        WriteZiKu(Config_string.开关量输入口3显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口3显示字符串, BigConfig_Input, 35)
        WriteZiKu(Config_string.开关量输入口4显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口4显示字符串, BigConfig_Input, 50)
        WriteZiKu(Config_string.开关量输入口5显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口5显示字符串, BigConfig_Input, 65)

        WriteZiKu(Config_string.维护8标签, True)
        string_Conversion_A(Config_string.维护8标签, BigConfig_Maintain, 150)
        WriteZiKu(Config_string.维护9标签, True)
        string_Conversion_A(Config_string.维护9标签, BigConfig_Maintain, 170)
        WriteZiKu(Config_string.维护10标签, True)
        string_Conversion_A(Config_string.维护10标签, BigConfig_Maintain, 190)


    End Sub

    ''' <summary>
    ''' Walks a string through 22 byte slots, registering its wide characters in the glyph tables
    ''' and, when LabelStr is False, appending its device codes as hex to ZK.MenuString. A glyph
    ''' uses two slots, so n advances twice for it, and slots past the end of the text are filled
    ''' with spaces. New characters go to OtherStrWord or, for labels, LabelStrWord, with their
    ''' UTF-16 code as four hex digits in the matching Ucode string; WriteChinese is then set so
    ''' ClrFlashZK and WriteFlashZK take the font path.
    ''' </summary>
    Public Sub WriteZiKu(ByVal DataGridstr As String, Optional ByVal LabelStr As Boolean = False)
        Dim c_ As Integer = 1
        Dim n As Integer = 1
        Dim ts As String
        Do
            If Len(DataGridstr) < c_ Then
                ts = " "
            Else
                ts = Mid(DataGridstr, c_, 1)
                c_ = c_ + 1
            End If

            ' Only characters with AscW of 247 or more, and Asc not 128, take the glyph path;
            ' other non-ASCII characters fall through and are coded with Asc like ASCII.
            If Asc(ts) < 0 Or AscW(ts) >= 128 Then
                If Asc(ts) = 128 Or AscW(ts) < 247 Then
                Else
                    ' A glyph that would start in slot 22 has no room for its second byte, so a
                    ' space is used in its place.
                    If n = 22 Then
                        ts = " "
                    End If
                    n += 1
                    If InStr(ZK.StrWord, ts) = 0 And InStr(ZK.OtherStrWord, ts) = 0 Then
                        If Not LabelStr Then
                            ZK.OtherStrWord = ZK.OtherStrWord & ts
                            ' Hex(AscW + 65536) has five digits for any 16-bit code, so dropping
                            ' the first leaves four zero-padded digits: U+4E2D gives 14E2D and
                            ' then 4E2D.
                            ZK.OtherStrWordUcode = ZK.OtherStrWordUcode & Mid(Hex(AscW(ts) + 65536), 2, 4)
                            ZK.ByteNum = ZK.ByteNum + ts
                            ZK.ZK_Num_OHZ += 1
                        Else
                            ' A label character is added only if no table has it yet, so each
                            ' glyph keeps a single index.
                            If InStr(ZK.LabelStrWord, ts) = 0 Then
                                ZK.LabelStrWord = ZK.LabelStrWord & ts
                                ZK.LabelStrWordUcode = ZK.LabelStrWordUcode & Mid(Hex(AscW(ts) + 65536), 2, 4)
                                ZK.ByteNum = ZK.ByteNum + ts
                                ZK.ZK_Num_Label += 1
                            End If
                        End If

                    End If
                    ZK.WriteChinese = True
                End If
            End If

            If Not LabelStr Then
                If InStr(ZK.StrWord, ts) > 0 Then
                    ' Codes follow the same scheme string_Conversion_A uses: 64000 is &HFA00, so
                    ' StrWord position 3 gives FA02, and OtherStrWord indices continue after the
                    ' last StrWord index. Other characters are written as their Asc code in hex,
                    ' for example "A" gives 41.
                    ZK.MenuString = ZK.MenuString + Hex(InStr(ZK.StrWord, ts) + 64000 - 1)
                ElseIf InStr(ZK.OtherStrWord, ts) > 0 Then
                    ZK.MenuString = ZK.MenuString + Hex(InStr(ZK.OtherStrWord, ts) + 64000 + Len(ZK.StrWord) - 1)
                Else
                    ZK.MenuString = ZK.MenuString + Hex(Asc(ts))
                End If
            End If
            ' Every slot advances n once more here, so the loop ends once 22 slots are used.
            n += 1
        Loop While n >= 1 And n <= 22
    End Sub

    ''' <summary>
    ''' Encodes inString into the ten IndataValue words from ConfigList(N0), the inverse of
    ''' string_Conversion_B. A plain character yields one byte; a glyph yields the lead &amp;HFA +
    ''' index \ 256 and then index Mod 256. Bytes are paired low half first, with &amp;H1FF
    ''' (cNosend) marking an empty slot. Example: "AB" gives &amp;H4241 followed by nine &amp;H2020
    ''' words, and an empty string gives ten &amp;H2020 words.
    ''' </summary>
    Public Sub string_Conversion_A(ByVal inString As String, ByVal RWcon As BigConfig, ByVal N0 As UShort)
        Const cNosend As UShort = 511
        Dim n As Short, k As Short
        Dim Tc As UShort, TmpW1 As UShort = 511, TmpW3 As UShort = 511, TmpW4 As UShort = 511
        Dim Str1 As String, nTmp As Short
        If Len(inString) > 0 Then
            For n = 1 To Len(inString)
                Str1 = Mid(inString, n, 1)
                ' nTmp counts the characters taking this branch, since each uses two byte slots
                ' whether or not it is found.
                If AscW(Str1) >= 250 Or Asc(Str1) < 0 Then
                    nTmp = nTmp + 1
                    ' Searching StrWord, then OtherStrWord, then LabelStrWord gives one running
                    ' 1-based position; 0 means no table holds the character.
                    TmpW3 = InStr(ZK.StrWord, Str1)
                    If TmpW3 = 0 Then
                        TmpW3 = InStr(ZK.OtherStrWord, Str1) + Len(ZK.StrWord)
                        ' TmpW3 equals Len(StrWord) only when the OtherStrWord search found
                        ' nothing.
                        If TmpW3 = Len(ZK.StrWord) Then
                            TmpW3 = InStr(ZK.LabelStrWord, Str1)
                            If TmpW3 > 0 Then TmpW3 = TmpW3 + Len(ZK.StrWord) + Len(ZK.OtherStrWord)
                        End If
                    End If
                    If TmpW3 = 0 Then
                        TmpW3 = &H20
                        TmpW4 = &H20
                    Else
                        ' A 1-based position of 301 becomes index 300: second byte 300 Mod 256 =
                        ' 44, lead &HFA + 1 = &HFB.
                        TmpW3 = TmpW3 - 1

                        TmpW4 = TmpW3 Mod 256
                        TmpW3 = &HFA + TmpW3 \ 256
                    End If
                Else
                    TmpW3 = Asc(Str1)
                    TmpW4 = &H1FF
                End If

                ' With no low byte waiting, this character's first byte takes the low slot and its
                ' second byte, if any, moves up to be placed in the high slot.
                If TmpW1 = cNosend Then
                    TmpW1 = TmpW3
                    TmpW3 = TmpW4
                    TmpW4 = &H1FF
                End If
                If TmpW3 <> cNosend Then


                    ' In the tenth word a lead byte in the high half would lose its index byte, so
                    ' a space is stored there instead.
                    If Tc = 9 Then
                        If TmpW3 >= &HFA Then
                            TmpW3 = &H20
                        End If
                    End If


                    RWcon.ConfigList(N0 + Tc).IndataValue = (CUShort(TmpW3) << 8) + TmpW1
                    ' Writing stops after the tenth word, Tc = 9, so longer text is cut off.
                    If Tc >= 9 Then
                        Exit Sub
                    End If
                    ' A glyph's second byte, if there is one, becomes the low byte of the next
                    ' word.
                    TmpW1 = TmpW4
                    TmpW3 = &H1FF ' cNosend
                    TmpW4 = &H1FF  ' cNosend
                    Tc = Tc + 1
                End If

            Next n
            ' Pads the rest with spaces: k starts one past the byte slots used, and a word is
            ' written at each even k up to 20, so the block ends at word 9. Example: "ABC" leaves
            ' C waiting, k runs 4 to 20 and writes &H2043 and then eight &H2020 words.
            If TmpW1 = &H1FF Then
                TmpW1 = &H20
            End If
            TmpW3 = &H20
            TmpW4 = &H20
            For k = n + nTmp To 20
                If (k - 1) Mod 2 = 1 Then
                    RWcon.ConfigList(N0 + Tc).IndataValue = (CUShort(TmpW3) << 8) + TmpW1
                    Tc = Tc + 1
                    TmpW1 = &H20
                End If
            Next k
        Else
            For n = 0 To 10 - 1
                RWcon.ConfigList(N0 + n).IndataValue = &H2020
            Next n
        End If
    End Sub

    ''' <summary>
    ''' Sends one flash command to the device and waits for each reply, splitting long data into
    ''' frames. Function 9 carries StartAddr as a four-byte address plus a two-byte value; function
    ''' &amp;HA writes ByteNum, a hex string whose DataLeng characters make DataLeng / 2 bytes. The
    ''' result is True only if every frame is answered in time; a failure or an exception jumps to
    ''' reWriteZiKu1, which sets ComData_Err from the result and clears Com_Hold.
    ''' </summary>
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As UShort, Optional ByVal ByteNum As String = "0") As Boolean
        debugPrint("#######字库操作", False)
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKu功能码" & FunNum & "起始地址" & vbTab & StartAddr & "长度" & CUInt(DataLeng) & "内容" & ByteNum, False)
        Dim TempArr(0) As Byte, BArr(9) As Byte, i As UShort, j As UShort, ByteOffset As UShort, TempNum As UShort, DLeng1 As UShort
        ReadWriteZiKu = False
        BArr(0) = ID_Master '(命令有问题，每家厂商实现不同)
        BArr(1) = 3
        BArr(2) = 3
        ByteOffset = 0
        DLeng1 = DataLeng
        ' Com_Hold stays True for the whole exchange; every exit passes through reWriteZiKu1,
        ' which clears it.
        Com_Hold = True
        On Error GoTo reWriteZiKu1
Start_WriteZiKu:
        ' Over USB the address byte is replaced by a sequence number cycling from 1 to 255, and a
        ' frame carries up to &H68 (104) hex characters; the serial path uses &H34 (52), which is
        ' 26 data bytes.
        If ComStyle = _ComType.USB Then
            If YzCode = 255 Then YzCode = 0
            YzCode += 1
            Addr = YzCode
            TempNum = &H68
        Else
            TempNum = &H34
        End If
        If DataLeng > TempNum Then
            j = TempNum
        Else
            j = DataLeng
        End If
        Com_Err = False

        ' Frame layout: address, function, big-endian 32-bit address, 16-bit value, then the CRC
        ' low byte before the high byte. Calc_CRC accumulates into the shared CRCH and CRCL, so
        ' both must be reset to &HFF before each frame.
        If FunNum = &H9 Then
            ReDim TempArr(9)

            TempArr(0) = Addr
            TempArr(1) = FunNum
            TempArr(2) = (StartAddr >> 24)
            TempArr(3) = StartAddr >> 16 And &HFF
            TempArr(4) = StartAddr >> 8 And &HFF
            TempArr(5) = StartAddr And &HFF
            TempArr(6) = j >> 8
            TempArr(7) = j And &HFF

            ' 计算CRC值
            CRCH = &HFF ' crc高位初始化
            CRCL = &HFF ' crc低位初始化
            For i = 0 To 7
                Calc_CRC(TempArr(i))
            Next i
            TempArr(8) = CRCL
            TempArr(9) = CRCH
        ElseIf FunNum = &HA Then ''字库写入函数10
            ' The target address advances by ByteOffset / 2 because ByteOffset counts hex
            ' characters; byte 6 holds the number of data bytes in this frame.
            ReDim TempArr(6 + Int(j / 2) + 1 + 1)
            TempArr(0) = Addr
            TempArr(1) = FunNum
            TempArr(2) = (StartAddr + (ByteOffset / 2)) >> 24
            TempArr(3) = (StartAddr + (ByteOffset / 2)) >> 16 And &HFF
            TempArr(4) = (StartAddr + (ByteOffset / 2)) >> 8 And &HFF
            TempArr(5) = (StartAddr + (ByteOffset / 2)) And &HFF
            TempArr(6) = Int(j / 2)
            ' While WriteFlashZK writes font data of at least one full chunk, the bar moves from
            ' 15 toward 45 for a language write, or from 30 toward 70, by the share of chunks
            ' already sent.
            If ZK.WritingZK AndAlso DLeng1 \ TempNum > 0 Then
                If ZK.WritingLang Then
                    ProgressBar.Value = 15 + ((DLeng1 \ TempNum - DataLeng \ TempNum) * 30) / (DLeng1 \ TempNum)
                Else
                    ProgressBar.Value = 30 + ((DLeng1 \ TempNum - DataLeng \ TempNum) * 40) / (DLeng1 \ TempNum)
                End If
            End If
            If j = 0 Then
                TempArr(7) = CStr("&h") + Mid(ByteNum, ByteOffset * 2 + 1, 2)
            Else
                If (j / 2) >= 1 Then
                    For i = 0 To (j / 2) - 1
                        ' Each data byte is parsed from two hex characters of ByteNum, counted
                        ' from ByteOffset.
                        TempArr(7 + i) = CStr("&h") + Mid(ByteNum, 2 * i + ByteOffset + 1, 2)
                    Next i
                End If
            End If
            ' 计算CRC值
            CRCH = &HFF ' crc高位初始化
            CRCL = &HFF ' crc低位初始化
            For i = 0 To 6 + Int(j / 2)
                Calc_CRC(TempArr(i))
            Next i
            TempArr(7 + Int(j / 2)) = CRCL
            TempArr(8 + Int(j / 2)) = CRCH
        End If
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKu" & IIf(USB_Com, "USB", "COM") & "发送数据" & vbTab & ByteArray2HexString(TempArr))
        If ComStyle = _ComType.USB Then
            If WriteReport(TempArr) = False Then
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKuUSB发送数据失败")
                GoTo reWriteZiKu1
            End If
        Else
            ' Stale bytes are discarded before sending, so the byte count checked below belongs to
            ' this frame's reply.
            COM.WriteTimeout = 2000    '写入超时时间
            COM.ReadTimeout = 2000          '读取超时时间
            COM.DiscardOutBuffer()
            COM.DiscardInBuffer()
            COM.Write(TempArr, 0, TempArr.Length)
        End If

        ' Expected reply size: ten bytes for function 9 and nine for function &HA.
        ReDim TempArr(9)
        If FunNum = &HA Then
            ReDim TempArr(6 + j + 1 + 1)
            ReDim TempArr(8)
        End If

        ' 等待返回值
        If ComStyle = _ComType.USB Then
            ' USB wait: poll ReadReport until it returns True or Tmr_Rxd_Flag becomes True, with
            ' Tmr_Rxd set to 300 ms; DoEvents keeps the window responsive meanwhile.
            Tmr_Rxd_Flag = False
            Tmr_Rxd.Interval = 300
            Tmr_Rxd.Enabled = True
            Do Until Tmr_Rxd_Flag
                If USB_HID_ACC4100B.ReadReport(TempArr) = True Then
                    Exit Do
                End If
                If Tmr_Rxd_Flag Then
                    Exit Do
                End If
                System.Windows.Forms.Application.DoEvents() '转让控制权
            Loop
            Tmr_Rxd.Enabled = False
            If Tmr_Rxd_Flag Then GoTo reWriteZiKu1
        Else
            Tmr_Rxd_Flag = False
            Tmr_Rxd.Interval = 1000
            Tmr_Rxd.Enabled = True
            Do Until Tmr_Rxd_Flag
                ' A serial reply counts only when exactly the expected number of bytes is
                ' buffered; its content is read and logged but not checked.
                If (COM.BytesToRead() = TempArr.Length) Then
                    Exit Do
                End If
                System.Windows.Forms.Application.DoEvents() '转让控制权
            Loop
            Tmr_Rxd.Enabled = False
            If (COM.BytesToRead() = TempArr.Length) Then
                COM.Read(TempArr, 0, TempArr.Length)
                COM.DiscardInBuffer()
            Else
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "数据失败Com口没有回数据", False)
                GoTo reWriteZiKu1
            End If
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKu收到数据" & vbTab & ByteArray2HexString(TempArr))
        End If
        ' If data is left, advance one chunk and resend. Example over serial: 240 hex characters
        ' go as 52, 52, 52, 52 and 32, at StartAddr plus 0, 26, 52, 78 and 104 bytes.
        If DataLeng > TempNum Then
            ByteOffset = ByteOffset + TempNum
            DataLeng = DataLeng - TempNum
            GoTo Start_WriteZiKu
        End If

        ReadWriteZiKu = True

reWriteZiKu1:
        If ReadWriteZiKu = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
    End Function

    ''' <summary>
    ''' Before font data is written, sends function 9 with value 0 and then 1 to the region the
    ''' matching WriteFlashZK branch writes: &amp;H803E000 when WriteChinese is set, otherwise
    ''' &amp;H803E800 when WriteOther is set. A failure sets WorkNum to 0 and returns at once.
    ''' </summary>
    Public Sub ClrFlashZK()
        If ZK.WriteChinese Then
            If Not ReadWriteZiKu(&H0, &H9, &H803E000, 0, "0") Then
                WorkNum = 0
                Exit Sub
            End If

            If Not ReadWriteZiKu(&H0, &H9, &H803E000, 1, "0") Then
                WorkNum = 0
                Exit Sub
            End If
            ProgressBar.Visible = True
            ProgressBar.Value = 5
            If ZK.WritingLang Then
                ProgressBar.Value = 10
            Else
                ProgressBar.Value = 15
            End If
        ElseIf ZK.WriteOther Then
            If Not ReadWriteZiKu(&H0, &H9, &H803E800, 0, "0") Then
                WorkNum = 0
                Exit Sub
            End If

            If Not ReadWriteZiKu(&H0, &H9, &H803E800, 1, "0") Then
                WorkNum = 0
                Exit Sub
            End If

        End If
    End Sub

    ''' <summary>
    ''' Builds the font image as hex, 48 characters (24 bytes) per glyph from GetZiku, in the order
    ''' StrWord, OtherStrWord, LabelStrWord, so bitmap positions follow the glyph indices used in
    ''' the string words. It writes the image to &amp;H803E000 and then sends function 9 with value
    ''' 2. WritingZK is on only during the bulk write, so ReadWriteZiKu updates the progress bar
    ''' just then.
    ''' </summary>
    Public Sub WriteFlashZK()
        Dim i As UShort, Nums As UShort, Nums1 As UShort, Nums2 As UShort
        If ZK.WriteChinese Then
            ZK.ByteNum = ""
            Nums = Len(ZK.StrWord)
            ' Bitmaps start at StrWord position &H101 (257); the first 256 StrWord entries get
            ' none here.
            For i = &H101 To Nums
                ZK.ByteNum = ZK.ByteNum + GetZiku(CUShort(AscW(Mid(ZK.StrWord, i, 1))))
            Next i
            Nums1 = Len(ZK.OtherStrWord)
            For i = 1 To Nums1
                ZK.ByteNum = ZK.ByteNum + GetZiku(CUShort(AscW(Mid(ZK.OtherStrWord, i, 1))))
            Next i
            Nums2 = Len(ZK.LabelStrWord)
            For i = 1 To Nums2
                ZK.ByteNum = ZK.ByteNum + GetZiku(CUShort(AscW(Mid(ZK.LabelStrWord, i, 1))))
            Next i

            If ZK.WritingLang Then
                ProgressBar.Value = 15
            Else
                ProgressBar.Value = 30
            End If
            ZK.WritingZK = True
            ' A failed font write sets WriteChineseFail and clears WritingZK before returning.
            If Not ReadWriteZiKu(&H0, &HA, &H803E000, Len(ZK.ByteNum), ZK.ByteNum) Then
                MsgBox(Info(ParaSet_ACC4100B.info_Text.写入数据失败), MsgBoxStyle.Information, ModName)
                ZK.WriteChineseFail = True
                ZK.WritingZK = False
                WorkNum = 0
                Exit Sub
            Else
                ZK.WritingZK = False
                If Not ReadWriteZiKu(&H0, &H9, &H803E000, 2, "0") Then
                    WorkNum = 0
                    Exit Sub
                Else
                    If ZK.WritingLang Then
                        ProgressBar.Value = 42
                    Else
                        ProgressBar.Value = 70
                    End If
                End If
            End If
        ElseIf ZK.WriteOther Then
            ' This branch writes ZK.ByteNum as it stands on entry.
            If Not ReadWriteZiKu(&H0, &HA, &H803E800, Len(ZK.ByteNum), ZK.ByteNum) Then
                MsgBox(Info(ParaSet_ACC4100B.info_Text.写入数据失败), MsgBoxStyle.Information, ModName)
                WorkNum = 0
                Exit Sub
            Else
                If Not ReadWriteZiKu(&H0, &H9, &H803E800, 2, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If
            End If
        End If
        ' ByteNum is shared scratch for every write here, so it is emptied for the next routine.
        ZK.ByteNum = ""
    End Sub

    ''' <summary>
    ''' Writes the glyph code tables around address 20000: a six-byte header at 20000 + 2, then the
    ''' four-hex-digit codes from 20000 + 8 on, both through ReadWriteZiKu with function &amp;HA.
    ''' Afterwards ComCmd.ReadUcode is set and WStrWordUcodeFlag cleared.
    ''' </summary>
    Public Sub WriteUcode()
        Dim OtherStr_OffSet As UShort
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "StrWordWriteUcode: " & ZK.StrWord.Length & vbTab & ZK.StrWord)
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "LabelStrWordWriteUcode: " & ZK.LabelStrWord.Length & vbTab & ZK.LabelStrWord)
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "OtherStrWordWriteUcode: " & ZK.OtherStrWord.Length & vbTab & ZK.OtherStrWord)
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "OtherStrAscWriteUcode: " & ZK.OtherStrAsc.Length & vbTab & ZK.OtherStrAsc)
        ' StrWord plus LabelStrWord is capped at 341 characters by cutting LabelStrWord and its
        ' code string together, four hex digits per character. Example: 300 StrWord characters
        ' leave room for 41 labels, which is 164 hex digits.
        If Len(ZK.StrWord) + Len(ZK.LabelStrWord) > 341 Then
            ZK.LabelStrWordUcode = Strings.Left(ZK.LabelStrWordUcode, 4 * (341 - Len(ZK.StrWord)))
            ZK.LabelStrWord = ZK.LabelStrWord.Remove(341 - Len(ZK.StrWord))
        End If

        ' Header: the lengths of OtherStrWord, OtherStrAsc and LabelStrWord, each as four hex
        ' digits, making 12 characters or 6 bytes.
        ZK.ByteNum = Mid(Hex(Len(ZK.OtherStrWord) + 65536), 2, 4) + Mid(Hex(Len(ZK.OtherStrAsc) + 65536), 2, 4) + Mid(Hex(Len(ZK.LabelStrWord) + 65536), 2, 4)
        ' With WStrWordUcodeFlag set, the StrWord length goes to address 20000 through
        ' ReadWriteData with function 6, and StrWord's own codes are sent below.
        If ZK.WStrWordUcodeFlag Then
            OtherStr_OffSet = 2
            ReadWriteData(&H0, &H6, 20000, Len(ZK.StrWord), 0)
        Else
            OtherStr_OffSet = 2
        End If
        If ZK.WritingLang Then
            ProgressBar.Value = 44
        Else
            ProgressBar.Value = 80
        End If
        If Not ReadWriteZiKu(&H0, &HA, 20000 + OtherStr_OffSet, Len(ZK.ByteNum), ZK.ByteNum) Then
            MsgBox(Info(ParaSet_ACC4100B.info_Text.写入数据失败), MsgBoxStyle.Information, ModName)
            WorkNum = 0
            Exit Sub
        End If
        If ZK.WritingLang Then
            ProgressBar.Value = 46
        Else
            ProgressBar.Value = 85
        End If
        ' Without the flag StrWord's codes are not sent and writing starts after their 2-byte
        ' slots: with 100 StrWord characters the first OtherStrWord code goes to 20000 + 208.
        If ZK.WStrWordUcodeFlag Then
            ZK.ByteNum = ZK.StrWordUcode + ZK.OtherStrWordUcode + ZK.LabelStrWordUcode
            OtherStr_OffSet = 8
        Else
            ZK.ByteNum = ZK.OtherStrWordUcode + ZK.LabelStrWordUcode
            OtherStr_OffSet = 8 + Len(ZK.StrWord) * 2
        End If
        If Len(ZK.ByteNum) > 0 Then
            If Not ReadWriteZiKu(&H0, &HA, 20000 + OtherStr_OffSet, Len(ZK.ByteNum), ZK.ByteNum) Then
                MsgBox(Info(ParaSet_ACC4100B.info_Text.写入数据失败), MsgBoxStyle.Information, ModName)
                WorkNum = 0
                Exit Sub
            End If
        End If
        If ZK.WritingLang Then
            ProgressBar.Value = 50
        Else
            ProgressBar.Value = 90
        End If
        ZK.WStrWordUcodeFlag = False
        ComCmd.ReadUcode = True
    End Sub

    ''' <summary>
    ''' Writes ZK.MenuString, which WriteZiKu builds, to flash from &amp;H8038000 in 2048-byte
    ''' pages. Each page first gets function 9 with values 0 and then 1, then up to 4096 hex
    ''' characters of data. Num counts full pages, and a trailing partial page is handled after the
    ''' loops. Example: 10000 hex characters are 5000 bytes, so Num = 2 and the page at
    ''' &amp;H8039000 gets the last 1808 characters, 904 bytes.
    ''' </summary>
    Public Sub WriteFlashString()
        Dim i As Integer, j As Integer, k As Integer, m As Integer, Num As Integer
        ZK.ByteNum = ZK.MenuString
        Num = Int(Len(ZK.ByteNum) / 2 / 2048)
        ' The division is applied before Mod, so this tests whether the byte count fills whole
        ' pages.
        If Len(ZK.ByteNum) / 2 Mod 2048 = 0 Then
            For i = 0 To Num - 1
                If Not ReadWriteZiKu(&H0, &H9, CULng(&H8038000) + (i * 2048), 0, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If
                If Not ReadWriteZiKu(&H0, &H9, CULng(&H8038000) + (i * 2048), 1, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If
                ' Page preparation moves the bar from 50 toward 55.
                ProgressBar.Value = 50 + CInt(i * 5 / Num)
            Next i
        Else
            For j = 0 To Num - 1
                If Not ReadWriteZiKu(&H0, &H9, CULng(&H8038000) + (j * 2048), 0, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If
                If Not ReadWriteZiKu(&H0, &H9, CULng(&H8038000) + (j * 2048), 1, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If
                ProgressBar.Value = 50 + CInt(j * 5 / Num)
            Next j
            If Not ReadWriteZiKu(&H0, &H9, CULng(&H8038000) + ((Num - 0) * 2048), 0, "0") Then
                WorkNum = 0
                Exit Sub
            End If
            If Not ReadWriteZiKu(&H0, &H9, CULng(&H8038000) + ((Num - 0) * 2048), 1, "0") Then
                WorkNum = 0
                Exit Sub
            End If
        End If
        If Len(ZK.ByteNum) / 2 Mod 2048 = 0 Then
            For k = 0 To Num - 1
                If Not ReadWriteZiKu(&H0, &HA, CULng(&H8038000) + (k * 2048), 4096, ZK.ByteNum.Substring(k * 4096, 4096)) Then
                    MsgBox(Info(ParaSet_ACC4100B.info_Text.写入数据失败), MsgBoxStyle.Information, ModName)
                    WorkNum = 0
                    Exit Sub
                End If
                ' Page writes move the bar from 57 toward 97.
                ProgressBar.Value = 57 + CInt(k * 40 / Num)
            Next k
        Else
            For m = 0 To Num - 1
                If Not ReadWriteZiKu(&H0, &HA, CULng(&H8038000) + (m * 2048), 4096, ZK.ByteNum.Substring(m * 4096, 4096)) Then
                    MsgBox(Info(ParaSet_ACC4100B.info_Text.写入数据失败), MsgBoxStyle.Information, ModName)
                    WorkNum = 0
                    Exit Sub
                End If
                ProgressBar.Value = 57 + CInt(m * 40 / Num)
            Next m
            ' The last frame carries the remaining Len Mod 4096 hex characters.
            If Not ReadWriteZiKu(&H0, &HA, CULng(&H8038000) + ((Num - 0) * 2048), CUShort(Len(ZK.ByteNum) Mod (4096 * 1)), ZK.ByteNum.Substring((Num - 0) * 4096, Len(ZK.ByteNum) - (Num - 0) * 4096)) Then
                MsgBox(Info(ParaSet_ACC4100B.info_Text.写入数据失败), MsgBoxStyle.Information, ModName)
                WorkNum = 0
                Exit Sub
            End If
        End If
        ' A language write ends its sequence here: the bar reaches 100, a completion message shows
        ' and WritingLang is cleared.
        If ZK.WritingLang Then
            ProgressBar.Value = 100
            MsgBox(Info(ParaSet_ACC4100B.info_Text.模块配置写入完成), MsgBoxStyle.Information, ModName)
            If Not ComCmd.WConfig Then
            End If
            ZK.WritingLang = False
        End If
        ZK.ByteNum = ""
    End Sub
    ''' <summary>
    ''' Returns one glyph bitmap as 48 hex characters (24 bytes), or 48 zeros for a code below
    ''' &amp;H3000 or a failed lookup. Codes &amp;HAC00 to &amp;HD7AF, the Unicode Hangul syllable
    ''' block, come from hzk12f-AC00-D7AF.dat unchanged; all other codes come from hzk12f.dat with
    ''' their bits regrouped. The chosen file is read whole on each call and indexed at 24 bytes per
    ''' code, and a missing file shows a message box on each call.
    ''' </summary>
    Public Function GetZiku(ByVal StrUcode As UShort) As String
        Dim FZIKU() As Byte
        Dim Path As String
        Dim Fori() As Byte
        Dim Forname() As String
        Dim data_No() As String
        Dim dataByte() As Byte
        Dim Datai As Integer
        Dim DataStartAddr As UInteger
        Dim DatatAddr As Byte
        Dim fs As FileStream
        Dim fileLen As Long
        Dim GetStrUcode As StringBuilder = New StringBuilder()
        Dim Chinese As Boolean = False
        ReDim Forname(47)
        ReDim data_No(47)
        ReDim dataByte(23)
        Datai = 0
        Dim StrUcodeH As Byte, StrUcodeL As Byte
        Dim i As Integer, j As Integer, k As Integer, m As Integer
        StrUcodeH = (StrUcode And &HFF00) / 256
        StrUcodeL = StrUcode And &HFF
        If StrUcode < &H3000 Then
            Return "000000000000000000000000000000000000000000000000"
        ElseIf StrUcode >= &HAC00 And StrUcode <= &HD7AF Then
            ' 获取目标地址
            '--------------------------------
            Path = Application.StartupPath & "\hzk12f-AC00-D7AF.dat"
            ' Example: &HAC01 starts at byte 24 of the file.
            DataStartAddr = (StrUcode - &HAC00) * 24
            Chinese = True
            '---------------------------------
        Else ' 获取目标地址
            ' Example: &H4E00 starts at (&H4E00 - &H3000) * 24 = 7680 * 24 = 184320.
            DataStartAddr = (StrUcode - &H3000) * 24  ' 每个汉字占用24个字节
            Path = Application.StartupPath & "\hzk12f.dat"
            Chinese = False
        End If

        ' 打开点阵文件
        If IO.File.Exists(Path) Then
            fs = New FileStream(Path, FileMode.Open, FileAccess.Read)
            fileLen = fs.Length
            ReDim FZIKU(fileLen - 1)
            fs.Read(FZIKU, 0, FZIKU.Length)
            fs.Close()
            ' 检查文件结尾
            If DataStartAddr >= FZIKU.Length Then
                Return "000000000000000000000000000000000000000000000000"
            End If
        Else '如果找不到字库文件给出提示信息
            MsgBox(Info(ParaSet_ACC4100B.info_Text.缺少字库文件_请与厂家联系), MsgBoxStyle.Information, ModName)
            Return "000000000000000000000000000000000000000000000000"
        End If
        '--------------------------
        ReDim Fori(23)
        Dim dot As Byte
        For Datai = 0 To 23
            '单个汉字字节
            dataByte(Datai) = FZIKU(DataStartAddr + Datai)
        Next Datai
        ' Hangul bitmaps are emitted as stored; other glyphs are regrouped into Fori first.
        If Chinese = True Then
            For dot = 0 To 23
                If Len(Hex(dataByte(dot))) = 1 Then
                    GetStrUcode.Append("0" + Hex(dataByte(dot)))
                ElseIf Len(Hex(dataByte(dot))) = 2 Then
                    GetStrUcode.Append(Hex(dataByte(dot)))
                End If
            Next
        Else
            '来回倒两次数并且举行旋转
            '举行旋转
            '第一行
            For dot = 0 To 7
                ' Each output byte gathers one bit position across six source bytes, the first
                ' source ending highest. Fori(0..7) take bit 7 - dot of bytes 10, 8 … 0 into bits
                ' 7 to 2, and Fori(8..11) take bits 7 to 4 of bytes 11, 9 … 1. Fori(12..19) and
                ' Fori(20..23) do the same with bytes 22 … 12 and 23 … 13 but skip the multiply by
                ' 4, so their six bits sit in bits 5 to 0.
                Fori(dot) = 0
                For i = 0 To 5  '个位进一位
                    Fori(dot) = Fori(dot) * 2 + ((dataByte((5 - i) * 2) And (2 ^ (7 - dot))) / (2 ^ (7 - dot)))
                Next
                Fori(dot) = Fori(dot) * (2 * 2)
            Next
            '第二行
            For dot = 8 To 11
                Fori(dot) = 0
                For j = 0 To 5
                    Fori(dot) = Fori(dot) * 2 + ((dataByte((5 - j) * 2 + 1) And (2 ^ (15 - dot))) / (2 ^ (15 - dot)))
                Next
                Fori(dot) = Fori(dot) * (2 * 2)
            Next
            For dot = 12 To 19
                Fori(dot) = 0
                For k = 0 To 5
                    Fori(dot) = Fori(dot) * 2 + ((dataByte((3 - k) * 2 + 16) And (2 ^ (19 - dot))) / (2 ^ (19 - dot)))
                Next
            Next
            For dot = 20 To 23
                Fori(dot) = 0
                For m = 0 To 5
                    Fori(dot) = Fori(dot) * 2 + ((dataByte((3 - m) * 2 + 1 + 16) And (2 ^ (27 - dot))) / (2 ^ (27 - dot)))
                Next
            Next
            For dot = 0 To 23
                ' Single hex digits are zero-padded so every byte is two characters and every
                ' glyph 48, which the pairwise parsing in ReadWriteZiKu relies on.
                If Len(Hex(Fori(dot))) = 1 Then
                    GetStrUcode.Append("0" + Hex(Fori(dot)))
                ElseIf Len(Hex(Fori(dot))) = 2 Then
                    GetStrUcode.Append(Hex(Fori(dot)))
                End If
            Next
            '----------
        End If
        debugPrint(CStr(CUInt(StrUcode)) + "    " & GetStrUcode.ToString() & IIf(Chinese, "韩文################", ""))
        Return GetStrUcode.ToString()
    End Function

End Module
