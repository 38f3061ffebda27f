' Converts label text to and from device registers, and sends font data, character tables and menu
' strings to device flash. Each label takes ten 16-bit registers of a BigConfig list.
' string_Conversion_B decodes those registers into Config_string or Monitor_string.
' Set_Config_string_Position encodes the labels back: for each one, WriteZiKu first adds unknown
' wide characters to AddFontStr and ZK, then string_Conversion_A encodes it. ReadWriteZiKu is the
' shared framed transfer over USB HID or the serial port; ClrFlashZK, WriteFlashZK, WriteUcode and
' WriteFlashString build hex payloads in ZK.ByteNum and send them through it, and a failed
' ReadWriteZiKu call in them sets WorkNum to 0 and returns early.
Imports System.IO
Imports NorleNix.Common

Module RWWords_ACC1700

    ''' <summary>
    ''' Fills Config_string from the sensor, input, 维护 and module tables; fromIndata reads
    ''' IndataValue instead of ModValue, so edited values that have not been sent can be shown
    ''' again.
    ''' </summary>
    Public Sub Get_Config_string(Optional ByVal fromIndata As Boolean = False)
        ' Each label spans ten registers from its offset, so sensor labels are 50 registers apart
        ' and input labels 15 apart.
        Config_string.传感器1字符串 = string_Conversion_B(BigConfig_Sensor, 35, fromIndata)
        Config_string.传感器2字符串 = string_Conversion_B(BigConfig_Sensor, 85, fromIndata)
        Config_string.传感器3字符串 = string_Conversion_B(BigConfig_Sensor, 135, fromIndata)
        Config_string.传感器4字符串 = string_Conversion_B(BigConfig_Sensor, 185, fromIndata)
        Config_string.传感器5字符串 = string_Conversion_B(BigConfig_Sensor, 235, fromIndata)

        Config_string.开关量输入口1显示字符串 = string_Conversion_B(BigConfig_Input, 5, fromIndata)
        Config_string.开关量输入口2显示字符串 = string_Conversion_B(BigConfig_Input, 20, fromIndata)
        Config_string.开关量输入口3显示字符串 = string_Conversion_B(BigConfig_Input, 35, fromIndata)
        Config_string.开关量输入口4显示字符串 = string_Conversion_B(BigConfig_Input, 50, fromIndata)
        Config_string.开关量输入口5显示字符串 = string_Conversion_B(BigConfig_Input, 65, fromIndata)

        Config_string.维护8标签 = string_Conversion_B(BigConfig_Maintain, 150, fromIndata) '120+30
        Config_string.维护9标签 = string_Conversion_B(BigConfig_Maintain, 170, fromIndata)
        Config_string.维护10标签 = string_Conversion_B(BigConfig_Maintain, 190, fromIndata)

        ' 蓝牙名称 comes from BigConfig_Module at offset 30 and, unlike the other labels, is written
        ' back with zero padding.
        Config_string.蓝牙名称 = string_Conversion_B(BigConfig_Module, 30, fromIndata)
    End Sub

    ''' <summary>
    ''' Reads the same sensor and input labels plus all ten 维护 labels into Monitor_string, always
    ''' from ModValue since no flag is passed.
    ''' </summary>
    Public Sub Get_Monitor_string()
        Monitor_string.传感器1字符串 = string_Conversion_B(BigConfig_Sensor, 35)
        Monitor_string.传感器2字符串 = string_Conversion_B(BigConfig_Sensor, 85)
        Monitor_string.传感器3字符串 = string_Conversion_B(BigConfig_Sensor, 135)
        Monitor_string.传感器4字符串 = string_Conversion_B(BigConfig_Sensor, 185)
        Monitor_string.传感器5字符串 = string_Conversion_B(BigConfig_Sensor, 235)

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

    ''' <summary>
    ''' Decodes ConfigList(N) to N+9 into text. Each register holds two bytes, the first in its low
    ''' half. A pair whose first byte is F0 or more names a table character; other bytes become
    ''' single characters. code_asc2 carries the first byte of a pair split across two registers.
    ''' </summary>
    Public Function string_Conversion_B(ByVal RWcon As BigConfig, ByVal N As Short, Optional ByVal FromIndataValue As Boolean = False) As String
        Dim two_Num As Byte = 0
        Dim CodeNum As UShort = 0
        Dim code_asc2 As UShort = 0
        Dim ReadValue As UShort = 0

        string_Conversion_B = ""
        For two_Num = 0 To 9
            If FromIndataValue Then ReadValue = RWcon.ConfigList(N + two_Num).IndataValue Else ReadValue = RWcon.ConfigList(N + two_Num).ModValue
            ' Swaps the bytes so the register's low byte comes first: 0x4241 becomes 0x4142, which
            ' the plain branch turns into "AB".
            CodeNum = (ReadValue And &HFF) * 256 + (ReadValue >> 8)
            If code_asc2 = 0 Then  '未出现ASCII字符的前一半
                ' Both bytes form one table code when the first byte is F0 or higher.
                If Not CodeNum < &HF000US Then ' 汉字
                    If CodeNum >= &HFA00US Then  '【FA00,FFFF】之间的为公司
                        ' Example: 0xFA05 gives (250 - 250) * 256 + 5 = 5, which Mid reads as
                        ' CommonStr position 6; an index past the table yields two spaces.
                        ReadValue = ((CodeNum >> 8) - 250) * 256 + (CodeNum And &HFF)
                        If ReadValue >= Len(CommonStr) Then string_Conversion_B = string_Conversion_B & "  " Else string_Conversion_B = string_Conversion_B & Mid$(CommonStr, ReadValue + 1, 1)
                    Else  '【F000,FA00】之间的为生僻字
                        ' First bytes F0 to F9 index AddFontStr the same way: 0xF102 gives 1 * 256
                        ' + 2 = 258, position 259.
                        ReadValue = ((CodeNum >> 8) - 240) * 256 + (CodeNum And &HFF)
                        If ReadValue >= Len(AddFontStr) Then string_Conversion_B = string_Conversion_B & "  " Else string_Conversion_B = string_Conversion_B & Mid$(AddFontStr, ReadValue + 1, 1)
                    End If
                Else  '英文字符
                    ' The first byte is a plain character. A second byte of F0 or more starts a
                    ' pair whose other half is in the next register, so it is held in code_asc2
                    ' and not printed.
                    string_Conversion_B = string_Conversion_B & Chr(CodeNum >> 8)
                    If (CodeNum And &HFF) >= &HF0 Then
                        code_asc2 = CodeNum And &HFF
                    Else
                        string_Conversion_B = string_Conversion_B & Chr(CodeNum And &HFF)
                        code_asc2 = 0
                    End If
                End If
            Else '出现了字符的前一半

                ' Example: registers holding bytes 41 FA and 05 42 decode as 'A', then FA with 05
                ' gives CommonStr index 5, then 'B'. A byte still pending after the tenth register
                ' adds nothing.
                If code_asc2 >= &HFA Then
                    ReadValue = (code_asc2 - 250) * 256 + (CodeNum >> 8)
                    If ReadValue >= Len(CommonStr) Then string_Conversion_B = string_Conversion_B & "  " Else string_Conversion_B = string_Conversion_B & Mid$(CommonStr, ReadValue + 1, 1)
                Else  '【F000,FA00】之间的为生僻字
                    ReadValue = (code_asc2 - 240) * 256 + (CodeNum >> 8)
                    If ReadValue >= Len(AddFontStr) Then string_Conversion_B = string_Conversion_B & "  " Else string_Conversion_B = string_Conversion_B & Mid$(AddFontStr, ReadValue + 1, 1)
                End If
                ' The second byte may itself start a new split pair, so the same test as in the
                ' plain branch decides whether it is held or appended.
                If (CodeNum And &HFF) >= &HF0 Then code_asc2 = CodeNum And &HFF Else string_Conversion_B = string_Conversion_B & Chr(CodeNum And &HFF) : code_asc2 = 0
            End If
        Next two_Num
        ' Trim removes the space padding that string_Conversion_A adds, and any two-space
        ' placeholders at either end.
        string_Conversion_B = Trim$(string_Conversion_B) '默认数据
    End Function

    ''' <summary>
    ''' Encodes each Config_string label into IndataValue at the same offsets Get_Config_string
    ''' reads from.
    ''' </summary>
    Public Sub Set_Config_string_Position()

        ' ZK.ByteNum collects the characters that the WriteZiKu calls below add to AddFontStr, so
        ' it starts empty.
        ZK.ByteNum = ""
        ' WriteZiKu runs first so a character in neither table is added to AddFontStr; otherwise
        ' string_Conversion_A would encode it as two spaces. LabelStr True leaves ZK.MenuString
        ' untouched.
        WriteZiKu(Config_string.传感器1字符串, True)
        string_Conversion_A(Config_string.传感器1字符串, BigConfig_Sensor, 35)

        WriteZiKu(Config_string.传感器2字符串, True)
        string_Conversion_A(Config_string.传感器2字符串, BigConfig_Sensor, 85)

        WriteZiKu(Config_string.传感器3字符串, True)
        string_Conversion_A(Config_string.传感器3字符串, BigConfig_Sensor, 135)

        WriteZiKu(Config_string.传感器4字符串, True)
        string_Conversion_A(Config_string.传感器4字符串, BigConfig_Sensor, 185)

        WriteZiKu(Config_string.传感器5字符串, True)
        string_Conversion_A(Config_string.传感器5字符串, BigConfig_Sensor, 235)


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

        WriteZiKu(Config_string.蓝牙名称, True)
        ' BT True pads the 蓝牙名称 bytes with zeros instead of spaces.
        string_Conversion_A(Config_string.蓝牙名称, BigConfig_Module, 30, True)
    End Sub


    ''' <summary>
    ''' Fits a string into 20 byte slots and adds each two-byte character found in neither CommonStr
    ''' nor AddFontStr to the font lists. Unless LabelStr is set, it also pads to 20 bytes and
    ''' appends each slot's code as hex to ZK.MenuString.
    ''' </summary>
    Public Sub WriteZiKu(ByVal DataGridstr As String, Optional ByVal LabelStr As Boolean = False)
        Dim WordNum, StrNum, XXX As Integer
        Dim ee As String
        Dim NNN As Integer
        Dim MidStr As String = ""
        WordNum = 0
        ' Byte length in the system default encoding, where a wide character can count as more
        ' than one byte.
        NNN = Text.Encoding.Default.GetBytes(DataGridstr).Length  'lens

        ' Over 20 bytes: prefixes are tried from 10 characters up. The first prefix of exactly 20
        ' bytes is kept; one that overshoots loses its last character.
        If NNN > 20 Then
            For StrNum = 10 To 20
                NNN = Text.Encoding.Default.GetBytes(Microsoft.VisualBasic.Left(DataGridstr, StrNum)).Length
                If NNN = 20 Then
                    DataGridstr = Microsoft.VisualBasic.Left(DataGridstr, StrNum)
                    Exit For
                End If
                If NNN > 20 Then
                    DataGridstr = Microsoft.VisualBasic.Left(DataGridstr, StrNum - 1)
                    Exit For
                End If
            Next
        Else
            ' Menu strings are padded with spaces to 20 bytes: "AB" (2 bytes) gets 18 spaces.
            ' Labels are not padded.
            If Not LabelStr Then
                For StrNum = NNN To 19
                    DataGridstr = DataGridstr + " "
                Next
            End If
        End If

        If Len(DataGridstr) > 0 Then
            StrNum = 1
            ' One pass per byte slot; once the string is used up, the remaining slots take spaces.
            For XXX = 1 To 20

                If Len(DataGridstr) < StrNum Then
                    ee = " "
                Else
                    ee = Mid$(DataGridstr, StrNum, 1)
                    StrNum = StrNum + 1
                End If

                ''检查该字节是否存在,
                If Asc(ee) < 0 Or AscW(ee) >= 128 Then
                    ' Characters with Asc 128 or AscW below 240 count as one byte; the rest take
                    ' two slots.
                    If Asc(ee) = 128 Or AscW(ee) < 240 Then
                        WordNum = WordNum + 1
                    Else
                        ' Advancing the loop counter makes a two-byte character use two of the 20
                        ' slots.
                        XXX = XXX + 1
                        If WordNum = 21 Then '放不下了
                            ee = " "
                            WordNum = WordNum + 1
                        Else
                            WordNum = WordNum + 2
                            ' For a new character, AddFontUcode gets four hex digits: AscW 0x4E2D
                            ' + 65536 gives "14E2D", of which "4E2D" is kept. ZK.ByteNum gets the
                            ' character itself.
                            If InStr(CommonStr, ee, CompareMethod.Binary) = 0 And InStr(AddFontStr, ee, CompareMethod.Binary) = 0 Then
                                AddFontStr = AddFontStr + ee
                                AddFontUcode = AddFontUcode + Mid(Hex(AscW(ee) + 65536), 2, 4)
                                ZK.ByteNum = ZK.ByteNum + ee
                            End If
                            ' ZK.WriteChinese is set for every two-byte character, known or new;
                            ' ClrFlashZK and WriteFlashZK test it.
                            ZK.WriteChinese = True
                        End If
                    End If
                Else
                    WordNum = WordNum + 1
                End If
                If Not LabelStr Then
                    ' Codes match string_Conversion_A: CommonStr position 1 gives Hex(64000) =
                    ' "FA00", AddFontStr position 1 gives "F000", and a space gives "20".
                    If InStr(CommonStr, ee, CompareMethod.Binary) > 0 Then
                        ZK.MenuString = ZK.MenuString & Hex$(InStr(CommonStr, ee, CompareMethod.Binary) + 64000 - 1)
                    ElseIf InStr(AddFontStr, ee, CompareMethod.Binary) > 0 Then
                        ZK.MenuString = ZK.MenuString & Hex$(InStr(AddFontStr, ee, CompareMethod.Binary) + 61440 - 1)
                    Else
                        ZK.MenuString = ZK.MenuString & Hex$(Asc(ee))
                    End If
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Encodes a label into ConfigList(N) to N+9 and writes IndataValue only. A character with AscW
    ''' from 0xF0 up, or with a negative Asc, takes two bytes. CommonStr position p gives 64000 + p
    ''' - 1, so position 6 is 0xFA05 (bytes FA 05). AddFontStr positions start at 61440 (0xF000). A
    ''' character in neither table becomes two spaces. Any other character takes its single Asc
    ''' byte.
    ''' </summary>
    Public Sub string_Conversion_A(ByVal inString As String, ByVal RWcon As BigConfig, ByVal N As UShort, Optional ByVal BT As Boolean = False)
        Dim di_Num As String = ""
        Dim off_Num As Short
        Dim n2 As Integer
        Dim getstr As String
        Dim RXDDataList As List(Of Byte)
        Dim getstring_Lens As Short
        ' An empty string fills all ten registers with 0x2020, whether or not BT is set.
        If Len(inString) > 0 Then
            RXDDataList = New List(Of Byte)
            getstring_Lens = Len(inString)
            For off_Num = 1 To getstring_Lens
                getstr = Mid$(inString, off_Num, 1) '确定要转换的字符,单个字符
                If AscW(getstr) >= &HF0 Or Asc(getstr) < 0 Then
                    n2 = InStr(CommonStr, getstr, CompareMethod.Binary)
                    If n2 > 0 Then
                        di_Num = 64000 + n2 - 1
                        ' High byte first, so string_Conversion_B later sees a first byte of F0 or
                        ' higher and treats the two bytes as one table code.
                        RXDDataList.Add(CByte(CLng(di_Num) >> 8))
                        RXDDataList.Add(CByte(CLng(di_Num) And 255))
                    Else
                        n2 = InStr(AddFontStr, getstr, CompareMethod.Binary)
                        If n2 > 0 Then
                            ' Example: AddFontStr position 3 gives 61440 + 2 = 0xF002, stored as
                            ' bytes F0 02.
                            di_Num = 61440 + n2 - 1
                            RXDDataList.Add(CByte(CLng(di_Num) >> 8))
                            RXDDataList.Add(CByte(CLng(di_Num) And 255))
                        Else
                            RXDDataList.Add(32)
                            RXDDataList.Add(32)
                        End If
                    End If
                Else  '英文字符
                    RXDDataList.Add(Asc(getstr))
                End If
            Next off_Num

            ' The byte list is padded to 20 and split into ten registers; bytes past the 20th are
            ' dropped.
            If BT Then
                If RXDDataList.Count = 0 Then
                    For off_Num = 0 To 9
                        RWcon.ConfigList(N + off_Num).IndataValue = &H0&
                    Next
                Else
                    ' The 蓝牙名称 label pads with zero bytes; the other labels pad with spaces (32).
                    If RXDDataList.Count < 20 Then
                        For off_Num = RXDDataList.Count To 19
                            RXDDataList.Add(0)
                        Next
                    End If
                    For off_Num = 0 To 9
                        ' Byte 2k goes to the low half and byte 2k+1 to the high half: bytes 41 42
                        ' make 0x4241, which string_Conversion_B swaps back to "AB".
                        RWcon.ConfigList(N + off_Num).IndataValue = CUShort(RXDDataList(2 * off_Num) + RXDDataList(2 * off_Num + 1) * 256)
                    Next
                End If
            Else
                If RXDDataList.Count = 0 Then
                    For off_Num = 0 To 9
                        RWcon.ConfigList(N + off_Num).IndataValue = &H2020&
                    Next
                Else
                    If RXDDataList.Count < 20 Then
                        For off_Num = RXDDataList.Count To 19
                            RXDDataList.Add(32)
                        Next
                    End If
                    For off_Num = 0 To 9
                        RWcon.ConfigList(N + off_Num).IndataValue = CUShort(RXDDataList(2 * off_Num) + RXDDataList(2 * off_Num + 1) * 256)
                    Next
                End If
            End If
        Else
            For off_Num = 0 To 9
                RWcon.ConfigList(N + off_Num).IndataValue = &H2020&
            Next
        End If
    End Sub


#Region "发送字库"

    ''' <summary>
    ''' Sends one font or flash command and waits for its reply, splitting a long payload into
    ''' chunks. FunNum 9 sends a start address and a length, 10 writes bytes parsed from the hex
    ''' string ByteNum, and 11 reads bytes into readzkList. DataLeng counts hex characters, so the
    ''' device address advances by half of it. Returns True unless a chunk fails, and sets
    ''' ComData_Err to the opposite.
    ''' </summary>
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As UShort, Optional ByVal ByteNum As String = "0") As Boolean
        debugPrint("#######字库操作", False)
        Dim OutPutData(0) As Byte
        Dim SendLen, LoopNum, RxdDataleng, SentLen As UShort
        Dim ReSendNum As Byte
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKu功能码" & FunNum & "起始地址" & vbTab & StartAddr & "长度" & DataLeng & "内容" & ByteNum, False)
        ' At most three resends over the whole call, for functions 9 and 11. A failed function 10
        ' chunk ends the transfer at once.
        ReSendNum = 3
        SentLen = 0
        On Error GoTo ErrExit
        ' Com_Hold stays True for the transfer. Every exit path, including runtime errors caught
        ' by On Error, ends at ErrExit, where it is cleared.
        Com_Hold = True
        Do
            ' Over USB the address byte is a counter that runs from 1 to 255 and wraps, stepped
            ' once per chunk. USB chunks are 104 hex characters (52 bytes); serial chunks are 52
            ' (26 bytes).
            If ComStyle = _ComType.USB Then
                If YzCode = 255 Then YzCode = 0
                YzCode = YzCode + 1
                Addr = YzCode
                RxdDataleng = 104
            Else
                RxdDataleng = 52
            End If
            If DataLeng > RxdDataleng Then SendLen = RxdDataleng Else SendLen = DataLeng
            Do
                ReadWriteZiKu = False
                If Com_Err Then GoTo ErrExit
                ' Function 9 frame: address, function, the 32-bit start address high byte first,
                ' the 16-bit SendLen, then the CRC.
                If FunNum = 9 Then
                    ReDim OutPutData(9)
                    OutPutData(0) = Addr
                    OutPutData(1) = FunNum
                    OutPutData(2) = CByte(StartAddr >> 24)
                    OutPutData(3) = CByte((StartAddr >> 16) And 255)
                    OutPutData(4) = CByte((StartAddr >> 8) And 255)
                    OutPutData(5) = CByte(StartAddr And 255)
                    OutPutData(6) = CByte(SendLen >> 8)
                    OutPutData(7) = CByte(SendLen And 255)
                    ' CRCH and CRCL start at 0xFF and take each frame byte through Calc_CRC; the
                    ' CRC goes out low byte first.
                    CRCH = 255
                    CRCL = 255
                    For LoopNum = 0 To 7
                        Calc_CRC(OutPutData(LoopNum))
                    Next
                    OutPutData(8) = CRCL
                    OutPutData(9) = CRCH
                ElseIf FunNum = 10 Then
                    ' Function 10 frame: 7 header bytes, SendLen / 2 data bytes and 2 CRC bytes. A
                    ' 52-character chunk makes a 35-byte frame.
                    ReDim OutPutData(7 + SendLen / 2 + 1)
                    OutPutData(0) = Addr
                    OutPutData(1) = FunNum
                    ' SentLen counts the hex characters already sent, so SentLen / 2 is the byte
                    ' offset from StartAddr.
                    OutPutData(2) = CByte((StartAddr + SentLen / 2) >> 24)
                    OutPutData(3) = CByte((StartAddr + SentLen / 2) >> 16 And 255)
                    OutPutData(4) = CByte((StartAddr + SentLen / 2) >> 8 And 255)
                    OutPutData(5) = CByte((StartAddr + SentLen / 2) And 255)
                    OutPutData(6) = CByte(SendLen / 2)
                    If SendLen = 0 Then
                        OutPutData(7) = CByte("&h" & ByteNum.Substring(2 * SentLen, 2))
                    ElseIf SendLen / 2 >= 1 Then
                        ' Each data byte parses two hex characters of ByteNum, starting at
                        ' SentLen. A pair that is not hex raises an error, which On Error sends to
                        ' ErrExit.
                        For LoopNum = 0 To SendLen / 2 - 1
                            OutPutData(7 + LoopNum) = CByte("&h" & ByteNum.Substring(2 * LoopNum + SentLen, 2))
                        Next
                    End If
                    CRCH = 255
                    CRCL = 255
                    For LoopNum = 0 To 6 + SendLen / 2
                        Calc_CRC(OutPutData(LoopNum))
                    Next
                    OutPutData(7 + SendLen / 2) = CRCL
                    OutPutData(8 + SendLen / 2) = CRCH
                ElseIf FunNum = 11 Then
                    ' Function 11 requests SendLen / 2 bytes from the current offset; the frame
                    ' carries no data.
                    ReDim OutPutData(8)
                    OutPutData(0) = Addr
                    OutPutData(1) = FunNum
                    OutPutData(2) = CByte((StartAddr + SentLen / 2) >> 24)
                    OutPutData(3) = CByte((StartAddr + SentLen / 2) >> 16 And 255)
                    OutPutData(4) = CByte((StartAddr + SentLen / 2) >> 8 And 255)
                    OutPutData(5) = CByte((StartAddr + SentLen / 2) And 255)
                    OutPutData(6) = CByte(SendLen / 2)
                    CRCH = 255
                    CRCL = 255
                    For LoopNum = 0 To 6
                        Calc_CRC(OutPutData(LoopNum))
                    Next
                    OutPutData(7) = CRCL
                    OutPutData(8) = CRCH
                End If
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKu" & IIf(USB_Com, "USB", "COM") & "发送数据" & ControlChars.Tab & ByteArray2HexString(OutPutData), False)
                ' The serial path empties both buffers first, so leftover bytes are not read as
                ' this reply.
                If ComStyle = _ComType.USB Then
                    If USB_HID_ACC1700.WriteReport(OutPutData) = 0 Then
                        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKuUSB发送数据失败", False)
                        GoTo ErrExit
                    End If
                Else
                    COM.WriteTimeout = 2000
                    COM.ReadTimeout = 2000
                    COM.DiscardOutBuffer()
                    COM.DiscardInBuffer()
                    COM.Write(OutPutData, 0, OutPutData.Length)
                End If
                ' The buffer is reused for the reply: 9 + SendLen / 2 bytes for a read, 11 bytes
                ' otherwise, all zero after ReDim.
                If FunNum = 11 Then
                    ReDim OutPutData(7 + SendLen / 2 + 1)
                Else
                    ReDim OutPutData(10)
                End If
                If ComStyle = _ComType.USB Then
                    Tmr_Rxd_Flag = False
                    Tmr_Rxd.Interval = 300
                    Tmr_Rxd.Enabled = True
                    Do While Not Tmr_Rxd_Flag
                        If USB_HID_ACC1700.ReadReport(OutPutData) Then Exit Do
                        If Tmr_Rxd_Flag Then Exit Do
                        Application.DoEvents()
                    Loop
                    Tmr_Rxd.Enabled = False
                    ' Over USB the reply is awaited for at most 300 ms. A read reply goes through
                    ' the CRC check below; any other reply is not checked, and the chunk then
                    ' counts as done.
                    If FunNum = 11 Then GoTo CheckRead
                    GoTo NextBlock
                End If
                ' A serial reply is taken only when exactly the expected byte count is waiting
                ' within one second. Otherwise the checks below see the all-zero buffer.
                Tmr_Rxd_Flag = False
                Tmr_Rxd.Interval = 1000
                Tmr_Rxd.Enabled = True
                Do While Not Tmr_Rxd_Flag
                    If COM.BytesToRead = OutPutData.Length Then Exit Do
                    Application.DoEvents()
                Loop
                Tmr_Rxd.Enabled = False
                If COM.BytesToRead = OutPutData.Length Then
                    COM.Read(OutPutData, 0, OutPutData.Length)
                    COM.DiscardInBuffer()
                Else
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "数据失败Com口没有回数据", False)
                End If
CheckRead:
                ' A read reply is accepted when the CRC over all but its last two bytes matches
                ' them. Its data bytes, from index 7 up to the CRC, are then appended to
                ' readzkList.
                If FunNum = 11 Then
                    CRCH = 255
                    CRCL = 255
                    For LoopNum = 0 To OutPutData.Length - 3
                        Calc_CRC(OutPutData(LoopNum))
                    Next
                    If OutPutData(OutPutData.Length - 2) = CRCL And OutPutData(OutPutData.Length - 1) = CRCH Then
                        For LoopNum = 7 To OutPutData.Length - 3
                            readzkList.Add(OutPutData(LoopNum))
                        Next
                    Else
                        ' A bad CRC resends the same chunk while resends remain.
                        If ReSendNum > 0 Then
                            If FunNum = 10 Then GoTo ErrExit
                            ReSendNum = ReSendNum - 1
                            Continue Do
                        End If
                        GoTo ErrExit
                    End If
                    GoTo RecvOK
                End If
                ' Other functions count as acknowledged when reply bytes 6 to 8 are 02 55 AA.
                If OutPutData(6) = &H2 And OutPutData(7) = &H55 And OutPutData(8) = &HAA Then GoTo RecvOK
                If Not ReSendNum > 0 Then Exit Do
                If FunNum = 10 Then GoTo ErrExit
                ReSendNum = ReSendNum - 1
            Loop
            ' Leaving the inner loop without an acknowledgement means the resends ran out, so the
            ' call fails.
            GoTo ErrExit
RecvOK:
            ReadWriteZiKu = True
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKu收到数据" & vbTab & ByteArray2HexString(OutPutData), False)
' Example: DataLeng 4096 on the serial port runs 78 chunks of 52 characters and a final one of 40,
' 79 frames in all.
NextBlock:
            If Not DataLeng > RxdDataleng Then Exit Do
            SentLen = SentLen + RxdDataleng
            DataLeng = DataLeng - RxdDataleng
        Loop
        ' Reached only after the last chunk has finished.
        ReadWriteZiKu = True
' A runtime error inside an attempt leaves the result False, as set at the start of that attempt.
ErrExit:
        If Not ReadWriteZiKu Then ComData_Err = True Else ComData_Err = False
        Com_Hold = False
    End Function

    ''' <summary>
    ''' Sends two function 9 commands, with lengths 0 and 1. They go to 0x803E000 when
    ''' ZK.WriteChinese is set, otherwise to 0x803E800 when ZK.WriteOther is set. A failure sets
    ''' WorkNum to 0 and stops.
    ''' </summary>
    Public Sub ClrFlashZK()

        If ZK.WriteChinese Then
            If Not ReadWriteZiKu(&H0, &H9, &H803E000, &H0) Then WorkNum = 0 : Exit Sub
            If Not ReadWriteZiKu(&H0, &H9, &H803E000, &H1) Then WorkNum = 0 : Exit Sub
            ProgressBar.Visible = True
            ProgressBar.Value = 5
            ' ZK.WritingLang keeps the progress values low, in line with the ranges the later
            ' routines use in that mode, up to 100 in WriteFlashString.
            If ZK.WritingLang Then
                ProgressBar.Value = 10
            Else
                ProgressBar.Value = 15
            End If
        ElseIf ZK.WriteOther Then
            If Not ReadWriteZiKu(&H0, &H9, &H803E800, &H0) Then WorkNum = 0 : Exit Sub '0升级时，还没有跟新数据，就往里面写长度了
            If Not ReadWriteZiKu(&H0, &H9, &H803E800, &H1) Then WorkNum = 0 : Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' For WriteChinese, builds glyph data at 48 hex characters per character from GetZiku. It
    ''' writes that data with function 10 to 0x803E000, then sends function 9 with length 2 to the
    ''' same address. The WriteOther path writes whatever ZK.ByteNum already holds to 0x803E800.
    ''' </summary>
    Public Sub WriteFlashZK()
        Dim StringNum As UShort
        If ZK.WriteChinese Then
            ZK.ByteNum = ""
            ' ZK.StrWord is read from its 257th character, so its first 256 characters add no
            ' data; OtherStrWord and LabelStrWord follow in full. Ten characters make 480 hex
            ' characters.
            For StringNum = 257 To Len(ZK.StrWord)
                ZK.ByteNum = ZK.ByteNum & GetZiku(AscW(Mid$(ZK.StrWord, StringNum, 1)))
            Next
            For StringNum = 1 To Len(ZK.OtherStrWord)
                ZK.ByteNum = ZK.ByteNum & GetZiku(AscW(Mid$(ZK.OtherStrWord, StringNum, 1)))
            Next
            For StringNum = 1 To Len(ZK.LabelStrWord)
                ZK.ByteNum = ZK.ByteNum & GetZiku(AscW(Mid$(ZK.LabelStrWord, StringNum, 1)))
            Next
            If ZK.WritingLang Then
                ProgressBar.Value = 15
            Else
                ProgressBar.Value = 30
            End If
            ' ZK.WritingZK is True only while the glyph write runs and is cleared on both
            ' outcomes.
            ZK.WritingZK = True
            If Not ReadWriteZiKu(&H0, &HA, &H803E000, Len(ZK.ByteNum), ZK.ByteNum) Then
                MsgBox(Info(ParaSet_ACC1700.info_Text.写入数据失败), vbInformation, ModName)
                ZK.WriteChineseFail = True
                ZK.WritingZK = False
                WorkNum = 0
                Exit Sub
            Else
                ZK.WritingZK = False
                If Not ReadWriteZiKu(&H0, &H9, &H803E000, &H2) Then WorkNum = 0 : Exit Sub '写入数据结束后才更新crc地址
                If ZK.WritingLang Then
                    ProgressBar.Value = 42
                Else
                    ProgressBar.Value = 70
                End If
            End If
        ElseIf ZK.WriteOther Then
            If Not ReadWriteZiKu(&H0, &HA, &H803E800, Len(ZK.ByteNum), ZK.ByteNum) Then
                MsgBox(Info(ParaSet_ACC1700.info_Text.写入数据失败), vbInformation, ModName)
                WorkNum = 0
                Exit Sub
            Else
                If Not ReadWriteZiKu(&H0, &H9, &H803E800, &H2) Then WorkNum = 0 : Exit Sub '写入数据结束后才更新crc地址
            End If
        End If
        ' ZK.ByteNum is cleared only on this path; the early exits leave the payload in it.
        ZK.ByteNum = ""
    End Sub

    ''' <summary>
    ''' Writes three 16-bit counts at 0x4E20 + 2, followed by four hex digits per character from the
    ''' StrWord, OtherStrWord and LabelStrWord code strings starting at 0x4E20 + 8.
    ''' </summary>
    Public Sub WriteUcode()
        Dim oKlen As UShort
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "StrWordWriteUcode: " & ZK.StrWord.Length & vbTab & ZK.StrWord, False)
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "LabelStrWordWriteUcode: " & ZK.LabelStrWord.Length & vbTab & ZK.LabelStrWord, False)
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "OtherStrWordWriteUcode: " & ZK.OtherStrWord.Length & vbTab & ZK.OtherStrWord, False)
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "OtherStrAscWriteUcode: " & ZK.OtherStrAsc.Length & vbTab & ZK.OtherStrAsc, False)
        ' Caps StrWord plus LabelStrWord at 341 characters by shortening LabelStrWord. With
        ' StrWord at 300 and LabelStrWord at 50, Remove(41) keeps 41 label characters.
        If Len(ZK.StrWord) + Len(ZK.LabelStrWord) > 341 Then
            ZK.LabelStrWord = ZK.LabelStrWord.Remove(341 - Len(ZK.StrWord))
        End If
        ' Each count is the length plus 65536 in hex with the leading 1 dropped: lengths 5, 0 and
        ' 12 give "00050000000C".
        ZK.ByteNum = Mid$(Hex$(Len(ZK.OtherStrWord) + 65536), 2, 4) & Mid$(Hex$(Len(ZK.OtherStrAsc) + 65536), 2, 4) & Mid$(Hex$(Len(ZK.LabelStrWord) + 65536), 2, 4)
        ' With WStrWordUcodeFlag set, ReadWriteData sends function 6 to 0x4E20 with
        ' Len(ZK.StrWord), and the whole StrWord table is rewritten below.
        If ZK.WStrWordUcodeFlag Then      '历史数据和已有的数据不相同 清除原长度
            oKlen = 2
            ReadWriteData(&H0, &H6, &H4E20, Len(ZK.StrWord), 0)
        Else
            oKlen = 2
        End If
        If ZK.WritingLang Then
            ProgressBar.Value = 44
        Else
            ProgressBar.Value = 80
        End If
        If Not ReadWriteZiKu(&H0, &HA, &H4E20 + oKlen, Len(ZK.ByteNum), ZK.ByteNum) Then
            MsgBox(Info(ParaSet_ACC1700.info_Text.写入数据失败), vbInformation, ModName)
            WorkNum = 0
            Exit Sub
        End If
        If ZK.WritingLang Then
            ProgressBar.Value = 46
        Else
            ProgressBar.Value = 85
        End If
        ' Without the flag the StrWord codes stay in place and writing starts past them, at 2
        ' units per character: 100 characters move the start to 0x4E20 + 208.
        If ZK.WStrWordUcodeFlag Then
            ZK.ByteNum = ZK.StrWordUcode & ZK.OtherStrWordUcode & ZK.LabelStrWordUcode
            oKlen = 8
        Else
            ZK.ByteNum = ZK.OtherStrWordUcode & ZK.LabelStrWordUcode
            oKlen = Len(ZK.StrWord) * 2 + 8
        End If
        ' Nothing is sent when all the code strings are empty.
        If Len(ZK.ByteNum) > 0 Then
            If Not ReadWriteZiKu(&H0, &HA, &H4E20 + oKlen, Len(ZK.ByteNum), ZK.ByteNum) Then
                MsgBox(Info(ParaSet_ACC1700.info_Text.写入数据失败), vbInformation, ModName)
                WorkNum = 0
                Exit Sub
            End If
        End If
        If ZK.WritingLang Then
            ProgressBar.Value = 50
        Else
            ProgressBar.Value = 90
        End If
        ' The flag is cleared, and ComCmd.ReadUcode raised, only after both writes succeed.
        ZK.WStrWordUcodeFlag = False
        ComCmd.ReadUcode = True
    End Sub

    ''' <summary>
    ''' Writes ZK.MenuString, the hex text built by WriteZiKu, to flash from 0x8038000 in blocks of
    ''' 0x800 bytes. First each block gets function 9 with lengths 0 and 1; then the data goes out
    ''' block by block with function 10.
    ''' </summary>
    Public Sub WriteFlashString()
        ZK.ByteNum = ZK.MenuString
        Dim hightblock As Integer
        ' Counts the full 0x800-byte blocks (0x1000 hex characters each). Example: 10000
        ' characters are 5000 bytes, so hightblock is 2 and 904 bytes remain. Those bytes form a
        ' third block at 0x8039000, which takes the last 1808 characters.
        hightblock = Len(ZK.ByteNum) \ 2 \ &H800
        If Len(ZK.ByteNum) / 2 Mod &H800 = 0 Then
            ' When the length is an exact multiple of 0x800 bytes, only the full blocks are
            ' prepared; progress stays between 50 and 55.
            For m = 0 To hightblock - 1 '分段擦除
                If Not ReadWriteZiKu(&H0, &H9, &H8038000UL + m * &H800, 0) Then WorkNum = 0 : Exit Sub
                If Not ReadWriteZiKu(&H0, &H9, &H8038000UL + m * &H800, 1) Then WorkNum = 0 : Exit Sub
                ProgressBar.Value = 50 + CInt(m * 5 / hightblock)
            Next
        Else
            For m = 0 To hightblock - 1
                If Not ReadWriteZiKu(&H0, &H9, &H8038000UL + m * &H800, 0) Then WorkNum = 0 : Exit Sub
                If Not ReadWriteZiKu(&H0, &H9, &H8038000UL + m * &H800, 1) Then WorkNum = 0 : Exit Sub
                ProgressBar.Value = 50 + CInt(m * 5 / hightblock)
            Next
            ' The partial last block, at index hightblock, also gets both function 9 commands.
            If Not ReadWriteZiKu(&H0, &H9, &H8038000UL + (hightblock - 0) * &H800, 0) Then WorkNum = 0 : Exit Sub
            If Not ReadWriteZiKu(&H0, &H9, &H8038000UL + (hightblock - 0) * &H800, 1) Then WorkNum = 0 : Exit Sub
        End If
        If Len(ZK.ByteNum) / 2 Mod &H800 = 0 Then
            For n = 0 To hightblock - 1
                ' Each full block passes 0x1000 hex characters, which ReadWriteZiKu splits into
                ' its own chunks; progress climbs from 57 toward 97.
                If Not ReadWriteZiKu(&H0, &HA, &H8038000UL + n * &H800, &H1000, ZK.ByteNum.Substring(n * &H1000, &H1000)) Then
                    MsgBox(Info(ParaSet_ACC1700.info_Text.写入数据失败), vbInformation, ModName)
                    WorkNum = 0
                    Exit Sub
                Else
                    ProgressBar.Value = 57 + CInt(n * 40 / hightblock)
                End If
            Next
        Else
            For n = 0 To hightblock - 1
                If Not ReadWriteZiKu(&H0, &HA, &H8038000UL + n * &H800, &H1000, ZK.ByteNum.Substring(n * &H1000, &H1000)) Then
                    MsgBox(Info(ParaSet_ACC1700.info_Text.写入数据失败), vbInformation, ModName)
                    WorkNum = 0
                    Exit Sub
                Else
                    ProgressBar.Value = 57 + CInt(n * 40 / hightblock)
                End If
            Next
            ' The remainder, Len Mod 0x1000 characters, goes to the block after the full ones.
            If Not ReadWriteZiKu(&H0, &HA, &H8038000UL + (hightblock - 0) * &H800, Len(ZK.ByteNum) Mod &H1000, ZK.ByteNum.Substring((hightblock - 0) * &H1000, Len(ZK.ByteNum) - (hightblock - 0) * &H1000)) Then
                MsgBox(Info(ParaSet_ACC1700.info_Text.写入数据失败), vbInformation, ModName)
                WorkNum = 0
                Exit Sub
            End If
        End If
        ' Only the language write ends here, at 100 with the completion message; ZK.WritingLang is
        ' then cleared.
        If ZK.WritingLang Then
            ProgressBar.Value = 100
            MsgBox(Info(ParaSet_ACC1700.info_Text.模块配置写入完成), vbInformation, ModName)
            ZK.WritingLang = False
        End If
        ZK.ByteNum = ""
    End Sub

    ''' <summary>
    ''' Returns 24 bytes as 48 hex characters for one UTF-16 code. It reads the 24-byte record at
    ''' (code - 0x3000) * 24 in hzk12f.dat, in the startup folder, and regroups its bits into 24 new
    ''' bytes.
    ''' </summary>
    Public Function GetZiku(ByVal StrUcode As UShort) As String
        Dim ByteStream(), TranByteStream() As Byte
        Dim FileName As String

        Dim value As New Text.StringBuilder
        Dim bithex16(47) As String
        Dim TxtHex16(47) As String
        Dim bit16(23) As Byte
        Dim t As Integer = 0
        Dim Loc1, Loc2 As Byte
        Loc1 = (StrUcode And &HFF00US) / 256 And 255&
        Loc2 = StrUcode And &HFF
        Dim Fs As FileStream
        Dim Kx, Ky As Integer
        Dim HEXNum As UInteger
        Dim lens As Long
        ' Codes below 0x3000 return 48 zeros. So does a record offset past the end of the file,
        ' and a missing file.
        If StrUcode < &H3000US Then Return "000000000000000000000000000000000000000000000000"
        ' Example: code 0x4E00 starts at (0x4E00 - 0x3000) * 24 = 7680 * 24 = 184320.
        HEXNum = (StrUcode - &H3000) * 24&
        FileName = Application.StartupPath & "\" & "hzk12f.dat"
        ' The whole file is read on every call, so once per character in WriteFlashZK's loops.
        If System.IO.File.Exists(FileName) Then
            Fs = New FileStream(FileName, FileMode.Open, FileAccess.Read)
            lens = Fs.Length
            ReDim ByteStream(lens - 1)
            Fs.Read(ByteStream, 0, ByteStream.Length)
            Fs.Close()
            If HEXNum >= ByteStream.Length Then Return "000000000000000000000000000000000000000000000000"
        Else
            MsgBox(Info(ParaSet_ACC1700.info_Text.缺少字库文件_请与厂家联系), vbInformation, ModName)
            Return "000000000000000000000000000000000000000000000000"
        End If
        ' The record is treated as twelve two-byte rows: all eight bits of each even byte and the
        ' top four bits of each odd byte are used.
        ReDim TranByteStream(23)
        For t = 0 To 23
            bit16(t) = ByteStream(HEXNum + t)
        Next
        ' Output bytes 0 to 7 take bit 7 - Kx from even bytes 10, 8, …, 0, with the first bit
        ' taken landing highest. The final * 4 moves the six bits up to bits 7 to 2.
        For Kx = 0 To 7
            TranByteStream(Kx) = 0
            For Ky = 0 To 5
                TranByteStream(Kx) = TranByteStream(Kx) * 2 + ((CLng(bit16((5 - Ky) * 2)) And Math.Pow(2, (7 - Kx))) / Math.Pow(2, (7 - Kx)))
            Next
            TranByteStream(Kx) = TranByteStream(Kx) * 4 '前面补零进行补位，放到高位
        Next
        ' Bytes 8 to 11 do the same with the top four bits of odd bytes 11, 9, …, 1.
        For Kx = 8 To 11
            TranByteStream(Kx) = 0
            For Ky = 0 To 5
                TranByteStream(Kx) = TranByteStream(Kx) * 2 + ((CLng(bit16((5 - Ky) * 2 + 1)) And Math.Pow(2, (15 - Kx))) / Math.Pow(2, (15 - Kx)))
            Next
            TranByteStream(Kx) = TranByteStream(Kx) * 4 '前面补零进行补位，放到高位
        Next
        ' Bytes 12 to 19 take even bytes 22, 20, …, 12 and stay in bits 5 to 0, without the shift.
        For Kx = 12 To 19
            TranByteStream(Kx) = 0
            For Ky = 0 To 5
                TranByteStream(Kx) = TranByteStream(Kx) * 2 + ((CLng(bit16((3 - Ky) * 2 + 16)) And Math.Pow(2, (19 - Kx))) / Math.Pow(2, (19 - Kx)))
            Next
        Next
        ' Bytes 20 to 23 take the top four bits of odd bytes 23, 21, …, 13.
        For Kx = 20 To 23
            TranByteStream(Kx) = 0
            For Ky = 0 To 5
                TranByteStream(Kx) = TranByteStream(Kx) * 2 + ((CLng(bit16((3 - Ky) * 2 + 17)) And Math.Pow(2, (27 - Kx))) / Math.Pow(2, (27 - Kx)))
            Next
        Next
        ' Each byte becomes two hex digits, zero-padded below 16.
        For Kx = 0 To 23
            If Len(Hex(TranByteStream(Kx))) = 1 Then '0-15
                value.Append("0" + Hex(TranByteStream(Kx)))
            ElseIf Len(Hex(TranByteStream(Kx))) = 2 Then '16-
                value.Append(Hex(TranByteStream(Kx)))
            End If
        Next
        Return (value.ToString())
    End Function


#End Region

End Module
