' Converts display labels between the sensor, input, maintenance, analog and string configuration
' tables and the label fields of Config_string and Monitor_string, and keeps the shared character
' tables in ZK. Each table character is coded as two bytes counting up from 0xFA00 (64000). When
' labels are written, WriteZiKu adds unseen characters to the tables and appends their codes to
' ZK.MenuString, then string_Conversion_A packs the label into ten 16-bit IndataValue registers;
' string_Conversion_B undoes that packing. WriteFlashZK, WriteUcode and WriteFlashString then send
' the glyph bitmaps from GetZiku, the table sizes and UTF-16 codes, and the menu codes to the
' device through ReadWriteZiKu, which splits hex text into frames that each end in a CRC. The
' tables must be complete before labels are packed or glyphs are sent, because every code is an
' index into StrWord, OtherStrWord and LabelStrWord taken in that order.
Imports NorleNix
Imports NorleNix.Common
Module RWWords_ACC7200
    ''' <summary>
    ''' Fills Config_string from the configuration tables, taking each label as ten registers from a
    ''' fixed start. Sensors 3–10 begin at 122 in steps of 44, the ten input labels at 5 in steps of
    ''' 15, maintenance labels 8–10 at 174, 197 and 220 (steps of 23), and both AIN8 tables at 36 in
    ''' steps of 44. fromIndata is passed unchanged to every call. For the labels that
    ''' Set_Config_string_Position writes back, these offsets match the ones it uses.
    ''' </summary>
    Public Sub Get_Config_string(Optional ByVal fromIndata As Boolean = False)
        With Config_string
            .传感器3字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Sensor, 122, 10, fromIndata)
            .传感器4字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Sensor, 166, 10, fromIndata)
            .传感器5字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Sensor, 210, 10, fromIndata)
            .传感器6字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Sensor, 254, 10, fromIndata)
            .传感器7字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Sensor, 298, 10, fromIndata)
            .传感器8字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Sensor, 342, 10, fromIndata)
            .传感器9字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Sensor, 386, 10, fromIndata)
            .传感器10字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Sensor, 430, 10, fromIndata)
            .开关量输入口1显示字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Input, 5, 10, fromIndata)
            .开关量输入口2显示字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Input, 20, 10, fromIndata)
            .开关量输入口3显示字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Input, 35, 10, fromIndata)
            .开关量输入口4显示字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Input, 50, 10, fromIndata)
            .开关量输入口5显示字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Input, 65, 10, fromIndata)
            .开关量输入口6显示字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Input, 80, 10, fromIndata)
            .开关量输入口7显示字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Input, 95, 10, fromIndata)
            .开关量输入口8显示字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Input, 110, 10, fromIndata)
            .开关量输入口9显示字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Input, 125, 10, fromIndata)
            .开关量输入口10显示字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Input, 140, 10, fromIndata)
            .维护8标签 = Mod_WriteFont.stringFromConfig(BigConfig_Maintain, 174, 10, fromIndata)
            .维护9标签 = Mod_WriteFont.stringFromConfig(BigConfig_Maintain, 197, 10, fromIndata)
            .维护10标签 = Mod_WriteFont.stringFromConfig(BigConfig_Maintain, 220, 10, fromIndata)
            .AIN8传感器1字符串 = Mod_WriteFont.stringFromConfig(BigConfig_AIN8, 36, 10, fromIndata)
            .AIN8传感器2字符串 = Mod_WriteFont.stringFromConfig(BigConfig_AIN8, 80, 10, fromIndata)
            .AIN8传感器3字符串 = Mod_WriteFont.stringFromConfig(BigConfig_AIN8, 124, 10, fromIndata)
            .AIN8传感器4字符串 = Mod_WriteFont.stringFromConfig(BigConfig_AIN8, 168, 10, fromIndata)
            .AIN8传感器5字符串 = Mod_WriteFont.stringFromConfig(BigConfig_AIN8, 212, 10, fromIndata)
            .AIN8传感器6字符串 = Mod_WriteFont.stringFromConfig(BigConfig_AIN8, 256, 10, fromIndata)
            .AIN8传感器7字符串 = Mod_WriteFont.stringFromConfig(BigConfig_AIN8, 300, 10, fromIndata)
            .AIN8传感器8字符串 = Mod_WriteFont.stringFromConfig(BigConfig_AIN8, 344, 10, fromIndata)
            .AIN8_2传感器1字符串 = Mod_WriteFont.stringFromConfig(BigConfig_AIN8_2, 36, 10, fromIndata)
            .AIN8_2传感器2字符串 = Mod_WriteFont.stringFromConfig(BigConfig_AIN8_2, 80, 10, fromIndata)
            .AIN8_2传感器3字符串 = Mod_WriteFont.stringFromConfig(BigConfig_AIN8_2, 124, 10, fromIndata)
            .AIN8_2传感器4字符串 = Mod_WriteFont.stringFromConfig(BigConfig_AIN8_2, 168, 10, fromIndata)
            .AIN8_2传感器5字符串 = Mod_WriteFont.stringFromConfig(BigConfig_AIN8_2, 212, 10, fromIndata)
            .AIN8_2传感器6字符串 = Mod_WriteFont.stringFromConfig(BigConfig_AIN8_2, 256, 10, fromIndata)
            .AIN8_2传感器7字符串 = Mod_WriteFont.stringFromConfig(BigConfig_AIN8_2, 300, 10, fromIndata)
            .AIN8_2传感器8字符串 = Mod_WriteFont.stringFromConfig(BigConfig_AIN8_2, 344, 10, fromIndata)

            ' The _Str labels sit in BigConfig_Str as back-to-back ten-register blocks, so block k
            ' starts at 10·k: sensor 3 at 0, input 1 at 80 (the ninth block), maintenance 10 at
            ' 200. They are read only when MonitorVersion is 31 or more; otherwise the _Str fields
            ' keep whatever they held before.
            If MonitorVersion >= 31 Then
                .传感器3字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 0, 10, fromIndata)
                .传感器4字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 10, 10, fromIndata)
                .传感器5字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 20, 10, fromIndata)
                .传感器6字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 30, 10, fromIndata)
                .传感器7字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 40, 10, fromIndata)
                .传感器8字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 50, 10, fromIndata)
                .传感器9字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 60, 10, fromIndata)
                .传感器10字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 70, 10, fromIndata)
                .开关量输入口1显示字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 80, 10, fromIndata)
                .开关量输入口2显示字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 90, 10, fromIndata)
                .开关量输入口3显示字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 100, 10, fromIndata)
                .开关量输入口4显示字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 110, 10, fromIndata)
                .开关量输入口5显示字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 120, 10, fromIndata)
                .开关量输入口6显示字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 130, 10, fromIndata)
                .开关量输入口7显示字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 140, 10, fromIndata)
                .开关量输入口8显示字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 150, 10, fromIndata)
                .开关量输入口9显示字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 160, 10, fromIndata)
                .开关量输入口10显示字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 170, 10, fromIndata)
                .维护8标签_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 180, 10, fromIndata)
                .维护9标签_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 190, 10, fromIndata)
                .维护10标签_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 200, 10, fromIndata)
            End If

        End With

    End Sub
    ''' <summary>
    ''' Fills Monitor_string from the same offsets as Get_Config_string, but always passes False as
    ''' the last stringFromConfig argument.
    ''' </summary>
    Public Sub Get_Monitor_string()
        With Monitor_string
            .传感器3字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Sensor, 122, 10, False)
            .传感器4字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Sensor, 166, 10, False)
            .传感器5字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Sensor, 210, 10, False)
            .传感器6字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Sensor, 254, 10, False)
            .传感器7字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Sensor, 298, 10, False)
            .传感器8字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Sensor, 342, 10, False)
            .传感器9字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Sensor, 386, 10, False)
            .传感器10字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Sensor, 430, 10, False)
            .开关量输入口1显示字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Input, 5, 10, False)
            .开关量输入口2显示字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Input, 20, 10, False)
            .开关量输入口3显示字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Input, 35, 10, False)
            .开关量输入口4显示字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Input, 50, 10, False)
            .开关量输入口5显示字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Input, 65, 10, False)
            .开关量输入口6显示字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Input, 80, 10, False)
            .开关量输入口7显示字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Input, 95, 10, False)
            .开关量输入口8显示字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Input, 110, 10, False)
            .开关量输入口9显示字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Input, 125, 10, False)
            .开关量输入口10显示字符串 = Mod_WriteFont.stringFromConfig(BigConfig_Input, 140, 10, False)
            .维护8标签 = Mod_WriteFont.stringFromConfig(BigConfig_Maintain, 174, 10, False)
            .维护9标签 = Mod_WriteFont.stringFromConfig(BigConfig_Maintain, 197, 10, False)
            .维护10标签 = Mod_WriteFont.stringFromConfig(BigConfig_Maintain, 220, 10, False)

            .AIN8传感器1字符串 = Mod_WriteFont.stringFromConfig(BigConfig_AIN8, 36, 10, False)
            .AIN8传感器2字符串 = Mod_WriteFont.stringFromConfig(BigConfig_AIN8, 80, 10, False)
            .AIN8传感器3字符串 = Mod_WriteFont.stringFromConfig(BigConfig_AIN8, 124, 10, False)
            .AIN8传感器4字符串 = Mod_WriteFont.stringFromConfig(BigConfig_AIN8, 168, 10, False)
            .AIN8传感器5字符串 = Mod_WriteFont.stringFromConfig(BigConfig_AIN8, 212, 10, False)
            .AIN8传感器6字符串 = Mod_WriteFont.stringFromConfig(BigConfig_AIN8, 256, 10, False)
            .AIN8传感器7字符串 = Mod_WriteFont.stringFromConfig(BigConfig_AIN8, 300, 10, False)
            .AIN8传感器8字符串 = Mod_WriteFont.stringFromConfig(BigConfig_AIN8, 344, 10, False)
            .AIN8_2传感器1字符串 = Mod_WriteFont.stringFromConfig(BigConfig_AIN8_2, 36, 10, False)
            .AIN8_2传感器2字符串 = Mod_WriteFont.stringFromConfig(BigConfig_AIN8_2, 80, 10, False)
            .AIN8_2传感器3字符串 = Mod_WriteFont.stringFromConfig(BigConfig_AIN8_2, 124, 10, False)
            .AIN8_2传感器4字符串 = Mod_WriteFont.stringFromConfig(BigConfig_AIN8_2, 168, 10, False)
            .AIN8_2传感器5字符串 = Mod_WriteFont.stringFromConfig(BigConfig_AIN8_2, 212, 10, False)
            .AIN8_2传感器6字符串 = Mod_WriteFont.stringFromConfig(BigConfig_AIN8_2, 256, 10, False)
            .AIN8_2传感器7字符串 = Mod_WriteFont.stringFromConfig(BigConfig_AIN8_2, 300, 10, False)
            .AIN8_2传感器8字符串 = Mod_WriteFont.stringFromConfig(BigConfig_AIN8_2, 344, 10, False)

            If MonitorVersion >= 31 Then
                .传感器3字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 0, 10, False)
                .传感器4字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 10, 10, False)
                .传感器5字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 20, 10, False)
                .传感器6字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 30, 10, False)
                .传感器7字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 40, 10, False)
                .传感器8字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 50, 10, False)
                .传感器9字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 60, 10, False)
                .传感器10字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 70, 10, False)
                .开关量输入口1显示字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 80, 10, False)
                .开关量输入口2显示字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 90, 10, False)
                .开关量输入口3显示字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 100, 10, False)
                .开关量输入口4显示字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 110, 10, False)
                .开关量输入口5显示字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 120, 10, False)
                .开关量输入口6显示字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 130, 10, False)
                .开关量输入口7显示字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 140, 10, False)
                .开关量输入口8显示字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 150, 10, False)
                .开关量输入口9显示字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 160, 10, False)
                .开关量输入口10显示字符串_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 170, 10, False)
                .维护8标签_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 180, 10, False)
                .维护9标签_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 190, 10, False)
                .维护10标签_Str = Mod_WriteFont.stringFromConfig(BigConfig_Str, 200, 10, False)
                ' When MonitorVersion is at least 31 and register 2 of BigConfig_Module is
                ' nonzero, the sensor, input and maintenance labels just read are replaced by
                ' their _Str versions. The AIN8 labels are never replaced. With register 2 at
                ' zero, or an older version, the labels from the tables stay.
                If BigConfig_Module.ConfigList(2).ModValue <> 0 Then
                    .传感器3字符串 = .传感器3字符串_Str
                    .传感器4字符串 = .传感器4字符串_Str
                    .传感器5字符串 = .传感器5字符串_Str
                    .传感器6字符串 = .传感器6字符串_Str
                    .传感器7字符串 = .传感器7字符串_Str
                    .传感器8字符串 = .传感器8字符串_Str
                    .传感器9字符串 = .传感器9字符串_Str
                    .传感器10字符串 = .传感器10字符串_Str
                    .开关量输入口1显示字符串 = .开关量输入口1显示字符串_Str
                    .开关量输入口2显示字符串 = .开关量输入口2显示字符串_Str
                    .开关量输入口3显示字符串 = .开关量输入口3显示字符串_Str
                    .开关量输入口4显示字符串 = .开关量输入口4显示字符串_Str
                    .开关量输入口5显示字符串 = .开关量输入口5显示字符串_Str
                    .开关量输入口6显示字符串 = .开关量输入口6显示字符串_Str
                    .开关量输入口7显示字符串 = .开关量输入口7显示字符串_Str
                    .开关量输入口8显示字符串 = .开关量输入口8显示字符串_Str
                    .开关量输入口9显示字符串 = .开关量输入口9显示字符串_Str
                    .开关量输入口10显示字符串 = .开关量输入口10显示字符串_Str
                    .维护8标签 = .维护8标签_Str
                    .维护9标签 = .维护9标签_Str
                    .维护10标签 = .维护10标签_Str
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Decodes the ten registers starting at N into a label, the inverse of string_Conversion_A. A
    ''' register's low byte holds the first character byte, so each word is byte-swapped into wTemp
    ''' before decoding. A byte pair whose first byte is 250 or more is a position code: (first −
    ''' 250)·256 + second indexes StrWord, then OtherStrWord, then LabelStrWord as one sequence.
    ''' Every other byte becomes a single character through Chr.
    ''' </summary>
    Public Function string_Conversion_B(ByVal RWcon As BigConfig, ByVal N As Int16, Optional ByVal FromIndataValue As Boolean = False) As String
        Dim I As Byte = 0
        Dim wTemp As UInt16 = 0
        Dim Flag_2UCode As UInt16 = 0
        Dim strTemp As String
        Dim xTemp As UInt16 = 0
        strTemp = ""
        For I = 0 To 9
            If FromIndataValue Then
                xTemp = RWcon.ConfigList(N + I).IndataValue
            Else
                xTemp = RWcon.ConfigList(N + I).ModValue
            End If
            ' For example, register &H05FA gives wTemp = &HFA05 = 64005, which is at least 64000,
            ' so the index is (250 − 250)·256 + 5 = 5. That is the sixth character of StrWord when
            ' StrWord has more than five characters.
            wTemp = (xTemp And 255) * 256 + (xTemp >> 8)
            If Flag_2UCode = 0 Then
                If wTemp >= 64000 Then '表明该字节属于Ucode汉字
                    xTemp = ((wTemp >> 8) - 250) * 256 + (wTemp And 255)
                    ' An index past the end of all three tables becomes two spaces, keeping the
                    ' two-byte width of the code.
                    If xTemp >= Len(ZK.StrWord) + Len(ZK.OtherStrWord) + Len(ZK.LabelStrWord) Then
                        strTemp = strTemp & "  "
                    ElseIf xTemp >= Len(ZK.StrWord) + Len(ZK.OtherStrWord) Then
                        xTemp = xTemp - Len(ZK.StrWord) - Len(ZK.OtherStrWord)
                        strTemp = strTemp & Mid(ZK.LabelStrWord, xTemp + 1, 1)
                    ElseIf xTemp >= Len(ZK.StrWord) Then
                        xTemp = xTemp - Len(ZK.StrWord)
                        strTemp = strTemp & Mid(ZK.OtherStrWord, xTemp + 1, 1)
                    Else
                        strTemp = strTemp & Mid(ZK.StrWord, xTemp + 1, 1)
                    End If
                Else
                    '必须放在else内部，不能放到Else外，否则字库最后一个字的最后一位不能输出
                    strTemp = strTemp & Chr(wTemp >> 8)
                    '最后一个UCode的前半字节
                    If (wTemp And 255) >= 250 Then
                        ' A low byte of 250 or more is the first half of a code whose second half
                        ' is the high byte of the next register. It is held in Flag_2UCode instead
                        ' of being output. If this happens in the tenth register, the held byte is
                        ' dropped when the loop ends.
                        Flag_2UCode = wTemp And 255
                    Else
                        strTemp = strTemp & Chr(wTemp And 255)
                        Flag_2UCode = 0
                    End If
                End If
            Else
                ' This is the second half of a code split across registers: the held lead byte and
                ' this register's first byte form the index. Unlike the whole-word case, an index
                ' past all three tables is still looked up in LabelStrWord, where Mid returns an
                ' empty string.
                xTemp = (Flag_2UCode - 250) * 256 + (wTemp >> 8)
                If xTemp >= Len(ZK.StrWord) + Len(ZK.OtherStrWord) Then
                    xTemp = xTemp - Len(ZK.StrWord) - Len(ZK.OtherStrWord)
                    strTemp = strTemp & Mid(ZK.LabelStrWord, xTemp + 1, 1)
                ElseIf xTemp >= Len(ZK.StrWord) Then
                    xTemp = xTemp - Len(ZK.StrWord)
                    strTemp = strTemp & Mid(ZK.OtherStrWord, xTemp + 1, 1)
                Else
                    strTemp = strTemp & Mid(ZK.StrWord, xTemp + 1, 1)
                End If
                ' The low byte is then handled as in the unpaired case, so split codes can chain
                ' across several registers.
                If (wTemp And 255) >= 250 Then
                    Flag_2UCode = wTemp And 255
                Else
                    strTemp = strTemp & Chr(wTemp And 255)
                    Flag_2UCode = 0
                End If
            End If

        Next I
        ' Trim removes the padding spaces, including those that string_Conversion_A adds to reach
        ' 20 characters.
        string_Conversion_B = Trim(strTemp)
    End Function
    Public Function hasNewWord() As Boolean
    End Function
    ''' <summary>
    ''' Encodes every Config_string label back into IndataValue registers. ZK.ByteNum is cleared
    ''' first so that it collects only the characters newly added by the WriteZiKu calls that
    ''' follow. Each label passes through WriteZiKu before string_Conversion_A, because the
    ''' conversion can encode only characters already in the tables; a character still missing would
    ''' be written as two spaces. Sensors 1 and 2 are written here at 34 and 78, on the same
    ''' 44-register stride as sensors 3–10.
    ''' </summary>
    Public Sub Set_Config_string_Position()
        ZK.ByteNum = ""
        WriteZiKu(Config_string.传感器1字符串, True)
        string_Conversion_A(Config_string.传感器1字符串, BigConfig_Sensor, 34)
        WriteZiKu(Config_string.传感器2字符串, True)
        string_Conversion_A(Config_string.传感器2字符串, BigConfig_Sensor, 78)
        WriteZiKu(Config_string.传感器3字符串, True)
        string_Conversion_A(Config_string.传感器3字符串, BigConfig_Sensor, 122)
        WriteZiKu(Config_string.传感器4字符串, True)
        string_Conversion_A(Config_string.传感器4字符串, BigConfig_Sensor, 166)
        WriteZiKu(Config_string.传感器5字符串, True)
        string_Conversion_A(Config_string.传感器5字符串, BigConfig_Sensor, 210)
        WriteZiKu(Config_string.传感器6字符串, True)
        string_Conversion_A(Config_string.传感器6字符串, BigConfig_Sensor, 254)
        WriteZiKu(Config_string.传感器7字符串, True)
        string_Conversion_A(Config_string.传感器7字符串, BigConfig_Sensor, 298)
        WriteZiKu(Config_string.传感器8字符串, True)
        string_Conversion_A(Config_string.传感器8字符串, BigConfig_Sensor, 342)
        WriteZiKu(Config_string.传感器9字符串, True)
        string_Conversion_A(Config_string.传感器9字符串, BigConfig_Sensor, 386)
        WriteZiKu(Config_string.传感器10字符串, True)
        string_Conversion_A(Config_string.传感器10字符串, BigConfig_Sensor, 430)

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
        WriteZiKu(Config_string.开关量输入口6显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口6显示字符串, BigConfig_Input, 80)
        WriteZiKu(Config_string.开关量输入口7显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口7显示字符串, BigConfig_Input, 95)
        WriteZiKu(Config_string.开关量输入口8显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口8显示字符串, BigConfig_Input, 110)
        WriteZiKu(Config_string.开关量输入口9显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口9显示字符串, BigConfig_Input, 125)
        WriteZiKu(Config_string.开关量输入口10显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口10显示字符串, BigConfig_Input, 140)
        WriteZiKu(Config_string.维护8标签, True)
        string_Conversion_A(Config_string.维护8标签, BigConfig_Maintain, 174)
        WriteZiKu(Config_string.维护9标签, True)
        string_Conversion_A(Config_string.维护9标签, BigConfig_Maintain, 197)
        WriteZiKu(Config_string.维护10标签, True)
        string_Conversion_A(Config_string.维护10标签, BigConfig_Maintain, 220)
        ' The _Str blocks are written only for MonitorVersion 31 or more, in the same ten-register
        ' layout that Get_Config_string reads.
        If MonitorVersion >= 31 Then
            WriteZiKu(Config_string.传感器3字符串_Str, True)
            string_Conversion_A(Config_string.传感器3字符串_Str, BigConfig_Str, 0)
            WriteZiKu(Config_string.传感器4字符串_Str, True)
            string_Conversion_A(Config_string.传感器4字符串_Str, BigConfig_Str, 10)
            WriteZiKu(Config_string.传感器5字符串_Str, True)
            string_Conversion_A(Config_string.传感器5字符串_Str, BigConfig_Str, 20)
            WriteZiKu(Config_string.传感器6字符串_Str, True)
            string_Conversion_A(Config_string.传感器6字符串_Str, BigConfig_Str, 30)
            WriteZiKu(Config_string.传感器7字符串_Str, True)
            string_Conversion_A(Config_string.传感器7字符串_Str, BigConfig_Str, 40)
            WriteZiKu(Config_string.传感器8字符串_Str, True)
            string_Conversion_A(Config_string.传感器8字符串_Str, BigConfig_Str, 50)
            WriteZiKu(Config_string.传感器9字符串_Str, True)
            string_Conversion_A(Config_string.传感器9字符串_Str, BigConfig_Str, 60)
            WriteZiKu(Config_string.传感器10字符串_Str, True)
            string_Conversion_A(Config_string.传感器10字符串_Str, BigConfig_Str, 70)

            WriteZiKu(Config_string.开关量输入口1显示字符串_Str, True)
            string_Conversion_A(Config_string.开关量输入口1显示字符串_Str, BigConfig_Str, 80)
            WriteZiKu(Config_string.开关量输入口2显示字符串_Str, True)
            string_Conversion_A(Config_string.开关量输入口2显示字符串_Str, BigConfig_Str, 90)
            WriteZiKu(Config_string.开关量输入口3显示字符串_Str, True)
            string_Conversion_A(Config_string.开关量输入口3显示字符串_Str, BigConfig_Str, 100)
            WriteZiKu(Config_string.开关量输入口4显示字符串_Str, True)
            string_Conversion_A(Config_string.开关量输入口4显示字符串_Str, BigConfig_Str, 110)
            WriteZiKu(Config_string.开关量输入口5显示字符串_Str, True)
            string_Conversion_A(Config_string.开关量输入口5显示字符串_Str, BigConfig_Str, 120)
            WriteZiKu(Config_string.开关量输入口6显示字符串_Str, True)
            string_Conversion_A(Config_string.开关量输入口6显示字符串_Str, BigConfig_Str, 130)
            WriteZiKu(Config_string.开关量输入口7显示字符串_Str, True)
            string_Conversion_A(Config_string.开关量输入口7显示字符串_Str, BigConfig_Str, 140)
            WriteZiKu(Config_string.开关量输入口8显示字符串_Str, True)
            string_Conversion_A(Config_string.开关量输入口8显示字符串_Str, BigConfig_Str, 150)
            WriteZiKu(Config_string.开关量输入口9显示字符串_Str, True)
            string_Conversion_A(Config_string.开关量输入口9显示字符串_Str, BigConfig_Str, 160)
            WriteZiKu(Config_string.开关量输入口10显示字符串_Str, True)
            string_Conversion_A(Config_string.开关量输入口10显示字符串_Str, BigConfig_Str, 170)

            WriteZiKu(Config_string.维护8标签_Str, True)
            string_Conversion_A(Config_string.维护8标签_Str, BigConfig_Str, 180)
            WriteZiKu(Config_string.维护9标签_Str, True)
            string_Conversion_A(Config_string.维护9标签_Str, BigConfig_Str, 190)
            WriteZiKu(Config_string.维护10标签_Str, True)
            string_Conversion_A(Config_string.维护10标签_Str, BigConfig_Str, 200)
        End If
    End Sub
    Public Sub WriteZiKu(ByVal DataGridstr As String, Optional ByVal LabelStr As Boolean = False)
        Dim I As Integer = 1
        Dim LL As Integer = 1
        Dim StrZK As String
        For LL = 1 To 22
            '2016-7-7 修复三个面板写入汉字时后面可能跟随空格的情况
            If Len(DataGridstr) < I Then
                StrZK = " "
            Else
                StrZK = Mid(DataGridstr, I, 1)
                I = I + 1
            End If

            ' Only characters that pass both tests are treated as wide: Asc negative or AscW at
            ' least 128, and then AscW at least &HF7 with Asc not &H80. Wide characters take two
            ' slots and may be added to the tables. All other characters fall through to the
            ' lookup below.
            If Asc(StrZK) < 0 Or AscW(StrZK) >= 128 Then
                If Asc(StrZK) = &H80 Or &HF7 > AscW(StrZK) Then
                Else
                    ' A wide character that would start in slot 22 has no room for its second
                    ' byte, so it becomes a space. LL then advances one extra slot for the second
                    ' byte.
                    If LL = 22 Then StrZK = " " 'AC_7000-UI手册
                    LL = LL + 1
                    ' Once the four tables together hold more than 681 characters, the whole
                    ' method stops. No more characters are added, and MenuString stays short for
                    ' this label.
                    If ((Len(ZK.StrWord) + Len(ZK.OtherStrWord) + Len(ZK.OtherStrAsc) + Len(ZK.LabelStrWord)) > 681) Then Exit Sub
                    ' The lookup ignores case (CompareMethod.Text), so a character that differs
                    ' only in case from one already in any table counts as present.
                    If InStr(ZK.StrWord, StrZK, CompareMethod.Text) = 0 And InStr(ZK.OtherStrWord, StrZK, CompareMethod.Text) = 0 And InStr(ZK.OtherStrAsc, StrZK, CompareMethod.Text) = 0 And InStr(ZK.LabelStrWord, StrZK, CompareMethod.Text) = 0 Then '将没有的汉字归类放到1301开始的位置
                        If LabelStr = False Then
                            ZK.OtherStrWord = ZK.OtherStrWord & StrZK
                            ' Each new character is also stored as four hex digits of its UTF-16
                            ' code. Adding 65536 forces a five-digit hex string whose first digit
                            ' is then dropped: &H4E2D becomes 14E2D and then 4E2D, and &H0FFF
                            ' becomes 10FFF and then 0FFF, keeping leading zeros.
                            ZK.OtherStrWordUcode = ZK.OtherStrWordUcode & Mid(Hex(AscW(StrZK) + 65536), 2, 4) '20200120 写字库未保存内容到Flash
                            ZK.ByteNum = ZK.ByteNum & StrZK
                            ZK.ZK_Num_OHZ = ZK.ZK_Num_OHZ + 1
                        Else
                            'CommonString_ACC7200.LabelString只能输入数字和字母
                            If InStr(ZK.LabelStrWord, StrZK, CompareMethod.Text) = 0 Then
                                ' Label characters are checked once more against LabelStrWord
                                ' alone and counted in ZK_Num_Label. Both paths append the new
                                ' character to ByteNum.
                                ZK.LabelStrWord = ZK.LabelStrWord & StrZK
                                ZK.LabelStrWordUcode = ZK.LabelStrWordUcode & Mid(Hex(AscW(StrZK) + 65536), 2, 4) '20200120 写字库未保存内容到Flash
                                ZK.ByteNum = ZK.ByteNum & StrZK
                                ZK.ZK_Num_Label = ZK.ZK_Num_Label + 1
                            End If
                        End If

                        ' Setting WriteChinese makes the next WriteFlashZK rebuild and send the
                        ' glyph block.
                        ZK.WriteChinese = True
                    End If
                End If
            End If
            ' A table character's menu code is 64000 plus its zero-based position in its table
            ' plus the table lengths added in each expression, giving four hex digits such as FA00
            ' for the first StrWord character. A character found in no table, ASCII included, is
            ' written as the hex of its Asc code, such as 41 for A and 20 for a space. This 0xFA00
            ' numbering is the same one used in the register data.
            If LabelStr = False Then
                If InStr(ZK.StrWord, StrZK, CompareMethod.Text) > 0 Then
                    ZK.MenuString = ZK.MenuString & Hex(InStr(ZK.StrWord, StrZK, CompareMethod.Text) + 64000 - 1)
                ElseIf InStr(ZK.OtherStrWord, StrZK, CompareMethod.Text) > 0 Then
                    ZK.MenuString = ZK.MenuString & Hex(InStr(ZK.OtherStrWord, StrZK, CompareMethod.Text) + 64000 + Len(ZK.StrWord) - 1)
                ElseIf InStr(ZK.OtherStrAsc, StrZK, CompareMethod.Text) > 0 Then
                    ZK.MenuString = ZK.MenuString & Hex(InStr(ZK.OtherStrAsc, StrZK, CompareMethod.Text) + 64000 + Len(ZK.StrWord) + Len(ZK.OtherStrAsc) - 1)
                ElseIf InStr(ZK.LabelStrWord, StrZK, CompareMethod.Text) > 0 Then
                    ZK.MenuString = ZK.MenuString & Hex(InStr(ZK.LabelStrWord, StrZK, CompareMethod.Text) + 64000 + Len(ZK.StrWord) + Len(ZK.OtherStrWord) - 1)
                Else
                    ZK.MenuString = ZK.MenuString & Hex(Asc(StrZK))
                End If
            End If

        Next
    End Sub
    ''' <summary>
    ''' Packs a label into ten consecutive IndataValue registers of RWcon starting at N, two bytes
    ''' per register with the first byte in the low half. The label is cut or padded with spaces to
    ''' exactly 20 characters, so it always yields at least 20 bytes. GB0 holds a byte waiting for
    ''' its partner, and GB2 and GB1 hold the current character's one or two bytes. &amp;H1FF marks
    ''' a slot as empty, since no byte can have that value.
    ''' </summary>
    Public Sub string_Conversion_A(ByVal inString As String, ByVal RWcon As BigConfig, ByVal N As UInt16)
        Dim HZ_Count As Int16
        Dim I As Int16
        Dim J As Int16
        Dim GB0 As UInt16 = &H1FF
        Dim GB1 As UInt16 = &H1FF
        Dim GB2 As UInt16 = &H1FF
        Dim Ch1 As String
        Dim function_temp As UInt16 = 0
        inString = Mid(inString & "                     ", 1, 20) '2016-02-04只写入20个字节的汉字ucode，防止D100内部出现其他内容影响换页
        If Len(inString) > 0 Then
            For I = 1 To Len(inString)
                Ch1 = Mid(inString, I, 1)
                ' Characters with AscW of 250 or more, or a negative Asc, are looked up in
                ' StrWord, then OtherStrWord, then LabelStrWord. Each fallback adds the lengths of
                ' the earlier tables, so a result equal to that sum means InStr returned 0 there.
                If AscW(Ch1) >= 250 Or Asc(Ch1) < 0 Then
                    HZ_Count = HZ_Count + 1
                    GB2 = InStr(ZK.StrWord, Ch1, CompareMethod.Text)
                    If GB2 = 0 Then
                        GB2 = InStr(ZK.OtherStrWord, Ch1, CompareMethod.Text) + Len(ZK.StrWord)
                        If GB2 = Len(ZK.StrWord) Then
                            GB2 = InStr(ZK.LabelStrWord, Ch1, CompareMethod.Text) + Len(ZK.StrWord) + Len(ZK.OtherStrWord)
                            If GB2 = Len(ZK.StrWord) + Len(ZK.OtherStrWord) Then GB2 = 0
                        End If
                    End If
                    If GB2 = 0 Then '灌装时，没有找到该汉字，设置为空格
                        GB2 = &H20
                        GB1 = &H20
                    Else
                        ' A 1-based position p becomes k = p − 1, split into lead byte 250 + k \
                        ' 256 and trail byte k Mod 256. For p = 300, k = 299 gives lead 251 and
                        ' trail 43. string_Conversion_B reverses this split.
                        GB2 = GB2 - 1
                        GB1 = GB2 Mod 256
                        GB2 = 250 + GB2 \ 256
                    End If
                Else
                    ' A single-byte character uses only GB2; GB1 stays empty.
                    GB2 = Asc(Ch1)
                    GB1 = &H1FF
                End If
                'GB2低8位，GB1高8位，GB0非高低位，只是结束标志是否为255
                If GB0 = &H1FF Then
                    ' With nothing pending, the current bytes shift down one place: the first
                    ' becomes the pending low byte, and the trail byte, if any, becomes the high
                    ' byte.
                    GB0 = GB2
                    GB2 = GB1
                    GB1 = &H1FF
                End If
                ' A register is stored once its high byte is known. For "AB", A only sets GB0 =
                ' &H41, and B then writes &H4241. For A followed by a table character with k = 5,
                ' the register is &HFA41, and the trail byte 5 carries over in GB0 to become the
                ' low byte of the next register.
                If (GB2 <> &H1FF) Then
                    If function_temp = 9 Then
                        ' In the tenth register a lead byte would leave its trail byte outside the
                        ' label, so a space is stored instead.
                        If (GB2 >= 250) Then GB2 = &H20
                    End If
                    RWcon.ConfigList(N + function_temp).IndataValue = (GB2 << 8) + GB0
                    ' Stopping after the tenth register keeps the writes within N to N + 9, and
                    ' any remaining bytes are discarded. Because the input always yields at least
                    ' 20 bytes, this exit is always reached.
                    If (function_temp >= 9) Then Exit Sub
                    GB0 = GB1
                    GB2 = &H1FF
                    GB1 = &H1FF
                    function_temp = function_temp + 1
                End If
            Next
            If GB0 = &H1FF Then GB0 = &H20
            GB2 = &H20
            GB1 = &H20
            For J = I + HZ_Count To 20 Step 1
                If (J + HZ_Count - 1) Mod 2 = 1 Then
                    RWcon.ConfigList(N + function_temp).IndataValue = (GB2 << 8) + GB0
                    function_temp = function_temp + 1
                    GB0 = &H20
                End If
            Next
        Else '非汉字界面设置为空格2020-2-23  实际上设置成空格不用判断字库是否存在
            For I = 0 To 9 Step 1
                RWcon.ConfigList(N + I).IndataValue = &H2020
            Next
        End If

    End Sub
    '=======================================================================================
    'Description: 字库操作，写入时有52字节限制
    '             
    'Parameters： Addr as byte            ModbusAddress
    '             FunNum as Byte          10为写  9为读  
    '             StartAddr as ULong      起始地址  (程序变量内容)
    '             DataLeng as UInt16      数据长度  
    '             ByteNum  as string      要读、写的内容(Order文件模块配置界面单步操作里传入)
    'Returns      True                    操作成功 
    '             False                   操作失败
    '=======================================================================================
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As UInt16, Optional ByVal ByteNum As String = "0", Optional ByVal startProgressBar As Int32 = -1, Optional ByVal endProgressBar As Int32 = -1) As Boolean
        ' Sends the request as one or more frames and waits for a fixed-length reply after each.
        ' For writes, DataLeng is the length of the hex text in ByteNum, two characters per byte;
        ' for reads, it goes out as the two-byte length field. Com_Hold stays raised for the whole
        ' exchange, and ComData_Err is set to the opposite of the result. A send failure, a serial
        ' timeout, Com_Err or any runtime error jumps to ExitFunc and yields False.
        Dim pgbValue As Int16
        debugPrint("#######字库操作", False)
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKu功能码" & FunNum & "起始地址" & vbTab & StartAddr & "长度" & DataLeng & "内容" & ByteNum, False)
        Dim Chk As Byte() = New Byte(0) {}
        Dim i As UInt16
        Dim msgLengthPerOnce As UInt16
        Dim msgLengthWrite As UInt16
        Dim iCount As UInt16
        Dim OffsetC As UInt16 = 0
        Dim J1, J2 As Byte
        Dim x1 As UInt16
        Dim unCompeletedFlag01 As Boolean '@001
        J1 = 3
        J2 = 3
        iCount = 0
        x1 = DataLeng
        On Error GoTo ExitFunc
        '**********************************************************************

        Com_Hold = True
        '2016-02-01大于写字库函数首先传入namebyte的时候把所有的内容都传入了
        If ComStyle = Common._ComType.USB Then
            ' The chunk size counts hex characters: 104 per frame on USB (52 data bytes) and 52 on
            ' the serial port (26 data bytes).
            msgLengthWrite = 52 * 2
        Else
            msgLengthWrite = 52
        End If
        If startProgressBar <> -1 Then
            ' pgbValue is the number of frames. For a 250-character write on the serial port it is
            ' Ceiling(250 / 52) = 5, so each reply moves the bar a fifth of the way from
            ' startProgressBar to endProgressBar.
            pgbValue = IIf(DataLeng <= msgLengthWrite, 1, Math.Ceiling(DataLeng / msgLengthWrite))
        End If

' Each pass through this label sends one frame; the end of the method jumps back here while data
' remains.
SendAndReceiveMsg:
        If ComStyle = Common._ComType.USB Then
            '2016-01-25,网络通讯协议中Addr从1开始，USB通讯格式Addr从0开始
            If YzCode = 255 Then YzCode = 0
            ' On USB the address byte is a sequence number that cycles from 1 to 255 and is kept
            ' in YzCode across calls.
            YzCode = YzCode + 1
            Addr = YzCode
        Else
        End If

        If DataLeng > msgLengthWrite Then
            msgLengthPerOnce = msgLengthWrite
        Else
            msgLengthPerOnce = DataLeng
        End If
        unCompeletedFlag01 = False
        '2013-8-26 单步操作可能会把todebug传入SetPara，此处控制
        If Com_Err Then GoTo ExitFunc

        ' A read request is ten bytes: address, function code, the 32-bit start address high byte
        ' first, the two-byte length high byte first, and the CRC low byte first. Calc_CRC
        ' accumulates into the shared CRCH and CRCL, which must be reset to 255 before each frame.
        If FunNum = 9 Then '读字库
            ReDim Chk(9)
            Chk(0) = Addr
            Chk(1) = FunNum
            Chk(2) = CByte(StartAddr >> 24)
            Chk(3) = CByte((StartAddr >> 16) And 255)
            Chk(4) = CByte((StartAddr >> 8) And 255)
            Chk(5) = CByte(StartAddr And 255)
            Chk(6) = CByte(msgLengthPerOnce >> 8)
            Chk(7) = CByte(msgLengthPerOnce And 255)

            CRCH = 255
            CRCL = 255
            For i = 0 To 7
                Calc_CRC(Chk(i))
            Next i
            Chk(8) = CRCL
            Chk(9) = CRCH
        ElseIf FunNum = 10 Then '写字库
            ' A write frame holds seven header bytes, n/2 data bytes and two CRC bytes, where n is
            ' the chunk's hex length. The address advances by iCount/2 bytes per chunk, so the
            ' second 52-character serial chunk of a write to &H8004000 goes to &H8004000 + 26.
            ReDim Chk(7 + msgLengthPerOnce / 2 + 1)
            Chk(0) = Addr
            Chk(1) = FunNum
            Chk(2) = CByte((StartAddr + iCount / 2) >> 24)
            Chk(3) = CByte(((StartAddr + iCount / 2) >> 16) And 255)
            Chk(4) = CByte(((StartAddr + iCount / 2) >> 8) And 255)
            Chk(5) = CByte((StartAddr + iCount / 2) And 255)
            Chk(6) = CByte(msgLengthPerOnce / 2)

            If msgLengthPerOnce = 0 Then
                Chk(7) = CByte("&h" & ByteNum.Substring(2 * iCount, 2))
            Else
                If msgLengthPerOnce / 2 >= 1 Then
                    ' i是数组下标，传感器内容7---62
                    For i = 0 To msgLengthPerOnce / 2 - 1
                        ' Data bytes are parsed from consecutive hex pairs of ByteNum starting at
                        ' character iCount. In that second chunk, i = 0 reads characters 52 and
                        ' 53.
                        Chk(7 + i) = CByte("&h" & ByteNum.Substring(2 * i + iCount, 2))
                    Next i
                End If
            End If
            CRCH = 255
            CRCL = 255
            ' The CRC covers indexes 0 to 6 + n/2, the header and data, and is stored right after
            ' them.
            For i = 0 To 6 + msgLengthPerOnce / 2
                Calc_CRC(Chk(i))
            Next i
            Chk(7 + msgLengthPerOnce / 2) = CRCL
            Chk(8 + msgLengthPerOnce / 2) = CRCH
        End If
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKu" & IIf(USB_Com, "USB", "COM") & "发送数据" & vbTab & ByteArray2HexString(Chk), False)

        If ComStyle = Common._ComType.USB Then
            If USB_HID_ACC7200.WriteReport(Chk) = 0 Then
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKuUSB发送数据失败", False)
                GoTo ExitFunc
            End If
        Else
            ' The serial buffers are emptied before sending, so that bytes left over from an
            ' earlier exchange are not counted as this reply.
            COM.WriteTimeout = 2000
            COM.ReadTimeout = 2000
            COM.DiscardOutBuffer()
            COM.DiscardInBuffer()
            COM.Write(Chk, 0, Chk.Length)
        End If

        ' The reply is expected to be ten bytes for reads and nine for writes; the last ReDim
        ' replaces the earlier ones.
        ReDim Chk(9)
        If FunNum = 10 Then
            ReDim Chk(7 + msgLengthPerOnce + 1)
            ReDim Chk(8)
        End If
        ' Both waits spin until Tmr_Rxd_Flag turns True, which this loop only reads, while
        ' Application.DoEvents keeps the interface responsive. The USB timer interval is 300 ms
        ' and the serial one 1000 ms.
        If ComStyle = Common._ComType.USB Then
            Tmr_Rxd_Flag = False
            Tmr_Rxd.Interval = 300
            Tmr_Rxd.Enabled = True
            While Tmr_Rxd_Flag = False
                If USB_HID_ACC7200.ReadReport(Chk) Then
                    Exit While
                End If
                If Tmr_Rxd_Flag Then Exit While
                Application.DoEvents()
            End While
            Tmr_Rxd.Enabled = False
        Else
            Tmr_Rxd_Flag = False
            Tmr_Rxd.Interval = 1000
            Tmr_Rxd.Enabled = True
            While (Tmr_Rxd_Flag = False)
                ' The serial reply counts only when exactly the expected number of bytes is
                ' buffered. Any other count at the timeout ends the call as a failure.
                If COM.BytesToRead = Chk.Length Then
                    Exit While
                End If
                Application.DoEvents()
            End While
            Tmr_Rxd.Enabled = False
            If COM.BytesToRead = Chk.Length Then
                COM.Read(Chk, 0, Chk.Length)
                COM.DiscardInBuffer()
            Else
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "数据失败Com口没有回数据", False)
                GoTo ExitFunc
            End If

            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKu" & "收到数据" & vbTab & ByteArray2HexString(Chk), False)
        End If

        If startProgressBar <> -1 Then
            ProgressBar.Value = startProgressBar + Math.Floor(((iCount \ msgLengthWrite + 1) * (endProgressBar - startProgressBar)) / pgbValue)
        End If

        ' While data remains, the offset and the remaining length move by one full chunk and the
        ' next frame is sent. The last, possibly shorter chunk sets the success flag.
        If DataLeng > msgLengthWrite Then
            iCount = iCount + msgLengthWrite
            DataLeng = DataLeng - msgLengthWrite
            GoTo SendAndReceiveMsg
        End If
        unCompeletedFlag01 = True

ExitFunc:
        If unCompeletedFlag01 = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        ReadWriteZiKu = unCompeletedFlag01
    End Function

    ''' <summary>
    ''' Issues two function-9 requests at &amp;H8004000 with length fields 0 and 1, which its log
    ''' lines describe as unlock and erase; WriteFlashZK writes the glyph block to the same address.
    ''' A failure in either request sets WorkNum to 0 and skips showing the progress bar.
    ''' </summary>
    Public Sub ClrFlashZK()
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ClrFlashZK解锁Chinese_Addr &H8004000  ", False)
        If ReadWriteZiKu(ModAddr, 9, &H8004000, 0) = False Then
            WorkNum = 0
            Exit Sub
        End If
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ClrFlashZK擦除Chinese_Addr &H8004000  ", False)
        If ReadWriteZiKu(ModAddr, 9, &H8004000, 1) = False Then
            WorkNum = 0
            Exit Sub
        End If
        ProgressBar.Visible = True
    End Sub

    ''' <summary>
    ''' When WriteChinese is set, rebuilds ZK.ByteNum from the glyph bitmaps of StrWord,
    ''' OtherStrWord and LabelStrWord, in the same order the 64000-based codes count them, so glyph
    ''' k belongs to code 64000 + k. Each glyph is 48 hex characters, so 10 characters make 480 and
    ''' Ceiling(480 / 52) = 10 serial frames. Otherwise, if WriteOther is set, the current ByteNum
    ''' goes to &amp;H803E800. Each write is followed by a function-9 request with length field 2.
    ''' On failure, WorkNum becomes 0 and ByteNum is left as it is.
    ''' </summary>
    Public Sub WriteFlashZK(Optional ByVal startProgressBar As Int32 = -1, Optional ByVal endProgressBar As Int32 = -1)
        Dim i As UInt16
        Dim J As UInt16
        Dim k As UInt16
        Dim L As UInt16
        If ZK.WriteChinese = True Then
            ZK.ByteNum = ""
            For i = 1 To Len(ZK.StrWord)
                ZK.ByteNum = ZK.ByteNum & GetZiku(AscW(Mid(ZK.StrWord, i, 1)))
            Next i

            For i = 1 To Len(ZK.OtherStrWord)
                ZK.ByteNum = ZK.ByteNum & GetZiku(AscW(Mid(ZK.OtherStrWord, i, 1)))
            Next i
            For i = 1 To Len(ZK.LabelStrWord)
                ZK.ByteNum = ZK.ByteNum & GetZiku(AscW(Mid(ZK.LabelStrWord, i, 1)))
            Next i
            ' WritingZK is True only while the glyph block is being sent, and it is cleared on
            ' failure too.
            ZK.WritingZK = True
            If ReadWriteZiKu(ModAddr, 10, &H8004000, Len(ZK.ByteNum), ZK.ByteNum, startProgressBar, endProgressBar) = False Then
                MsgBox(Info(ParaSet_ACC7200.info_Text.写入数据失败), MsgBoxStyle.Information, ModName)
                ZK.WriteChineseFail = True
                ZK.WritingZK = False
                WorkNum = 0
                Exit Sub
            End If
            ZK.WritingZK = False
            If ReadWriteZiKu(ModAddr, 9, &H8004000, 2) = False Then
                WorkNum = 0
                Exit Sub
            End If
        ElseIf ZK.WriteOther = True Then
            If ReadWriteZiKu(ModAddr, 10, &H803E800, Len(ZK.ByteNum), ZK.ByteNum, startProgressBar, endProgressBar) = False Then
                MsgBox(Info(ParaSet_ACC7200.info_Text.写入数据失败), MsgBoxStyle.Information, ModName)
                WorkNum = 0
                Exit Sub
            End If
            If ReadWriteZiKu(ModAddr, 9, &H803E800, 2) = False Then
                WorkNum = 0
                Exit Sub
            End If
        End If
        ZK.ByteNum = ""
    End Sub
    ''' <summary>
    ''' Writes the table sizes and UTF-16 codes from address 20000 onward. The header is three
    ''' four-digit hex counts, the lengths of OtherStrWord, OtherStrAsc and LabelStrWord, written at
    ''' 20002. For counts 3, 0 and 5 it is 000300000005, six bytes filling 20002 to 20007. The code
    ''' list follows at 20008. With WStrWordUcodeFlag set, the StrWord codes are included first;
    ''' otherwise they are skipped by starting Len(StrWord)·2 bytes later, since each code takes two
    ''' bytes.
    ''' </summary>
    Public Sub WriteUcode(Optional ByVal startProgressBar As Int32 = -1, Optional ByVal endProgressBar As Int32 = -1)
        Dim Uj As UInt16
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "StrWordWriteUcode: " & ZK.StrWord.Length & vbTab & ZK.StrWord, False)
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "LabelStrWordWriteUcode: " & ZK.LabelStrWord.Length & vbTab & ZK.LabelStrWord, False)
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "OtherStrWordWriteUcode: " & ZK.OtherStrWord.Length & vbTab & ZK.OtherStrWord, False)
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "OtherStrAscWriteUcode: " & ZK.OtherStrAsc.Length & vbTab & ZK.OtherStrAsc, False)
        ZK.ByteNum = Mid(Hex(Len(ZK.OtherStrWord) + 65536), 2, 4) & Mid(Hex(Len(ZK.OtherStrAsc) + 65536), 2, 4) & Mid(Hex(Len(ZK.LabelStrWord) + 65536), 2, 4)

        If ZK.WStrWordUcodeFlag Then
            Uj = 2
            ' With WStrWordUcodeFlag set, ReadWriteData is called with the StrWord length before
            ' the header is sent.
            ReadWriteData(0, 6, 20000, Len(ZK.StrWord), 0, -1, 100)
        Else
            Uj = 2
        End If
        If ReadWriteZiKu(ModAddr, 10, 20000 + Uj, Len(ZK.ByteNum), ZK.ByteNum) = False Then
            MsgBox(Info(ParaSet_ACC7200.info_Text.写入数据失败), MsgBoxStyle.Information, ModName)
            WorkNum = 0
            Exit Sub
        End If
        If ZK.WStrWordUcodeFlag Then
            ZK.ByteNum = ZK.StrWordUcode & ZK.OtherStrWordUcode & ZK.LabelStrWordUcode
            Uj = 8
        Else
            ZK.ByteNum = ZK.OtherStrWordUcode & ZK.LabelStrWordUcode
            Uj = Len(ZK.StrWord) * 2 + 8
        End If
        '@001         
        If Len(ZK.ByteNum) > 0 Then
            If ReadWriteZiKu(ModAddr, 10, 20000 + Uj, Len(ZK.ByteNum), ZK.ByteNum) = False Then
                MsgBox(Info(ParaSet_ACC7200.info_Text.写入数据失败), MsgBoxStyle.Information, ModName)
                WorkNum = 0
                Exit Sub
            End If
        End If
        ZK.WStrWordUcodeFlag = False
        ComCmd.ReadUcode = True
    End Sub

    ''' <summary>
    ''' Sends ZK.MenuString, the hex menu codes collected by WriteZiKu, to &amp;H800C000. First come
    ''' two function-9 requests with length fields 0 and 1, the same pair ClrFlashZK issues for the
    ''' glyph area, then the write itself. The progress bar reads 50 after the second request and
    ''' 100 at the end. The completion message appears only while WritingLang is set. Any failure
    ''' sets WorkNum to 0 and returns before ByteNum is cleared.
    ''' </summary>
    Public Sub WriteFlashString(Optional ByVal startProgressBar As Int32 = -1, Optional ByVal endProgressBar As Int32 = -1)
        ProgressBar.Visible = True
        Dim ByteNumCounter As Integer
        ByteNumCounter = Len(ZK.ByteNum) / 2 / 2048
        '先擦除2K字符串，再写入20条字符串
        ZK.ByteNum = ZK.MenuString
        If ReadWriteZiKu(ModAddr, 9, &H800C000, 0) = False Then
            WorkNum = 0
            Exit Sub
        End If
        If ReadWriteZiKu(ModAddr, 9, &H800C000, 1) = False Then
            WorkNum = 0
            Exit Sub
        Else
            ProgressBar.Value = 50
        End If
        If ReadWriteZiKu(ModAddr, 10, &H800C000, Len(ZK.ByteNum), ZK.ByteNum, startProgressBar, endProgressBar) = False Then
            MsgBox(Info(ParaSet_ACC7200.info_Text.写入数据失败), MsgBoxStyle.Information, ModName)
            WorkNum = 0
            Exit Sub
        End If
        ProgressBar.Value = 100
        ProgressBar.Visible = False
        If ZK.WritingLang Then
            ProgressBar.Value = 100
            MsgBox(Info(ParaSet_ACC7200.info_Text.模块配置写入完成), MsgBoxStyle.Information, ModName)
            ZK.WritingLang = False
        End If
        ZK.WritingLang = False
        ZK.ByteNum = ""
    End Sub

    ''' <summary>
    ''' Returns one character's glyph as 48 hex digits (24 bytes) read from a font file next to the
    ''' executable. Codes below &amp;H3000 return all zeros without opening a file. Hangul syllables
    ''' &amp;HAC00 to &amp;HD7AF come from hzk12f-AC00-D7AF.dat unchanged; every other code comes
    ''' from hzk12f.dat and has its bytes regrouped. Each glyph sits at offset (code − base)·24, so
    ''' &amp;H4E00 in the main file starts at (&amp;H4E00 − &amp;H3000)·24 = 7680·24 = 184320.
    ''' </summary>
    Public Function GetZiku(ByVal StrUcode As UInt16) As String     '根据汉字船的Unicode码，在字库中依次读取32个字节，同时将汉字字符串转换成Ucode编码格式
        Dim Unicodeword As UInt16
        Dim GB2312 As UInteger
        Dim StrGB2312 As String
        Dim FS_Zk As System.IO.FileStream
        ' This local array shadows the shared ZK used by the other methods, so inside this
        ' function ZK holds the font file's bytes.
        Dim ZK() As Byte
        Dim ZK16() As Byte
        Dim Zifu As String
        Dim TempStr As New System.Text.StringBuilder
        Dim outStr(47) As String
        Dim inStr(47) As String
        Dim inData(23) As Byte
        Dim j As Integer = 0
        Dim FontFile As String
        Dim lenth As Long
        Dim LowWord, HighWord As Byte
        Dim DBCS_flag As Boolean = False
        '00.65280 0.19968,0.20384,0.25595
        HighWord = ((StrUcode And &HFF00) / &H100) And &HFF
        LowWord = (StrUcode And &HFF)

        If StrUcode < &H3000 Then
            Return "000000000000000000000000000000000000000000000000"
        ElseIf (StrUcode >= &HAC00 And StrUcode <= &HD7AF) Then  '韩文
            FontFile = Application.StartupPath & "\hzk12f-AC00-D7AF.dat"
            GB2312 = (StrUcode - &HAC00) * 24
            DBCS_flag = True
        Else
            GB2312 = (StrUcode - &H3000) * 24
            FontFile = Application.StartupPath & "\hzk12f.dat"
            DBCS_flag = False
        End If

        If System.IO.File.Exists(FontFile) Then
            ' The whole font file is read on every call. An offset at or past its length returns
            ' zeros, and a missing file shows a message and also returns zeros.
            FS_Zk = New System.IO.FileStream(FontFile, IO.FileMode.Open, IO.FileAccess.Read)
            lenth = FS_Zk.Length
            ReDim ZK(lenth - 1)
            FS_Zk.Read(ZK, 0, ZK.Length)
            FS_Zk.Close()
            If GB2312 >= ZK.Length Then Return "000000000000000000000000000000000000000000000000"
        Else
            MsgBox(Info(ParaSet_ACC7200.info_Text.缺少字库文件_请与厂家联系), MsgBoxStyle.Information, ModName)
            Return "000000000000000000000000000000000000000000000000"
        End If
        ReDim ZK16(23)
        j = 0

        For j = 0 To 23
            inData(j) = ZK(GB2312 + j)
        Next
        ' Hangul glyphs are emitted in file order, each byte as two hex digits.
        If DBCS_flag Then
            For j = 0 To 23
                If Len(Hex(inData(j))) = 1 Then
                    TempStr.Append("0" & Hex(inData(j)))
                ElseIf Len(Hex(inData(j))) = 2 Then
                    TempStr.Append(Hex(inData(j)))
                End If
            Next
        Else
            ' Output bytes 0 to 7 each take bit 7 − j from the even input bytes 10, 8, 6, 4, 2 and
            ' 0 in that order, so byte 10's bit ends up highest. The final ·4 moves the six
            ' collected bits up to bits 7 to 2.
            For j = 0 To 7
                ZK16(j) = 0
                '前4个字节
                For K1 = 0 To 5
                    ZK16(j) = ZK16(j) * 2 + ((inData((5 - K1) * 2) And (2 ^ (7 - j))) / (2 ^ (7 - j)))
                Next K1
                ZK16(j) = ZK16(j) * 4
            Next
            ' Output bytes 8 to 11 do the same with bits 7 to 4 of the odd input bytes 11, 9, 7,
            ' 5, 3 and 1.
            For j = 8 To 11
                ZK16(j) = 0
                '前4个字节
                For K1 = 0 To 5
                    ZK16(j) = ZK16(j) * 2 + ((inData((5 - K1) * 2 + 1) And (2 ^ (15 - j))) / (2 ^ (15 - j)))
                Next K1
                ZK16(j) = ZK16(j) * 4
            Next
            ' Output bytes 12 to 19 take bits 7 to 0 of the even bytes 22 down to 12, and output
            ' bytes 20 to 23 take bits 7 to 4 of the odd bytes 23 down to 13. These six bits stay
            ' in bits 5 to 0, with no ·4 shift.
            For j = 12 To 19
                ZK16(j) = 0
                '前4个字节
                For K1 = 0 To 5
                    ZK16(j) = ZK16(j) * 2 + ((inData((3 - K1) * 2 + 16) And (2 ^ (19 - j))) / (2 ^ (19 - j)))
                Next K1
            Next

            For j = 20 To 23
                ZK16(j) = 0
                '前4个字节
                For K1 = 0 To 5
                    ZK16(j) = ZK16(j) * 2 + ((inData((3 - K1) * 2 + 17) And (2 ^ (27 - j))) / (2 ^ (27 - j)))
                Next K1
            Next

            For j = 0 To 23 '将汉字字符串转换成Ucode编码格式，即合并低下排列的0、8、16和1、9、17为3、11、19...
                ' Hex gives a single digit for values below 16, so a leading 0 keeps every byte at
                ' two digits.
                If Len(Hex(ZK16(j))) = 1 Then
                    TempStr.Append("0" & Hex(ZK16(j)))
                ElseIf Len(Hex(ZK16(j))) = 2 Then
                    TempStr.Append(Hex(ZK16(j)))
                End If
            Next
        End If
        debugPrint(StrUcode & "    " & TempStr.ToString & IIf(DBCS_flag, "韩文################", ""), False)
        Return TempStr.ToString
    End Function

End Module
