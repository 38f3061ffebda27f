' Converts device label text between display strings and the 16-bit registers of BigConfig tables,
' and pushes character tables, glyph bitmaps and menu text to device flash over USB HID or a
' serial port. Text is packed two bytes per register, ten registers per label. An ASCII byte
' stands as itself; any other character becomes two bytes, 0xFA plus the high part of its
' zero-based index into the joined tables ZK.StrWord, ZK.OtherStrWord and ZK.LabelStrWord, then
' the low part. WriteZiKu must see a string before string_Conversion_A encodes it, because only
' characters already in a table get a real code; string_Conversion_B reverses the packing, and
' every flash transfer goes through ReadWriteZiKu. Option Compare Text makes each InStr lookup a
' text comparison, so characters differing only in case can match each other.
Option Compare Text
Imports System.IO
Imports System.Text
Imports NorleNix
Imports NorleNix.Common

Module RWWords_ACC4100
    
    '转换字库第一遍，可读内容部分
    Public Sub Get_Config_string(Optional ByVal fromIndata As Boolean = False)
        ' Each label spans ten registers from the given offset. Sensor labels sit at 34, 86, then
        ' every 44 registers, input labels every 15 and maintenance labels every 20. fromIndata
        ' reads IndataValue, the field string_Conversion_A fills, instead of ModValue.
        Config_string.传感器1字符串 = string_Conversion_B(BigConfig_Sensor, 34, fromIndata)
        Config_string.传感器2字符串 = string_Conversion_B(BigConfig_Sensor, 86, fromIndata)
        Config_string.传感器3字符串 = string_Conversion_B(BigConfig_Sensor, 130, fromIndata)
        Config_string.传感器4字符串 = string_Conversion_B(BigConfig_Sensor, 174, fromIndata)
        Config_string.传感器5字符串 = string_Conversion_B(BigConfig_Sensor, 218, fromIndata)
        Config_string.传感器6字符串 = string_Conversion_B(BigConfig_Sensor, 262, fromIndata)
        Config_string.传感器7字符串 = string_Conversion_B(BigConfig_Sensor, 306, fromIndata)
        Config_string.传感器8字符串 = string_Conversion_B(BigConfig_Sensor, 350, fromIndata)
        Config_string.开关量输入口1显示字符串 = string_Conversion_B(BigConfig_Input, 5, fromIndata)
        Config_string.开关量输入口2显示字符串 = string_Conversion_B(BigConfig_Input, 20, fromIndata)
        Config_string.开关量输入口3显示字符串 = string_Conversion_B(BigConfig_Input, 35, fromIndata)
        Config_string.开关量输入口4显示字符串 = string_Conversion_B(BigConfig_Input, 50, fromIndata)
        Config_string.开关量输入口5显示字符串 = string_Conversion_B(BigConfig_Input, 65, fromIndata)
        ' Only maintenance labels 8 to 10 are handled here, matching the set
        ' Set_Config_string_Position writes back.
        Config_string.维护8标签 = string_Conversion_B(BigConfig_Maintain, 150, fromIndata)
        Config_string.维护9标签 = string_Conversion_B(BigConfig_Maintain, 170, fromIndata)
        Config_string.维护10标签 = string_Conversion_B(BigConfig_Maintain, 190, fromIndata)
    End Sub
    ''' <summary>
    ''' Always decodes ModValue, and unlike Get_Config_string also covers maintenance labels 1 to 7.
    ''' </summary>
    Public Sub Get_Monitor_string()
        Monitor_string.传感器1字符串 = string_Conversion_B(BigConfig_Sensor, 34)
        Monitor_string.传感器2字符串 = string_Conversion_B(BigConfig_Sensor, 86)
        Monitor_string.传感器3字符串 = string_Conversion_B(BigConfig_Sensor, 130)
        Monitor_string.传感器4字符串 = string_Conversion_B(BigConfig_Sensor, 174)
        Monitor_string.传感器5字符串 = string_Conversion_B(BigConfig_Sensor, 218)
        Monitor_string.传感器6字符串 = string_Conversion_B(BigConfig_Sensor, 262)
        Monitor_string.传感器7字符串 = string_Conversion_B(BigConfig_Sensor, 306)
        Monitor_string.传感器8字符串 = string_Conversion_B(BigConfig_Sensor, 350)
        Monitor_string.开关量输入口1显示字符串 = string_Conversion_B(BigConfig_Input, 5)
        Monitor_string.开关量输入口2显示字符串 = string_Conversion_B(BigConfig_Input, 20)
        Monitor_string.开关量输入口3显示字符串 = string_Conversion_B(BigConfig_Input, 35)
        Monitor_string.开关量输入口4显示字符串 = string_Conversion_B(BigConfig_Input, 50)
        Monitor_string.开关量输入口5显示字符串 = string_Conversion_B(BigConfig_Input, 65)
        Monitor_string.维护1标签 = string_Conversion_B(BigConfig_Maintain, 10)
        Monitor_string.维护2标签 = string_Conversion_B(BigConfig_Maintain, 30)
        Monitor_string.维护3标签 = string_Conversion_B(BigConfig_Maintain, 50)
        Monitor_string.维护4标签 = string_Conversion_B(BigConfig_Maintain, 70)
        Monitor_string.维护5标签 = string_Conversion_B(BigConfig_Maintain, 90)
        Monitor_string.维护6标签 = string_Conversion_B(BigConfig_Maintain, 110)
        Monitor_string.维护7标签 = string_Conversion_B(BigConfig_Maintain, 130)
        Monitor_string.维护8标签 = string_Conversion_B(BigConfig_Maintain, 150)
        Monitor_string.维护9标签 = string_Conversion_B(BigConfig_Maintain, 170)
        Monitor_string.维护10标签 = string_Conversion_B(BigConfig_Maintain, 190)
    End Sub
    '数据转换，用于显示，第一遍，可读字符部分
    Public Function string_Conversion_B(ByVal RWcon As BigConfig, ByVal N As Short, Optional ByVal FromIndataValue As Boolean = False) As String
        ' Walks registers N to N+9. Each register is byte-swapped so its low byte comes first,
        ' then its bytes are decoded as ASCII or as table codes, and a code's lead byte may carry
        ' into the next register.
        Dim k As Byte = 0
        Dim ch1 As UInt16 = 0
        ' Holds a lead byte (0xFA or more) whose partner is the first byte of the next register; 0
        ' means nothing is pending.
        Dim ch2 As UInt16 = 0
        Dim BytereadString As String = ""
        Dim cha As UInt16 = 0
        BytereadString = ""
        k = 0
        While k <= 9
            '将短整型数状态，分成高低字节
            If FromIndataValue Then
                cha = RWcon.ConfigList(N + k).IndataValue
            Else
                cha = RWcon.ConfigList(N + k).ModValue
            End If
            ' Swaps the bytes, so register 0x4241 gives ch1 = 0x4142, which later decodes as "A"
            ' then "B".
            ch1 = ((cha And &HFF) * &H100) + ((cha >> 8) And &HFF)
            If ch2 = 0 Then
                ' Both bytes of this register form one code, for example register 0x01FA gives ch1
                ' 0xFA01 and index (0xFA-0xFA)*256+1 = 1, the second character of StrWord.
                If ch1 >= &HFA00 Then
                    '汉字编码中文汉子＞FA00=64000，取出内码的高字节
                    cha = (((ch1 >> 8) And &HFF) - &HFA) * &H100 + (ch1 And &HFF)
                    ' An index past all three tables becomes two spaces, keeping the two-byte
                    ' width.
                    If cha >= Len(ZK.StrWord) + Len(ZK.OtherStrWord) + Len(ZK.LabelStrWord) Then
                        BytereadString = BytereadString + "  "
                    ElseIf cha >= Len(ZK.StrWord) + Len(ZK.OtherStrWord) Then
                        ' Removes the lengths of the earlier tables to get a zero-based position
                        ' in LabelStrWord; Mid is 1-based, hence the +1.
                        cha = cha - Len(ZK.StrWord) - Len(ZK.OtherStrWord)
                        BytereadString = BytereadString + Mid(ZK.LabelStrWord, cha + 1, 1)
                    ElseIf cha >= Len(ZK.StrWord) Then
                        cha = cha - Len(ZK.StrWord)
                        BytereadString = BytereadString + Mid(ZK.OtherStrWord, cha + 1, 1)
                    Else
                        '否者，该汉字就在strword里
                        BytereadString = BytereadString + Mid(ZK.StrWord, cha + 1, 1)
                    End If
                Else
                    ' The high byte is a plain single-byte character, so only the low byte can
                    ' start a code.
                    BytereadString = BytereadString + CStr(Chr(ch1 >> 8))
                    ' A lead byte in the low half cannot be decoded until the next register
                    ' supplies its partner, so it is kept in ch2.
                    If (ch1 And &HFF) >= &HFA Then
                        ch2 = ch1 And &HFF
                    Else
                        BytereadString = BytereadString + Chr(ch1 And &HFF) '若不是中文，将 ch1分高低字节打印
                        ch2 = 0
                    End If
                End If
            Else
                ' Joins the pending lead byte with this register's first byte, for example ch2 =
                ' 0xFB and first byte 0x05 give index 256+5 = 261.
                cha = (((ch2 - &HFA) * &H100) + ((ch1 >> 8) And &HFF))
                If cha >= Len(ZK.StrWord) + Len(ZK.OtherStrWord) Then
                    cha = cha - Len(ZK.StrWord) - Len(ZK.OtherStrWord)
                    BytereadString = BytereadString + Mid(ZK.LabelStrWord, cha + 1, 1)
                ElseIf cha >= Len(ZK.StrWord) Then
                    cha = cha - Len(ZK.StrWord)
                    BytereadString = BytereadString + Mid(ZK.OtherStrWord, cha + 1, 1)
                Else
                    '否者，该汉字就在strword里
                    BytereadString = BytereadString + Mid(ZK.StrWord, cha + 1, 1)
                End If
                ' The register's second byte is handled as in the no-pending path, and may itself
                ' start a new code.
                If (ch1 And &HFF) >= &HFA Then
                    ch2 = ch1 And &HFF
                Else
                    BytereadString = BytereadString + Chr(ch1 And &HFF) '若不是中文，将 ch1分高低字节打印
                    ch2 = 0
                End If
            End If
            k += 1
        End While
        ' A lead byte still pending after the tenth register is dropped; Trim removes the space
        ' padding written by string_Conversion_A.
        Return Trim(BytereadString)
    End Function
    '将字库每一个字对应的首地址，字库内码写到字库内，然后将内码写到配置寄存器
    Public Sub Set_Config_string_Position()

        ' ByteNum is restarted so it collects only characters newly added to LabelStrWord by the
        ' WriteZiKu calls below. Each label is first run through WriteZiKu and only then encoded;
        ' reversing the order would encode unknown characters as two spaces. The offsets match
        ' Get_Config_string, so reading back gives the same text.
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
    '将数据显示的内容写到ZK.MenuString
    Public Sub WriteZiKu(ByVal DataGridstr As String, Optional ByVal LabelStr As Boolean = False)

        ' k steps through the input characters while n counts 22 byte slots; a wide character uses
        ' two slots, so n is bumped once more inside the loop.
        Dim k As Integer = 1
        Dim ZkChar As String
        Dim n As Integer = 1
        '每DataGridstr只要22个字节，多了不要
        For n = 1 To 22
            ' Input shorter than the slots is padded with spaces, so every call handles exactly 22
            ' slots.
            If Len(DataGridstr) < k Then
                ZkChar = " "
            Else
                ZkChar = Mid(DataGridstr, k, 1)
                k += 1
            End If
            ' Non-ASCII characters go to this branch; the table lookups below still run for every
            ' character.
            If Asc(ZkChar) < 0 Or AscW(ZkChar) >= 128 Then

                ' Characters with Asc equal to 128 or AscW below 247 take the empty branch and are
                ' neither added to a table nor counted as wide.
                If Asc(ZkChar) = 128 Or AscW(ZkChar) < 247 Then
                Else
                    ' At slot 22 there is no room for a second byte, so the wide character is
                    ' replaced by a space.
                    If n = 22 Then
                        ZkChar = " "
                    End If
                    n += 1
                    '判断所需文字不在已有文字库存中
                    If InStr(ZK.StrWord, ZkChar) = 0 And InStr(ZK.OtherStrWord, ZkChar) = 0 Then
                        If LabelStr = False Then
                            ZK.OtherStrWord += ZkChar
                            ' Hex(code + 65536) always gives five digits, and dropping the first
                            ' gives a zero-padded four-digit code, for example 0x4E2D gives
                            ' "14E2D", then "4E2D".
                            ZK.OtherStrWordUcode += Mid(Hex(AscW(ZkChar) + 65536), 2, 4)
                            ZK.ByteNum += ZkChar
                            ZK.ZK_Num_OHZ += 1
                        Else
                            ' Label characters are also checked against LabelStrWord, so each one
                            ' is stored once; ByteNum gets the same character.
                            If InStr(ZK.LabelStrWord, ZkChar) = 0 Then
                                ZK.LabelStrWord += ZkChar
                                ZK.LabelStrWordUcode += Mid(Hex(AscW(ZkChar) + 65536), 2, 4)
                                ZK.ByteNum += ZkChar
                                ZK.ZK_Num_Label += 1
                            End If
                        End If
                    End If
                    ' Set for every character reaching this branch, even one already in a table;
                    ' ClrFlashZK and WriteFlashZK test it.
                    ZK.WriteChinese = True
                End If
            End If
            '统计文字信息上存
            If LabelStr = False Then
                '文字头存到MenuString
                If InStr(ZK.StrWord, ZkChar) > 0 Then
                    ' Table codes use 64000 (0xFA00) as base, the same base string_Conversion_B
                    ' decodes, for example the third StrWord character gives 64002, written as
                    ' "FA02". Only non-label strings append to MenuString.
                    ZK.MenuString += Hex(InStr(ZK.StrWord, ZkChar) + 64000 - 1)
                ElseIf InStr(ZK.OtherStrWord, ZkChar) > 0 Then
                    ZK.MenuString += Hex(InStr(ZK.OtherStrWord, ZkChar) + 64000 + Len(ZK.StrWord) - 1)
                Else
                    ' Characters in neither StrWord nor OtherStrWord add their Asc value in hex
                    ' without padding, for example a space adds "20".
                    ZK.MenuString += Hex(Asc(ZkChar))
                End If

            End If
        Next
    End Sub


    '将32个字符串转换成字符本身编码，第二遍，写入每一个字符的起始地址，低位在先，高位在后
    Public Sub string_Conversion_A(ByVal inString As String, ByVal RWcon As BigConfig, ByVal N As UInt16)
        Dim I As Short = 0
        '对象定义
        Dim stringj As String
        Dim j As Short

        '临时变量定义
        Dim cL As UInt16
        ' 0x1FF lies outside 0 to 255 and marks a byte slot as empty.
        Dim ch1 As UInt16 = &H1FF
        Dim ch2 As UInt16 = &H1FF
        Dim ch3 As UInt16 = &H1FF
        Dim k As Short

        '取出inString最后一个中文，放在前一个ch的高字节，低字节放下一个，若ch高字节有数，低字节没有，写到次高位
        If Len(inString) > 0 Then
            ' Bytes are queued through ch1, ch2 and ch3, and a register is written once two bytes
            ' are ready, first byte low. For example "AB" queues 0x41 in ch1, then 'B' completes
            ' register N as 0x4241.
            For j = 1 To Len(inString)

                stringj = Mid(inString, j, 1)   '字库的第i个字符
                '写字符单元里，前八位放在高字节，后八位放在低字节
                '计算每一个字符的首地址
                If AscW(stringj) >= &HFA Or Asc(stringj) < 0 Then
                    ' Characters at or above 0xFA, or with negative Asc, are encoded as a two-byte
                    ' table code.
                    I += 1
                    '中文字库表的位置
                    ch2 = InStr(ZK.StrWord, stringj)
                    ' Looks in StrWord, then OtherStrWord, then LabelStrWord, giving a 1-based
                    ' position in the joined tables. A miss in OtherStrWord leaves ch2 equal to
                    ' Len(StrWord), which the next test detects.
                    If ch2 = 0 Then
                        ch2 = InStr(ZK.OtherStrWord, stringj) + Len(ZK.StrWord)
                        If ch2 = Len(ZK.StrWord) Then
                            ch2 = InStr(ZK.LabelStrWord, stringj)
                            If ch2 > 0 Then ch2 += Len(ZK.StrWord) + Len(ZK.OtherStrWord)
                        End If
                    End If
                    ' A character found in no table is written as two spaces.
                    If ch2 = 0 Then
                        ch2 = &H20
                        ch3 = &H20
                    Else
                        ' Splits the zero-based index into lead and trail bytes, for example index
                        ' 261 gives ch3 = 5 and ch2 = 250+1 = 0xFB.
                        ch2 = ch2 - 1

                        ch3 = ch2 Mod 256
                        ch2 = 250 + ch2 \ 256
                    End If
                Else
                    'ASC码按内码排在编码前128的位置
                    ch2 = Asc(stringj)
                    ' A single-byte character has no second byte, so ch3 is left empty.
                    ch3 = &H1FF
                End If
                ' With no byte waiting for a register, the new bytes shift down so the first
                ' becomes the register's low byte.
                If ch1 = &H1FF Then
                    ch1 = ch2
                    ch2 = ch3
                    ch3 = &H1FF
                End If
                ' 每一个中文ch存在两个字符单元
                If ch2 <> &H1FF Then
                    '如果末字节是高字节，将低字节置为空
                    If cL = 9 Then
                        ' In the tenth register a lead byte would lose its trail byte, so it is
                        ' written as a space.
                        If ch2 >= &HFA Then ch2 = &H20
                    End If
                    ' The first byte goes low and the second high, mirroring the swap in
                    ' string_Conversion_B. For example a lone wide character with index 0 gives
                    ' 0x00FA.
                    RWcon.ConfigList(N + cL).IndataValue = CType((ch2 << 8) + ch1, UInt16)
                    ' After the tenth register the rest of the string is ignored, and padding is
                    ' skipped.
                    If cL >= 9 Then Exit Sub
                    ' A trail byte that did not fit becomes the low byte of the next register.
                    ch1 = ch3
                    ch2 = &H1FF
                    ch3 = &H1FF
                    cL += 1
                End If
            Next
            '将最后一个中文的高字节跟紧挨着的后面的高字节合并，
            If ch1 = &H1FF Then ch1 = &H20
            ' Fills the unused registers with spaces, keeping any byte still waiting in ch1 as the
            ' low half of the first one.
            ch2 = &H20
            ch3 = &H20
            For k = j + I To 20
                If (k - 1) Mod 2 = 1 Then
                    RWcon.ConfigList(N + cL).IndataValue = CType((ch2 << 8) + ch1, UInt16)
                    cL += 1
                    ch1 = &H20
                End If
            Next k
        Else '字符串为空时，用空格填满
            ' An empty string sets all ten registers to 0x2020.
            For j = 0 To 9
                RWcon.ConfigList(N + j).IndataValue = &H2020
            Next
        End If
    End Sub

    '正常通过Com口读写字库，
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As UInt16, Optional ByVal ByteNum As String = "0") As Boolean
        ' Builds a function 9 or 10 frame with a CRC, sends it over USB HID or the serial port,
        ' and waits for a reply of fixed length. For function 10, ByteNum is a hex string and
        ' DataLeng counts its characters, so longer data is sent in several frames.
        Common.debugPrint("#######字库操作")
        '将数据处理成16进制
        Dim writetemp As Byte()
        Dim tmp, n As UInt16

        Dim Times As Byte = 3
        Dim Timen As Byte = 3

        Dim sLeng As UInt16
        Dim RsendLeng As UInt16
        ' Counts hex characters already sent; halved, it is the byte offset added to StartAddr.
        Dim ZkaddrNum As UInt16 = 0
        ' Keeps the starting length so progress can be computed as chunks are consumed.
        Dim zLeng As UInt16 = DataLeng
        Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKu功能码" & FunNum & "起始地址" & vbTab & StartAddr & "长度" & DataLeng & "内容" & ByteNum, False)

        ReDim writetemp(0)
        tmp = 0

        ' Any runtime error, such as a serial timeout, jumps to GeterrorText with the result still
        ' False.
        On Error GoTo GeterrorText

        ' Com_Hold stays set for the whole exchange and is cleared at the end on every path, since
        ' failures also go through GeterrorText.
        Com_Hold = True

' Each further chunk re-enters here, so the frame header, address and USB counter are rebuilt per
' frame.
LabPW:
        If ComStyle = _ComType.USB Then
            ' On USB the Addr argument is replaced by a counter that runs 1 to 255 and then
            ' restarts at 1, a new value for each frame.
            If YzCode = 255 Then
                YzCode = 0
            End If
            YzCode += 1
            Addr = YzCode
            ' Chunk size in hex characters: 104 (52 bytes) per frame on USB, 52 (26 bytes) on
            ' serial.
            sLeng = &H68
        Else
            sLeng = &H34

        End If

        If DataLeng > sLeng Then
            RsendLeng = sLeng
        Else
            RsendLeng = DataLeng
        End If
        ReadWriteZiKu = False
        ' An earlier communication error aborts before anything is sent.
        If Com_Err = True Then
            GoTo GeterrorText
        End If
        ' Frame of 10 bytes: address, function, 32-bit start address high byte first, 16-bit
        ' length, CRC.
        If FunNum = 9 Then  '功能码9，读取字库
            ReDim writetemp(9)
            writetemp(0) = Addr
            writetemp(1) = FunNum
            writetemp(2) = CType((StartAddr) >> 24, Byte)
            writetemp(3) = CType(((StartAddr) >> 16) And &HFF, Byte)
            writetemp(4) = CType(((StartAddr) >> 8) And &HFF, Byte)
            writetemp(5) = CType((StartAddr) And &HFF, Byte)
            writetemp(6) = CType(RsendLeng >> 8, Byte)
            writetemp(7) = CType(RsendLeng And &HFF, Byte)

            ' The CRC starts at 0xFFFF over bytes 0 to 7 and is stored low byte first.
            CRCH = &HFF
            CRCL = &HFF
            For n = 0 To 7
                Calc_CRC(writetemp(n))
            Next
            writetemp(8) = CType(CRCL, Byte)
            writetemp(9) = CType(CRCH, Byte)

        ElseIf FunNum = 10 Then '写字库，先写字符串的地址，然后加入字库里面的
            ' The upper bound is 8 + data bytes, so the frame holds 9 + data bytes; a
            ' 104-character USB chunk gives 7 header + 52 data + 2 CRC = 61 bytes.
            ReDim writetemp(7 + RsendLeng / 2 + 1)
            writetemp(0) = Addr
            writetemp(1) = FunNum

            ' The address advances by the bytes already sent in earlier frames of this call.
            writetemp(2) = CType((StartAddr + (ZkaddrNum) / 2) >> 24, Byte)
            writetemp(3) = CType(((StartAddr + (ZkaddrNum) / 2) >> 16) And &HFF, Byte)
            writetemp(4) = CType(((StartAddr + (ZkaddrNum) / 2) >> 8) And &HFF, Byte)
            writetemp(5) = CType((StartAddr + (ZkaddrNum) / 2) And &HFF, Byte)
            ' Byte 6 carries the data byte count, half the hex characters in this chunk.
            writetemp(6) = CType(RsendLeng / 2, Byte)
            If ZK.WritingZK Then
                If zLeng \ sLeng > 0 Then
                    If ZK.WritingLang Then
                        ' Progress spans 15 to 45 when writing a language and 30 to 70 otherwise.
                        ' For example zLeng 520 and sLeng 104 give 5 chunks; with 416 left, 15 +
                        ' (5-4)*30/5 = 21.
                        ProgressBar.Value = 15 + ((zLeng \ sLeng - DataLeng \ sLeng) * 30 / (zLeng \ sLeng))
                    Else
                        ProgressBar.Value = 30 + ((zLeng \ sLeng - DataLeng \ sLeng) * 40 / (zLeng \ sLeng))
                    End If
                End If
            End If

            If RsendLeng = 0 Then
                writetemp(7) = CType("&h" & ByteNum.Substring(2 * (ZkaddrNum), 2), Byte)
            Else
                If RsendLeng / 2 >= 1 Then
                    For n = 0 To RsendLeng / 2 - 1
                        ' Each data byte is parsed from two hex characters, offset by the
                        ' characters sent in earlier frames.
                        writetemp(7 + n) = CType("&h" & ByteNum.Substring(2 * n + (ZkaddrNum), 2), Byte)
                    Next
                End If
            End If

            CRCH = &HFF
            CRCL = &HFF
            ' The CRC covers the seven header bytes and all data bytes.
            For n = 0 To 6 + RsendLeng / 2
                Calc_CRC(writetemp(n))
            Next
            writetemp(7 + RsendLeng / 2) = CType(CRCL, Byte)
            writetemp(8 + RsendLeng / 2) = CType(CRCH, Byte)
        End If


        Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKu" & IIf(USB_Com, "USB", "COM") & "发送数据" & vbTab & ByteArray2HexString(writetemp), False)
        If ComStyle = _ComType.USB Then
            ' WriteReport returning 0 counts as a failed send.
            If USB_HID_ACC4100.WriteReport(writetemp) = 0 Then
                Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKuUSB发送数据失败")
                GoTo GeterrorText
            End If
        Else
            '发送数据
            COM.WriteTimeout = 2000
            COM.ReadTimeout = 2000
            ' Clearing both buffers leaves only this frame's reply to be counted below.
            COM.DiscardOutBuffer()
            COM.DiscardInBuffer()
            COM.Write(writetemp, 0, writetemp.Length)
        End If

        '接收数据
        ReDim writetemp(9)
        ' The expected reply is 10 bytes for function 9 and 9 bytes for function 10; the second
        ' ReDim overrides the first.
        If FunNum = 10 Then
            ReDim writetemp(6 + RsendLeng + 1 + 1)
            ReDim writetemp(8)
        End If
        If ComStyle = _ComType.USB Then
            ' The wait lasts until Tmr_Rxd_Flag becomes True, about 300 ms after the timer is
            ' armed, unless a report arrives first.
            Tmr_Rxd_Flag = False
            Tmr_Rxd.Interval = 300
            Tmr_Rxd.Enabled = True
            Dim usbReplied As Boolean = False
            Do While Not Tmr_Rxd_Flag
                If USB_HID_ACC4100.ReadReport(writetemp) Then
                    usbReplied = True
                    Exit Do
                End If
                If Tmr_Rxd_Flag Then Exit Do
                ' DoEvents lets pending UI messages run while polling.
                Application.DoEvents()
            Loop
            Tmr_Rxd.Enabled = False
            If Not usbReplied Then GoTo GeterrorText
        Else
            Tmr_Rxd_Flag = False
            Tmr_Rxd.Interval = 1000
            Tmr_Rxd.Enabled = True
            Do While Not Tmr_Rxd_Flag
                ' Stops waiting as soon as exactly the expected number of bytes is buffered.
                If COM.BytesToRead = writetemp.Length Then Exit Do
                Application.DoEvents()
            Loop
            Tmr_Rxd.Enabled = False
            ' Checked again after the loop, because it may have ended by timeout rather than by a
            ' full reply.
            If COM.BytesToRead = writetemp.Length Then
                COM.Read(writetemp, 0, writetemp.Length)
                COM.DiscardInBuffer()
            Else
                Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "数据失败Com口没有回数据")
                GoTo GeterrorText
            End If
            Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKu收到数据" & vbTab & ByteArray2HexString(writetemp))
        End If

        ' While more data remains, the offset advances one chunk and the whole send and receive is
        ' repeated.
        If DataLeng > sLeng Then
            ZkaddrNum += sLeng

            DataLeng -= sLeng
            GoTo LabPW
        End If
        ReadWriteZiKu = True
' Success and error both end here, so ComData_Err always reflects the outcome of this call.
GeterrorText:
        If Not ReadWriteZiKu Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
    End Function

    Public Sub ClrFlashZK()
        ' With new wide characters, function 9 is sent to 0x803E000 with lengths 0 then 1;
        ' otherwise, if WriteOther is set, to 0x803E800. Any failure resets WorkNum and stops.
        If ZK.WriteChinese Then

            If ReadWriteZiKu(0, 9, &H803E000, 0, "0") = False Then
                WorkNum = 0
                Exit Sub
            End If
            If ReadWriteZiKu(0, 9, &H803E000, 1, "0") = False Then
                WorkNum = 0
                Exit Sub
            End If
            ' Progress set here ends at 10 or 15, the value WriteFlashZK continues from.
            ProgressBar.Visible = True
            ProgressBar.Value = 5
            If ZK.WritingLang Then
                ProgressBar.Value = 10
            Else
                ProgressBar.Value = 15
            End If

        ElseIf ZK.WriteOther Then
            If ReadWriteZiKu(0, 9, &H803E800, 0, "0") = False Then
                WorkNum = 0
                Exit Sub
            End If
            If ReadWriteZiKu(0, 9, &H803E800, 1, "0") = False Then
                WorkNum = 0
                Exit Sub
            End If

        End If
    End Sub

    Public Sub WriteFlashZK()
        Dim i As UInt16
        ' Builds one 48-hex-character bitmap per character, skipping the first 256 of StrWord. For
        ' example, with 300 StrWord, 10 Other and 5 Label characters, 44+15 = 59 glyphs give 2832
        ' hex characters, sent as 28 USB frames.
        If ZK.WriteChinese Then

            ZK.ByteNum = ""
            For i = 257 To Len(ZK.StrWord)
                ZK.ByteNum += GetZiku(AscW(Mid(ZK.StrWord, i, 1)))  '将字符的的位图读出
            Next

            For i = 1 To Len(ZK.OtherStrWord)
                ZK.ByteNum += GetZiku(AscW(Mid(ZK.OtherStrWord, i, 1)))
            Next
            For i = 1 To Len(ZK.LabelStrWord)
                ZK.ByteNum += GetZiku(AscW(Mid(ZK.LabelStrWord, i, 1)))
            Next

            If ZK.WritingLang Then
                ProgressBar.Value = 15
            Else
                ProgressBar.Value = 30

            End If
            ' WritingZK makes ReadWriteZiKu move the progress bar per frame, and it is cleared on
            ' both outcomes.
            ZK.WritingZK = True
            If ReadWriteZiKu(0, 10, &H803E000, Len(ZK.ByteNum), ZK.ByteNum) = False Then
                MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, ModName)
                ZK.WriteChineseFail = True
                ZK.WritingZK = False
                WorkNum = 0
                Exit Sub
            End If

            ZK.WritingZK = False
            ' After the data is written, function 9 is sent to the same address with length 2.
            If ReadWriteZiKu(0, 9, &H803E000, 2, "0") = False Then
                WorkNum = 0
                Exit Sub
            End If
            If ZK.WritingLang Then
                ProgressBar.Value = 42

            Else
                ProgressBar.Value = 70

            End If
        ElseIf ZK.WriteOther Then
            ' Sends ZK.ByteNum exactly as it stands on entry; this branch does not build it.
            If ReadWriteZiKu(0, 10, &H803E800, Len(ZK.ByteNum), ZK.ByteNum) = False Then
                MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, ModName)
                WorkNum = 0
                Exit Sub
            End If
            If ReadWriteZiKu(0, 9, &H803E800, 2, "0") = False Then
                WorkNum = 0
                Exit Sub
            End If
        End If
        ' Cleared only when no step failed, since failures exit earlier.
        ZK.ByteNum = ""
    End Sub
    '存储每一个模块的字符串ASCL码位图
    Public Sub WriteUcode()
        Dim zkAdd As UInt16
        Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "StrWordWriteUcode: " & ZK.StrWord.Length & vbTab & ZK.StrWord)
        Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "LabelStrWordWriteUcode: " & ZK.LabelStrWord.Length & vbTab & ZK.LabelStrWord)
        Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "OtherStrWordWriteUcode: " & ZK.OtherStrWord.Length & vbTab & ZK.OtherStrWord)
        Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "OtherStrAscWriteUcode: " & ZK.OtherStrAsc.Length & vbTab & ZK.OtherStrAsc)
        ' StrWord and LabelStrWord together are capped at 341 characters, and LabelStrWordUcode is
        ' cut to match at four hex characters each. For example StrWord 300 and Label 50 keep 41
        ' labels and 164 code characters.
        If Len(ZK.StrWord) + Len(ZK.LabelStrWord) > 341 Then
            ZK.LabelStrWordUcode = Strings.Left(ZK.LabelStrWordUcode, 4 * (341 - Len(ZK.StrWord)))
            ZK.LabelStrWord = ZK.LabelStrWord.Remove(341 - Len(ZK.StrWord))

        End If
        ' Header of three 16-bit counts, four hex characters each: Other, OtherStrAsc and Label
        ' lengths. For example 10, 3 and 5 give "000A00030005".
        ZK.ByteNum = Mid(Hex(Len(ZK.OtherStrWord) + 65536), 2, 4) + Mid(Hex(Len(ZK.OtherStrAsc) + 65536), 2, 4) + Mid(Hex(Len(ZK.LabelStrWord) + 65536), 2, 4)
        If ZK.WStrWordUcodeFlag Then
            ' 模块配置数据内存缓冲区UCode（20000～31999）写入到Flash
            zkAdd = 2
            ReadWriteData(0, 6, &H4E20, Len(ZK.StrWord), 0)
        Else
            zkAdd = 2
        End If
        If ZK.WritingLang Then
            ProgressBar.Value = 44
        Else
            ProgressBar.Value = 80
        End If
        ' The six header bytes go to 0x4E20 + 2, so the code table starts at offset 8.
        If ReadWriteZiKu(0, 10, &H4E20 + zkAdd, Len(ZK.ByteNum), ZK.ByteNum) = False Then
            MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, ModName)
            WorkNum = 0
            Exit Sub
        End If


        If ZK.WritingLang Then
            ProgressBar.Value = 46
        Else
            ProgressBar.Value = 85
        End If
        If ZK.WStrWordUcodeFlag Then

            ' With the flag set, all three code tables are written from offset 8 at two bytes per
            ' character. Otherwise StrWord's codes are skipped and writing starts past them, for
            ' example 8 + 300*2 = 608 for 300 StrWord characters.
            ZK.ByteNum = ZK.StrWordUcode + ZK.OtherStrWordUcode + ZK.LabelStrWordUcode
            zkAdd = 8 '4+4
        Else
            ZK.ByteNum = ZK.OtherStrWordUcode + ZK.LabelStrWordUcode
            zkAdd = Len(ZK.StrWord) * 2 + 8
        End If
        ' Nothing is sent when both remaining code strings are empty.
        If Len(ZK.ByteNum) > 0 Then
            If ReadWriteZiKu(0, 10, &H4E20 + zkAdd, Len(ZK.ByteNum), ZK.ByteNum) = False Then
                MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, ModName)
                WorkNum = 0
                Exit Sub
            End If
        End If

        If ZK.WritingLang Then
            ProgressBar.Value = 50
        Else
            ProgressBar.Value = 90
        End If
        ' The flag is cleared and ComCmd.ReadUcode is set only after both writes succeed.
        ZK.WStrWordUcodeFlag = False
        ComCmd.ReadUcode = True
    End Sub

    '中文帮助部分
    Public Sub WriteFlashString()
        Dim N1, N2, N3, N4, N5 As Integer
        ZK.ByteNum = ZK.MenuString
        ' N1 is the number of whole 0x800-byte blocks in the MenuString hex, each block being
        ' 0x1000 hex characters.
        N1 = Len(ZK.ByteNum) \ 2 \ &H800  '总的次数
        ' When the bytes divide evenly into blocks, only those N1 blocks are prepared. Otherwise
        ' one more block is needed for the remainder, and an empty MenuString sends nothing.
        If (Len(ZK.ByteNum) / 2 Mod &H800) = 0 Then
            For N3 = 0 To N1 - 1
                '只要写扇区开始的位置，每个扇区有8个Block
                If ReadWriteZiKu(0, 9, &H8038000UL + N3 * &H800, 0, "0") = False Then
                    WorkNum = 0
                    Exit Sub
                End If
                If ReadWriteZiKu(0, 9, &H8038000UL + N3 * &H800, 1, "0") = False Then
                    WorkNum = 0

                    Exit Sub
                End If

                ' Progress for block preparation runs from 50 toward 55.
                ProgressBar.Value = 50 + (N3 * 5 / N1)
            Next
        Else
            For N2 = 0 To N1 - 1
                '只要写扇区开始的位置，每个扇区有8个Block
                If ReadWriteZiKu(0, 9, &H8038000UL + N2 * &H800, 0, "0") = False Then
                    WorkNum = 0
                    Exit Sub
                End If
                If ReadWriteZiKu(0, 9, &H8038000UL + N2 * &H800, 1, "0") = False Then
                    WorkNum = 0
                    Exit Sub
                End If
                ProgressBar.Value = 50 + (N2 * 5 / N1)
            Next
            ' Extra block for the partial remainder.
            If ReadWriteZiKu(0, 9, &H8038000UL + (N1 - 0) * &H800, 0, "0") = False Then
                WorkNum = 0
                Exit Sub
            End If
            If ReadWriteZiKu(0, 9, &H8038000UL + (N1 - 0) * &H800, 1, "0") = False Then
                WorkNum = 0
                Exit Sub
            End If
        End If

        If Len(ZK.ByteNum) / 2 Mod &H800 = 0 Then
            For N5 = 0 To N1 - 1

                ' Each full block is sent as 0x1000 hex characters at its block address, while
                ' progress runs from 57 toward 97.
                If ReadWriteZiKu(0, 10, &H8038000UL + N5 * &H800, &H1000, ZK.ByteNum.Substring(N5 * &H1000, &H1000)) = False Then
                    MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, ModName)
                    WorkNum = 0
                    Exit Sub
                End If
                ProgressBar.Value = 57 + (N5 * 40 / N1)
            Next
        Else

            For N4 = 0 To N1 - 1
                If ReadWriteZiKu(0, 10, &H8038000UL + N4 * &H800, &H1000, ZK.ByteNum.Substring(N4 * &H1000, &H1000)) = False Then
                    MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, ModName)
                    WorkNum = 0
                    Exit Sub
                End If
                ProgressBar.Value = 57 + (N4 * 40 / N1)
            Next

            ' The remainder goes to block N1. For example 10000 hex characters give N1 = 2, and
            ' 10000 - 8192 = 1808 characters (904 bytes) are sent to 0x8039000.
            If ReadWriteZiKu(0, 10, &H8038000UL + (N1 - 0) * &H800, Len(ZK.ByteNum) Mod &H1000, ZK.ByteNum.Substring((N1 - 0) * &H1000, Len(ZK.ByteNum) - (N1 - 0) * &H1000)) = False Then
                MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, ModName)
                WorkNum = 0
                Exit Sub
            End If
        End If


        ' Completion is reported only when a language write was in progress, and that flag is then
        ' cleared.
        If ZK.WritingLang Then
            ProgressBar.Value = 100
            MsgBox(Info(ParaSet_ACC4100.info_Text.模块配置写入完成), MsgBoxStyle.Information, ModName)
            ZK.WritingLang = False
        End If
        ZK.ByteNum = ""
    End Sub

    '从字库.dat里边，将字符串转成显示位图Byte
    Public Function GetZiku(ByVal StrUcode As UInt16) As String
        Dim dataZK As Byte()
        Dim Bytedata As Byte()
        Dim FilePath As String
        Dim ByteZK(23) As Byte
        Dim BytedataS(47) As String
        Dim Bytehex(47) As String
        Dim n As Integer = 0
        Dim GetAddress As UInt32


        Dim m As Byte
        Dim t1, t2, t3 As Integer
        Dim t4 As Integer

        Dim strZkFont As New StringBuilder
        Dim hand As Byte = 0
        Dim HL, LL As Byte
        Dim KoreaWordFlag As Boolean = False
        '利用Ucode的低2字节转换成汉字内码高低字节
        HL = ((StrUcode And &HFF00) / (2 ^ 8)) And 255
        LL = StrUcode And 255

        ' Codes below 0x3000 return an all-zero 24-byte bitmap without reading any file.
        If StrUcode < &H3000 Then
            Return "000000000000000000000000000000000000000000000000"
        ElseIf (StrUcode >= &HAC00) And (StrUcode <= &HD7AF) Then
            ' Codes 0xAC00 to 0xD7AF come from a separate file at 24 bytes per code, counted from
            ' 0xAC00, and are returned unchanged. Other codes are counted from 0x3000 in the main
            ' file and rearranged below.
            FilePath = Application.StartupPath & "\hzk12f-AC00-D7AF.dat"
            GetAddress = ((StrUcode) - &HAC00) * 24
            KoreaWordFlag = True
        Else
            GetAddress = (StrUcode - &H3000) * 24
            FilePath = Application.StartupPath & "\hzk12f.dat"
            KoreaWordFlag = False
        End If
        ' The whole font file is read on every call.
        If File.Exists(FilePath) Then
            Dim fs As FileStream = New FileStream(FilePath, FileMode.Open, FileAccess.Read)
            Dim fileLength As Long = fs.Length
            ReDim dataZK(fileLength - 1)
            fs.Read(dataZK, 0, dataZK.Length)
            fs.Close()
            ' An offset past the end of the file returns an all-zero bitmap.
            If GetAddress >= dataZK.Length Then
                Return "000000000000000000000000000000000000000000000000"
            End If
        Else
            ' A missing file is reported to the user and gives an all-zero bitmap.
            MsgBox(Info(ParaSet_ACC4100.info_Text.缺少字库文件_请与厂家联系), MsgBoxStyle.Information, ModName)
            Return "000000000000000000000000000000000000000000000000"
        End If

        ReDim Bytedata(23)
        For n = 0 To 23
            ' Copies the 24 source bytes for this code.
            ByteZK(n) = dataZK(GetAddress + n)
        Next
        If KoreaWordFlag Then
            ' Bytes from the 0xAC00 file are written out as two-digit hex without rearranging.
            For hand = 0 To 23 Step 1
                If Len(Hex(ByteZK(hand))) = 1 Then
                    strZkFont.Append("0" + Hex(ByteZK(hand)))
                ElseIf Len(Hex(ByteZK(hand))) = 2 Then
                    strZkFont.Append(Hex(ByteZK(hand)))
                End If
            Next hand
        Else
            ' Output bytes 0 to 7 collect bit 7-m from source even bytes 10, 8 … 0 in that order.
            ' After the final *4, source byte 0's bit sits at bit 2 and byte 10's at bit 7.
            For m = 0 To 7
                Bytedata(m) = 0
                For t1 = 0 To 5
                    Bytedata(m) = Bytedata(m) * 2 + ((ByteZK((5 - t1) * 2) And (2 ^ (7 - m))) / (2 ^ (7 - m)))
                Next t1
                Bytedata(m) = Bytedata(m) * 4
            Next m
            ' Output bytes 8 to 11 take bits 7 to 4 of odd source bytes 11 … 1, packed and shifted
            ' the same way.
            For m = 8 To 11
                Bytedata(m) = 0
                For t2 = 0 To 5
                    Bytedata(m) = Bytedata(m) * 2 + ((ByteZK((5 - t2) * 2 + 1) And (2 ^ (15 - m))) / (2 ^ (15 - m)))
                Next t2
                Bytedata(m) = Bytedata(m) * 4
            Next m
            ' Output bytes 12 to 19 take bit 19-m from even source bytes 22, 20 … 12, with no
            ' final shift, so byte 12's bit lands at bit 0.
            For m = 12 To 19
                Bytedata(m) = 0
                For t3 = 0 To 5
                    Bytedata(m) = Bytedata(m) * 2 + ((ByteZK((3 - t3) * 2 + 16) And (2 ^ (19 - m))) / (2 ^ (19 - m)))
                Next t3
            Next m
            ' Output bytes 20 to 23 take bits 7 to 4 of odd source bytes 23, 21 … 13, packed the
            ' same way.
            For m = 20 To 23
                Bytedata(m) = 0
                For t4 = 0 To 5
                    Bytedata(m) = Bytedata(m) * 2 + ((ByteZK((3 - t4) * 2 + 17) And (2 ^ (27 - m))) / (2 ^ (27 - m)))
                Next t4
            Next m
            ' Each byte is padded to two hex digits, so the result is always 48 characters.
            For hand = 0 To 23 Step 1
                If Len(Hex(Bytedata(hand))) = 1 Then
                    strZkFont.Append("0" + Hex(Bytedata(hand)))
                ElseIf Len(Hex(Bytedata(hand))) = 2 Then
                    strZkFont.Append(Hex(Bytedata(hand)))
                End If
            Next hand
        End If
        Common.debugPrint(CStr(StrUcode) & "    " & strZkFont.ToString & IIf(KoreaWordFlag, "韩文################", ""))
        Return strZkFont.ToString
    End Function

End Module
'16进制的底层数据是0地址开始，Ucode里边字库部分0x3000类
