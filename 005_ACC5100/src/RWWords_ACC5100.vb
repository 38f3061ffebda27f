' Moves the module's configuration strings between the Config_string and Monitor_string sets and
' the 16-bit words of the BigConfig tables, and writes to the device the character data those
' strings need. Reading takes 20 words from fixed offsets per string. Writing first registers each
' non-ASCII character in ZK.StrWord, OtherStrWord or LabelStrWord (WriteZiKu). It then packs the
' string into words where such a character is a lead byte of &HFA or more plus an index byte
' (string_Conversion_A), which string_Conversion_B unpacks. The flash routines send glyph data
' from GetZiku, then the code lists and counts, then the hex MenuString, all through
' ReadWriteZiKu, which splits each transfer into CRC-checked frames. Each failed ReadWriteZiKu
' call in those routines sets WorkNum to 0 and ends that routine.
Imports NorleNix.Com
Imports NorleNix.Common
Imports NorleNix.Language

Module RWWords_ACC5100
    ''' <summary>
    ''' Fills Config_string from the BigConfig tables, passing False as the last stringFromConfig
    ''' argument where Get_Monitor_string passes True. The _Other strings are read only when
    ''' MonitorVersion is 17 or higher, so on older monitors they keep whatever they held before.
    ''' </summary>
    Public Sub Get_Config_string()
        ' The sensor strings start 54 words apart (258, 312 … 528). Set_Config_string_Position
        ' encodes into the same offsets, so a change here must be made there too.
        Config_string.传感器5字符串 = stringFromConfig(BigConfig_Sensor, 258, 20, False)
        Config_string.传感器6字符串 = stringFromConfig(BigConfig_Sensor, 312, 20, False)
        Config_string.传感器7字符串 = stringFromConfig(BigConfig_Sensor, 366, 20, False)
        Config_string.传感器8字符串 = stringFromConfig(BigConfig_Sensor, 420, 20, False)
        Config_string.传感器9字符串 = stringFromConfig(BigConfig_Sensor, 474, 20, False)
        Config_string.传感器10字符串 = stringFromConfig(BigConfig_Sensor, 528, 20, False)

        ' Input-port strings are 26 words apart and 维护 labels 33 apart; both match the offsets in
        ' Set_Config_string_Position.
        Config_string.开关量输入口1显示字符串 = stringFromConfig(BigConfig_Input, 6, 20, False)
        Config_string.开关量输入口2显示字符串 = stringFromConfig(BigConfig_Input, 32, 20, False)
        Config_string.开关量输入口3显示字符串 = stringFromConfig(BigConfig_Input, 58, 20, False)
        Config_string.开关量输入口4显示字符串 = stringFromConfig(BigConfig_Input, 84, 20, False)
        Config_string.开关量输入口5显示字符串 = stringFromConfig(BigConfig_Input, 110, 20, False)

        Config_string.维护1标签 = stringFromConfig(BigConfig_Maintain, 13, 20, False)
        Config_string.维护2标签 = stringFromConfig(BigConfig_Maintain, 46, 20, False)
        Config_string.维护3标签 = stringFromConfig(BigConfig_Maintain, 79, 20, False)
        Config_string.维护4标签 = stringFromConfig(BigConfig_Maintain, 112, 20, False)
        Config_string.维护5标签 = stringFromConfig(BigConfig_Maintain, 145, 20, False)
        Config_string.维护6标签 = stringFromConfig(BigConfig_Maintain, 178, 20, False)
        Config_string.维护7标签 = stringFromConfig(BigConfig_Maintain, 211, 20, False)
        Config_string.维护8标签 = stringFromConfig(BigConfig_Maintain, 244, 20, False)
        Config_string.维护9标签 = stringFromConfig(BigConfig_Maintain, 277, 20, False)
        Config_string.维护10标签 = stringFromConfig(BigConfig_Maintain, 310, 20, False)

        ' 控制器描述 lives at word 14 of BigConfig_Module, and its _Other copy at word 0 of
        ' BigConfig_OtherString.
        Config_string.控制器描述 = stringFromConfig(BigConfig_Module, 14, 20, False)
        If MonitorVersion >= 17 Then
            ' BigConfig_OtherString packs the _Other strings in 20-word slots: 0 holds 控制器描述,
            ' 20–120 hold 传感器5–10, 140–220 hold 开关量输入口1–5 and 240–280 hold 维护8–10. A 20-word read
            ' therefore ends exactly where the next slot begins.
            Config_string.传感器5字符串_Other = stringFromConfig(BigConfig_OtherString, 20, 20, False)
            Config_string.传感器6字符串_Other = stringFromConfig(BigConfig_OtherString, 40, 20, False)
            Config_string.传感器7字符串_Other = stringFromConfig(BigConfig_OtherString, 60, 20, False)
            Config_string.传感器8字符串_Other = stringFromConfig(BigConfig_OtherString, 80, 20, False)
            Config_string.传感器9字符串_Other = stringFromConfig(BigConfig_OtherString, 100, 20, False)
            Config_string.传感器10字符串_Other = stringFromConfig(BigConfig_OtherString, 120, 20, False)

            Config_string.开关量输入口1显示字符串_Other = stringFromConfig(BigConfig_OtherString, 140, 20, False)
            Config_string.开关量输入口2显示字符串_Other = stringFromConfig(BigConfig_OtherString, 160, 20, False)
            Config_string.开关量输入口3显示字符串_Other = stringFromConfig(BigConfig_OtherString, 180, 20, False)
            Config_string.开关量输入口4显示字符串_Other = stringFromConfig(BigConfig_OtherString, 200, 20, False)
            Config_string.开关量输入口5显示字符串_Other = stringFromConfig(BigConfig_OtherString, 220, 20, False)

            Config_string.维护8标签_Other = stringFromConfig(BigConfig_OtherString, 240, 20, False)
            Config_string.维护9标签_Other = stringFromConfig(BigConfig_OtherString, 260, 20, False)
            Config_string.维护10标签_Other = stringFromConfig(BigConfig_OtherString, 280, 20, False)

            Config_string.控制器描述_Other = stringFromConfig(BigConfig_OtherString, 0, 20, False)

        End If
    End Sub

    ''' <summary>
    ''' Does the same table reads as Get_Config_string, but into Monitor_string and with True as the
    ''' last argument. 控制器描述 is not read here. setMonitorString depends on the _Other values filled
    ''' here, so this must run before it.
    ''' </summary>
    Public Sub Get_Monitor_string()
        Monitor_string.传感器5字符串 = stringFromConfig(BigConfig_Sensor, 258, 20, True)
        Monitor_string.传感器6字符串 = stringFromConfig(BigConfig_Sensor, 312, 20, True)
        Monitor_string.传感器7字符串 = stringFromConfig(BigConfig_Sensor, 366, 20, True)
        Monitor_string.传感器8字符串 = stringFromConfig(BigConfig_Sensor, 420, 20, True)
        Monitor_string.传感器9字符串 = stringFromConfig(BigConfig_Sensor, 474, 20, True)
        Monitor_string.传感器10字符串 = stringFromConfig(BigConfig_Sensor, 528, 20, True)

        Monitor_string.开关量输入口1显示字符串 = stringFromConfig(BigConfig_Input, 6, 20, True)
        Monitor_string.开关量输入口2显示字符串 = stringFromConfig(BigConfig_Input, 32, 20, True)
        Monitor_string.开关量输入口3显示字符串 = stringFromConfig(BigConfig_Input, 58, 20, True)
        Monitor_string.开关量输入口4显示字符串 = stringFromConfig(BigConfig_Input, 84, 20, True)
        Monitor_string.开关量输入口5显示字符串 = stringFromConfig(BigConfig_Input, 110, 20, True)

        Monitor_string.维护1标签 = stringFromConfig(BigConfig_Maintain, 13, 20, True)
        Monitor_string.维护2标签 = stringFromConfig(BigConfig_Maintain, 46, 20, True)
        Monitor_string.维护3标签 = stringFromConfig(BigConfig_Maintain, 79, 20, True)
        Monitor_string.维护4标签 = stringFromConfig(BigConfig_Maintain, 112, 20, True)
        Monitor_string.维护5标签 = stringFromConfig(BigConfig_Maintain, 145, 20, True)
        Monitor_string.维护6标签 = stringFromConfig(BigConfig_Maintain, 178, 20, True)
        Monitor_string.维护7标签 = stringFromConfig(BigConfig_Maintain, 211, 20, True)
        Monitor_string.维护8标签 = stringFromConfig(BigConfig_Maintain, 244, 20, True)
        Monitor_string.维护9标签 = stringFromConfig(BigConfig_Maintain, 277, 20, True)
        Monitor_string.维护10标签 = stringFromConfig(BigConfig_Maintain, 310, 20, True)

        If MonitorVersion >= 17 Then
            Monitor_string.传感器5字符串_Other = stringFromConfig(BigConfig_OtherString, 20, 20, True)
            Monitor_string.传感器6字符串_Other = stringFromConfig(BigConfig_OtherString, 40, 20, True)
            Monitor_string.传感器7字符串_Other = stringFromConfig(BigConfig_OtherString, 60, 20, True)
            Monitor_string.传感器8字符串_Other = stringFromConfig(BigConfig_OtherString, 80, 20, True)
            Monitor_string.传感器9字符串_Other = stringFromConfig(BigConfig_OtherString, 100, 20, True)
            Monitor_string.传感器10字符串_Other = stringFromConfig(BigConfig_OtherString, 120, 20, True)


            Monitor_string.开关量输入口1显示字符串_Other = stringFromConfig(BigConfig_OtherString, 140, 20, True)
            Monitor_string.开关量输入口2显示字符串_Other = stringFromConfig(BigConfig_OtherString, 160, 20, True)
            Monitor_string.开关量输入口3显示字符串_Other = stringFromConfig(BigConfig_OtherString, 180, 20, True)
            Monitor_string.开关量输入口4显示字符串_Other = stringFromConfig(BigConfig_OtherString, 200, 20, True)
            Monitor_string.开关量输入口5显示字符串_Other = stringFromConfig(BigConfig_OtherString, 220, 20, True)


            Monitor_string.维护8标签_Other = stringFromConfig(BigConfig_OtherString, 240, 20, True)
            Monitor_string.维护9标签_Other = stringFromConfig(BigConfig_OtherString, 260, 20, True)
            Monitor_string.维护10标签_Other = stringFromConfig(BigConfig_OtherString, 280, 20, True)

        End If
    End Sub

    ''' <summary>
    ''' Chooses per field which Monitor_string text is kept. When
    ''' BigConfig_Module.ConfigList(2).ModValue is non-zero and MonitorVersion is 17 or more, a
    ''' non-empty _Other string replaces the primary one; otherwise the primary stays. Only 传感器5–10,
    ''' 开关量输入口1–5 and 维护8–10 have _Other counterparts, so 维护1–7 are never changed here.
    ''' </summary>
    Public Sub setMonitorString()
        ' An error flag left by an earlier transfer skips the choice entirely and leaves
        ' Monitor_string as it was.
        If ComData_Err Or Com_Err Then Exit Sub

        ' VB's And evaluates both sides, and both conditions must hold. Each _Other field must
        ' hold a string, not Nothing, because .Length is read on it.
        If BigConfig_Module.ConfigList(2).ModValue <> 0 And MonitorVersion >= 17 Then
            ' IIf evaluates both branches and returns Object, which is assigned back to a String.
            ' Example: an _Other of "" keeps the primary, while "P1" replaces it. The replacement
            ' overwrites the primary, so a second call cannot bring it back until
            ' Get_Monitor_string runs again.
            Monitor_string.传感器5字符串 = IIf(Monitor_string.传感器5字符串_Other.Length > 0, Monitor_string.传感器5字符串_Other, Monitor_string.传感器5字符串)
            Monitor_string.传感器6字符串 = IIf(Monitor_string.传感器6字符串_Other.Length > 0, Monitor_string.传感器6字符串_Other, Monitor_string.传感器6字符串)
            Monitor_string.传感器7字符串 = IIf(Monitor_string.传感器7字符串_Other.Length > 0, Monitor_string.传感器7字符串_Other, Monitor_string.传感器7字符串)
            Monitor_string.传感器8字符串 = IIf(Monitor_string.传感器8字符串_Other.Length > 0, Monitor_string.传感器8字符串_Other, Monitor_string.传感器8字符串)
            Monitor_string.传感器9字符串 = IIf(Monitor_string.传感器9字符串_Other.Length > 0, Monitor_string.传感器9字符串_Other, Monitor_string.传感器9字符串)
            Monitor_string.传感器10字符串 = IIf(Monitor_string.传感器10字符串_Other.Length > 0, Monitor_string.传感器10字符串_Other, Monitor_string.传感器10字符串)

            Monitor_string.开关量输入口1显示字符串 = IIf(Monitor_string.开关量输入口1显示字符串_Other.Length > 0, Monitor_string.开关量输入口1显示字符串_Other, Monitor_string.开关量输入口1显示字符串)
            Monitor_string.开关量输入口2显示字符串 = IIf(Monitor_string.开关量输入口2显示字符串_Other.Length > 0, Monitor_string.开关量输入口2显示字符串_Other, Monitor_string.开关量输入口2显示字符串)
            Monitor_string.开关量输入口3显示字符串 = IIf(Monitor_string.开关量输入口3显示字符串_Other.Length > 0, Monitor_string.开关量输入口3显示字符串_Other, Monitor_string.开关量输入口3显示字符串)
            Monitor_string.开关量输入口4显示字符串 = IIf(Monitor_string.开关量输入口4显示字符串_Other.Length > 0, Monitor_string.开关量输入口4显示字符串_Other, Monitor_string.开关量输入口4显示字符串)
            Monitor_string.开关量输入口5显示字符串 = IIf(Monitor_string.开关量输入口5显示字符串_Other.Length > 0, Monitor_string.开关量输入口5显示字符串_Other, Monitor_string.开关量输入口5显示字符串)


            Monitor_string.维护8标签 = IIf(Monitor_string.维护8标签_Other.Length > 0, Monitor_string.维护8标签_Other, Monitor_string.维护8标签)
            Monitor_string.维护9标签 = IIf(Monitor_string.维护9标签_Other.Length > 0, Monitor_string.维护9标签_Other, Monitor_string.维护9标签)
            Monitor_string.维护10标签 = IIf(Monitor_string.维护10标签_Other.Length > 0, Monitor_string.维护10标签_Other, Monitor_string.维护10标签)
        Else
            Monitor_string.传感器5字符串 = Monitor_string.传感器5字符串
            Monitor_string.传感器6字符串 = Monitor_string.传感器6字符串
            Monitor_string.传感器7字符串 = Monitor_string.传感器7字符串
            Monitor_string.传感器8字符串 = Monitor_string.传感器8字符串
            Monitor_string.传感器9字符串 = Monitor_string.传感器9字符串
            Monitor_string.传感器10字符串 = Monitor_string.传感器10字符串

            Monitor_string.开关量输入口1显示字符串 = Monitor_string.开关量输入口1显示字符串
            Monitor_string.开关量输入口2显示字符串 = Monitor_string.开关量输入口2显示字符串
            Monitor_string.开关量输入口3显示字符串 = Monitor_string.开关量输入口3显示字符串
            Monitor_string.开关量输入口4显示字符串 = Monitor_string.开关量输入口4显示字符串
            Monitor_string.开关量输入口5显示字符串 = Monitor_string.开关量输入口5显示字符串

            Monitor_string.维护8标签 = Monitor_string.维护8标签
            Monitor_string.维护9标签 = Monitor_string.维护9标签
            Monitor_string.维护10标签 = Monitor_string.维护10标签
        End If
    End Sub

    '根据Unicode构造可以用于H编码的字符串,与其互逆
    'ACC5100时才用到
    '移位函数
    Public Function string_Conversion_B(RWcon As BigConfig, N As Short, Optional ByVal FromIndataValue As Boolean = False) As String

        ' VValue walks the 20 words from N. less carries a lead byte (250 or more) found in the
        ' second half of one word so it can be joined with the first byte of the next word. It
        ' starts at 0 and is reset only when a word ends in an ordinary byte.
        Dim VValue As Byte
        Dim Upper As UShort
        Dim less As UShort
        Dim tmp1 As UShort
        string_Conversion_B = ""
        VValue = 0
        ' N plus 0..19 must all be valid ConfigList indices; IndataValue is read when
        ' FromIndataValue is True, ModValue otherwise.
        Do
            If FromIndataValue Then
                tmp1 = RWcon.ConfigList(N + VValue).IndataValue
            Else
                tmp1 = RWcon.ConfigList(N + VValue).ModValue
            End If

            ' Swaps the two bytes so the character stored in the low byte comes first. Example: a
            ' stored &H4241 gives Upper = &H4142, which reads as "A" then "B".
            Upper = (tmp1 And 255) * 256 + (tmp1 >> 8)
            ' With no pending lead byte, a first byte of 250 (&HFA) or more means the whole word
            ' is one glyph. Since 250 × 256 = 64000, the test is Upper >= 64000.
            If less = 0 Then
                If Upper >= 64000 Then
                    ' The glyph index is (first byte − 250) × 256 + second byte. Example: a stored
                    ' &H2CFB gives Upper &HFB2C, so the index is (251 − 250) × 256 + 44 = 300.
                    tmp1 = ((Upper >> 8) - 250) * 256 + (Upper And 255)

                    ' Indexes run across ZK.StrWord, then ZK.OtherStrWord, then ZK.LabelStrWord,
                    ' the same order string_Conversion_A searches. An index past all three yields
                    ' two spaces.
                    If tmp1 >= (Len(ZK.StrWord) + Len(ZK.OtherStrWord) + Len(ZK.LabelStrWord)) Then
                        string_Conversion_B = string_Conversion_B + "  "
                    ElseIf tmp1 >= (Len(ZK.StrWord) + Len(ZK.OtherStrWord)) Then
                        ' Subtracting both earlier list lengths gives the 0-based position in
                        ' LabelStrWord; Mid is 1-based, hence the + 1.
                        tmp1 = tmp1 - Len(ZK.StrWord) - Len(ZK.OtherStrWord)

                        string_Conversion_B = string_Conversion_B + (Mid(ZK.LabelStrWord, tmp1 + 1, 1))
                    ElseIf tmp1 >= Len(ZK.StrWord) Then
                        tmp1 = tmp1 - Len(ZK.StrWord)

                        string_Conversion_B = string_Conversion_B + (Mid(ZK.OtherStrWord, tmp1 + 1, 1))
                    Else

                        ' An index below Len(StrWord) is a direct 0-based position in StrWord.
                        string_Conversion_B = string_Conversion_B + (Mid(ZK.StrWord, tmp1 + 1, 1))
                    End If

                Else
                    '前8位,'后8位

                    string_Conversion_B = string_Conversion_B + Chr(Upper >> 8)

                    ' Here the first byte was an ordinary character. A second byte of 250 or more
                    ' is the lead of a glyph whose index byte is the next word's first byte, so it
                    ' is held in less instead of being output.
                    If (Upper And 255) >= 250 Then
                        less = (Upper And 255)
                    Else

                        string_Conversion_B = string_Conversion_B + Chr(Upper And 255)
                        less = 0
                    End If
                End If
            Else
                ' Completes a glyph split across two words from the previous word's lead byte and
                ' this word's first byte. Example: less = 250 and a first byte of 5 give index 5.
                ' Mid returns an empty string when the position lies past the end of the chosen
                ' list.
                tmp1 = ((less - 250) * 256 + (Upper >> 8))

                If tmp1 >= (Len(ZK.StrWord) + Len(ZK.OtherStrWord)) Then
                    tmp1 = tmp1 - Len(ZK.StrWord) - Len(ZK.OtherStrWord)
                    string_Conversion_B = string_Conversion_B + (Mid(ZK.LabelStrWord, tmp1 + 1, 1))
                ElseIf tmp1 >= Len(ZK.StrWord) Then
                    tmp1 = tmp1 - Len(ZK.StrWord)
                    string_Conversion_B = string_Conversion_B + (Mid(ZK.OtherStrWord, tmp1 + 1, 1))
                Else
                    string_Conversion_B = string_Conversion_B + (Mid(ZK.StrWord, tmp1 + 1, 1))
                End If

                ' The second byte is handled exactly as in the ordinary-first-byte case, so split
                ' glyphs can continue across several words in a row.
                If (Upper And 255) >= 250 Then
                    less = (Upper And 255)
                Else

                    string_Conversion_B = string_Conversion_B + Chr(Upper And 255)
                    less = 0
                End If
            End If

            VValue = VValue + 1
        Loop While VValue < 20
        ' string_Conversion_A pads with &H20 spaces, so Trim removes that padding along with any
        ' two-space placeholder at either end.
        string_Conversion_B = Trim(string_Conversion_B)
    End Function

    ''' <summary>
    ''' Re-encodes every Config_string text into IndataValue words. Each string first goes through
    ''' WriteZiKu so any new glyph character is appended to a ZK list. Only then can
    ''' string_Conversion_A find the character's index, so each pair of calls must stay in this
    ''' order.
    ''' </summary>
    Public Sub Set_Config_string_Position()
        ' ZK.ByteNum is cleared here and then collects, in order, every character WriteZiKu adds
        ' to a list during this pass.
        ZK.ByteNum = ""
        ' With LabelStr = True, new characters go to ZK.LabelStrWord and no MenuString hex is
        ' produced.
        WriteZiKu(Config_string.传感器1字符串, True)
        string_Conversion_A(Config_string.传感器1字符串, BigConfig_Sensor, 34)
        WriteZiKu(Config_string.传感器2字符串, True)
        string_Conversion_A(Config_string.传感器2字符串, BigConfig_Sensor, 96)
        WriteZiKu(Config_string.传感器3字符串, True)
        string_Conversion_A(Config_string.传感器3字符串, BigConfig_Sensor, 150)
        WriteZiKu(Config_string.传感器4字符串, True)
        string_Conversion_A(Config_string.传感器4字符串, BigConfig_Sensor, 204)
        WriteZiKu(Config_string.传感器5字符串, True)
        string_Conversion_A(Config_string.传感器5字符串, BigConfig_Sensor, 258)
        WriteZiKu(Config_string.传感器6字符串, True)
        string_Conversion_A(Config_string.传感器6字符串, BigConfig_Sensor, 312)
        WriteZiKu(Config_string.传感器7字符串, True)
        string_Conversion_A(Config_string.传感器7字符串, BigConfig_Sensor, 366)
        WriteZiKu(Config_string.传感器8字符串, True)
        string_Conversion_A(Config_string.传感器8字符串, BigConfig_Sensor, 420)
        WriteZiKu(Config_string.传感器9字符串, True)
        string_Conversion_A(Config_string.传感器9字符串, BigConfig_Sensor, 474)
        WriteZiKu(Config_string.传感器10字符串, True)
        string_Conversion_A(Config_string.传感器10字符串, BigConfig_Sensor, 528)

        WriteZiKu(Config_string.开关量输入口1显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口1显示字符串, BigConfig_Input, 6)
        WriteZiKu(Config_string.开关量输入口2显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口2显示字符串, BigConfig_Input, 32)
        WriteZiKu(Config_string.开关量输入口3显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口3显示字符串, BigConfig_Input, 58)
        WriteZiKu(Config_string.开关量输入口4显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口4显示字符串, BigConfig_Input, 84)
        WriteZiKu(Config_string.开关量输入口5显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口5显示字符串, BigConfig_Input, 110)

        WriteZiKu(Config_string.维护1标签, True)
        string_Conversion_A(Config_string.维护1标签, BigConfig_Maintain, 13)
        WriteZiKu(Config_string.维护2标签, True)
        string_Conversion_A(Config_string.维护2标签, BigConfig_Maintain, 46)
        WriteZiKu(Config_string.维护3标签, True)
        string_Conversion_A(Config_string.维护3标签, BigConfig_Maintain, 79)
        WriteZiKu(Config_string.维护4标签, True)
        string_Conversion_A(Config_string.维护4标签, BigConfig_Maintain, 112)
        WriteZiKu(Config_string.维护5标签, True)
        string_Conversion_A(Config_string.维护5标签, BigConfig_Maintain, 145)
        WriteZiKu(Config_string.维护6标签, True)
        string_Conversion_A(Config_string.维护6标签, BigConfig_Maintain, 178)
        WriteZiKu(Config_string.维护7标签, True)
        string_Conversion_A(Config_string.维护7标签, BigConfig_Maintain, 211)
        WriteZiKu(Config_string.维护8标签, True)
        string_Conversion_A(Config_string.维护8标签, BigConfig_Maintain, 244)
        WriteZiKu(Config_string.维护9标签, True)
        string_Conversion_A(Config_string.维护9标签, BigConfig_Maintain, 277)
        WriteZiKu(Config_string.维护10标签, True)
        string_Conversion_A(Config_string.维护10标签, BigConfig_Maintain, 310)

        WriteZiKu(Config_string.控制器描述, True)
        string_Conversion_A(Config_string.控制器描述, BigConfig_Module, 14)

        ' The _Other strings are encoded only for MonitorVersion 17 or higher, matching the
        ' version check on the read side.
        If MonitorVersion >= 17 Then
            WriteZiKu(Config_string.传感器5字符串_Other, True)
            string_Conversion_A(Config_string.传感器5字符串_Other, BigConfig_OtherString, 20)
            WriteZiKu(Config_string.传感器6字符串_Other, True)
            string_Conversion_A(Config_string.传感器6字符串_Other, BigConfig_OtherString, 40)
            WriteZiKu(Config_string.传感器7字符串_Other, True)
            string_Conversion_A(Config_string.传感器7字符串_Other, BigConfig_OtherString, 60)
            WriteZiKu(Config_string.传感器8字符串_Other, True)
            string_Conversion_A(Config_string.传感器8字符串_Other, BigConfig_OtherString, 80)
            WriteZiKu(Config_string.传感器9字符串_Other, True)
            string_Conversion_A(Config_string.传感器9字符串_Other, BigConfig_OtherString, 100)
            WriteZiKu(Config_string.传感器10字符串_Other, True)
            string_Conversion_A(Config_string.传感器10字符串_Other, BigConfig_OtherString, 120)


            WriteZiKu(Config_string.开关量输入口1显示字符串_Other, True)
            string_Conversion_A(Config_string.开关量输入口1显示字符串_Other, BigConfig_OtherString, 140)
            WriteZiKu(Config_string.开关量输入口2显示字符串_Other, True)
            string_Conversion_A(Config_string.开关量输入口2显示字符串_Other, BigConfig_OtherString, 160)
            WriteZiKu(Config_string.开关量输入口3显示字符串_Other, True)
            string_Conversion_A(Config_string.开关量输入口3显示字符串_Other, BigConfig_OtherString, 180)
            WriteZiKu(Config_string.开关量输入口4显示字符串_Other, True)
            string_Conversion_A(Config_string.开关量输入口4显示字符串_Other, BigConfig_OtherString, 200)
            WriteZiKu(Config_string.开关量输入口5显示字符串_Other, True)
            string_Conversion_A(Config_string.开关量输入口5显示字符串_Other, BigConfig_OtherString, 220)


            WriteZiKu(Config_string.维护8标签_Other, True)
            string_Conversion_A(Config_string.维护8标签_Other, BigConfig_OtherString, 240)
            WriteZiKu(Config_string.维护9标签_Other, True)
            string_Conversion_A(Config_string.维护9标签_Other, BigConfig_OtherString, 260)
            WriteZiKu(Config_string.维护10标签_Other, True)
            string_Conversion_A(Config_string.维护10标签_Other, BigConfig_OtherString, 280)

            WriteZiKu(Config_string.控制器描述_Other, True)
            string_Conversion_A(Config_string.控制器描述_Other, BigConfig_OtherString, 0)

        End If
    End Sub

    ''' <summary>
    ''' Scans a string as 22 byte slots, padding with spaces past its end. A character that is not
    ''' ASCII and has an AscW of 247 or more takes two slots, and is added to a ZK list unless
    ''' StrWord or OtherStrWord already holds it. With LabelStr False, each slot also appends its
    ''' hex code to ZK.MenuString, which WriteFlashString later sends.
    ''' </summary>
    Public Sub WriteZiKu(DataGridstr As String, Optional ByVal LabelStr As Boolean = False)
        Dim StrNum As Integer = 1
        Dim ZiKu_Count, k As Integer
        Dim tmpStr As String


        ' The loop counter is also advanced inside the body for two-slot characters, so fewer than
        ' 22 characters may be consumed. Example: three glyphs use slots 1–6, leaving 7–22 for 16
        ' more characters or padding spaces.
        For ZiKu_Count = 1 To 22
            ' Past the end of the input each remaining slot is a space; StrNum only advances when
            ' a character is actually taken.
            If Len(DataGridstr) < StrNum Then
                tmpStr = " "
            Else
                tmpStr = Mid(DataGridstr, StrNum, 1)
                StrNum = StrNum + 1
            End If
            ' Characters below 128 skip straight to the MenuString step. For the rest, an Asc of
            ' 128 or an AscW below 247 also bypasses glyph handling.
            If (Asc(tmpStr) < 0 Or AscW(tmpStr) >= 128) Then
                If Asc(tmpStr) = 128 Or AscW(tmpStr) < 247 Then
                    GoTo Lab1
                End If

                '测试有多少汉字不在字库里
                If ZiKu_Count = 22 Then
                    ' A glyph landing in the 22nd slot has no room for its second slot, so it is
                    ' replaced by a space.
                    tmpStr = " "
                End If
                ' Consumes the extra slot the glyph needs.
                ZiKu_Count = ZiKu_Count + 1
                ' A character already in StrWord or OtherStrWord is never added again, whatever
                ' LabelStr is.
                If InStr(ZK.StrWord, tmpStr, CompareMethod.Text) = 0 And InStr(ZK.OtherStrWord, tmpStr, CompareMethod.Text) = 0 Then
                    If LabelStr = False Then
                        ZK.OtherStrWord = CStr(ZK.OtherStrWord + tmpStr)
                        ' Hex(code + 65536) always has five digits for a 16-bit code, so Mid(…, 2,
                        ' 4) yields a zero-padded four-digit code: &H3042 gives "13042" and then
                        ' "3042". WriteUcode later sends these code strings.
                        ZK.OtherStrWordUcode = CStr(ZK.OtherStrWordUcode + Mid(Hex(AscW(tmpStr) + 65536), 2, 4))
                        ZK.ByteNum = CStr(ZK.ByteNum + tmpStr)
                        ZK.ZK_Num_OHZ = ZK.ZK_Num_OHZ + 1
                    Else
                        ' Label characters are also checked against LabelStrWord, so each appears
                        ' there only once.
                        If InStr(ZK.LabelStrWord, tmpStr, CompareMethod.Text) = 0 Then
                            ZK.LabelStrWord = CStr(ZK.LabelStrWord + tmpStr)
                            ZK.LabelStrWordUcode = CStr(ZK.LabelStrWordUcode + Mid(Hex(AscW(tmpStr) + 65536), 2, 4))
                            ZK.ByteNum = CStr(ZK.ByteNum + tmpStr)
                            ZK.ZK_Num_Label = ZK.ZK_Num_Label + 1
                        End If
                    End If
                End If
                ' Set for any qualifying glyph, even one already in a list; this flag sends
                ' ClrFlashZK and WriteFlashZK down their first branch.
                ZK.WriteChinese = True
            End If

Lab1:

            If LabelStr = False Then
                If InStr(ZK.StrWord, tmpStr, CompareMethod.Text) > 0 Then
                    ' A glyph is written as &HFA00 plus its 0-based list position, in four hex
                    ' digits, so the third character of StrWord becomes "FA02". &HFA is 250, the
                    ' lead-byte threshold string_Conversion_B decodes.
                    ZK.MenuString = CStr(ZK.MenuString + Hex(InStr(ZK.StrWord, tmpStr, CompareMethod.Text) + &HFA00 - 1))
                ElseIf InStr(ZK.OtherStrWord, tmpStr, CompareMethod.Text) > 0 Then
                    ' OtherStrWord positions follow StrWord's. With a 300-character StrWord, the
                    ' first Other character is &HFA00 + 300, which is "FB2C".
                    ZK.MenuString = CStr(ZK.MenuString + Hex(InStr(ZK.OtherStrWord, tmpStr, CompareMethod.Text) + &HFA00 + Len(ZK.StrWord) - 1))
                Else
                    ' Anything else, including padding spaces and characters found only in
                    ' LabelStrWord, is written as Hex(Asc(...)); a space gives "20".
                    ZK.MenuString = CStr(ZK.MenuString + Hex(Asc(tmpStr)))
                End If
            End If

        Next
    End Sub
    ''' <summary>
    ''' Packs a string into 16-bit IndataValue words from RWcon.ConfigList(N), two bytes per word
    ''' with the first byte in the low half. ASCII characters take one byte. Characters with an AscW
    ''' of &amp;HFA or more, or a negative Asc, take two: a lead byte &amp;HFA + index \ 256 and
    ''' then index Mod 256. The index is the character's 0-based position across StrWord,
    ''' OtherStrWord and LabelStrWord. string_Conversion_B reverses this.
    ''' </summary>
    Public Sub string_Conversion_A(inString As String, RWcon As BigConfig, N As UShort)
        ' &H1FF cannot be a byte value, so it marks a byte slot as empty. MarkKey holds the low
        ' byte of the word being built, DataKey its high byte, and tmp1 a second byte still
        ' waiting.
        Dim MarkKey As UShort = &H1FF, DataKey As UShort = &H1FF, tmp1 As UShort = &H1FF
        Dim LenString, VValue As Short
        Dim PadIndex As Short
        Dim ConfigIndex As UShort
        Dim TwoString As String
        Dim CharNumber As Short
        ' An empty string takes the Else branch and fills 20 words with &H2020.
        If Len(inString) > 0 Then
            LenString = Len(inString)
            For VValue = 1 To LenString

                TwoString = Mid(inString, VValue, 1)
                If AscW(TwoString) >= &HFA Or Asc(TwoString) < 0 Then
                    CharNumber = CharNumber + 1
                    ' InStr gives a 1-based position. If the character is not in StrWord, the
                    ' search falls to OtherStrWord and then LabelStrWord, each offset by the
                    ' lengths of the lists before it.
                    DataKey = InStr(ZK.StrWord, TwoString, CompareMethod.Text)

                    If DataKey = 0 Then
                        DataKey = InStr(ZK.OtherStrWord, TwoString, CompareMethod.Text) + Len(ZK.StrWord)
                        ' A DataKey equal to Len(StrWord) means InStr returned 0 for OtherStrWord.
                        If DataKey = Len(ZK.StrWord) Then DataKey = InStr(ZK.LabelStrWord, TwoString, CompareMethod.Text) + Len(ZK.StrWord) + Len(ZK.OtherStrWord)
                    End If
                    ' A DataKey of 0 stores the character as two spaces.
                    If DataKey = 0 Then
                        DataKey = Asc(" ")
                        tmp1 = Asc(" ")
                    Else

                        ' Index 300 gives tmp1 = 44 and DataKey = &HFA + 1 = 251. The word later
                        ' written is &H2CFB, which string_Conversion_B turns back into index 300.
                        DataKey = DataKey - 1
                        tmp1 = DataKey Mod 256
                        DataKey = &HFA + (DataKey \ 256)
                    End If
                Else
                    ' A plain character takes one byte, with no second byte pending.
                    DataKey = Asc(TwoString)
                    tmp1 = &H1FF
                End If

                ' At the start of a word the first byte goes to MarkKey, the low half. A glyph's
                ' second byte moves up into DataKey so both bytes land in the same word.
                If MarkKey = &H1FF Then
                    MarkKey = DataKey
                    DataKey = tmp1
                    tmp1 = &H1FF
                End If

                ' A word is written as soon as its high byte is known.
                If DataKey <> &H1FF Then
                    ' The tenth word (ConfigIndex 9) is the last one written. A lead byte in its
                    ' high half would lose its index byte, so it is stored as a space instead.
                    If ConfigIndex = 9 Then If DataKey >= &HFA Then DataKey = &H20
                    RWcon.ConfigList(N + ConfigIndex).IndataValue = (DataKey << 8) + MarkKey

                    ' Filling the tenth word ends the routine at once, skipping the padding loop.
                    If ConfigIndex >= 9 Then Exit Sub
                    ' When a glyph's lead byte filled the high half, its index byte is still in
                    ' tmp1. It becomes the next word's low byte, which is the split case
                    ' string_Conversion_B handles with less.
                    MarkKey = tmp1
                    DataKey = &H1FF
                    tmp1 = &H1FF
                    ConfigIndex = ConfigIndex + 1
                End If
            Next


            ' Padding uses &H20. A leftover low byte stays in MarkKey and is written with a space
            ' above it.
            If MarkKey = &H1FF Then MarkKey = &H20
            DataKey = &H20
            tmp1 = &H20
            ' After the loop VValue is LenString + 1 and each glyph counts one extra byte.
            ' PadIndex therefore starts one past the bytes already used and runs to byte 40, which
            ' is 20 words.
            For PadIndex = VValue + CharNumber To 40

                ' A word is written on every second position, phased by CharNumber. Example: "AB"
                ' writes word 0 = &H4241; then PadIndex 3..40 writes at 4, 6 … 40, filling words
                ' 1–19 with &H2020.
                If (PadIndex + CharNumber - 1) Mod 2 = 1 Then
                    RWcon.ConfigList(N + ConfigIndex).IndataValue = (DataKey << 8) + MarkKey
                    ConfigIndex = ConfigIndex + 1
                    MarkKey = &H20
                End If
            Next
        Else
            ' Fills 20 words with &H2020 (two spaces).
            For VValue = 0 To 19
                RWcon.ConfigList(N + VValue).IndataValue = 32 * 256 + 32
            Next
        End If
    End Sub

    ''' <summary>
    ''' 读写字库命令，返回True表示成功，反之失败；第五个参数表示写入的内容
    ''' </summary>
    ''' <param name="Addr">写入地址</param>
    ''' <param name="FunNum">功能码</param>
    ''' <param name="StartAddr">起始地址</param>
    ''' <param name="DataLeng">长度</param>
    ''' <param name="ByteNum">若是写入，为内容形式；字节必须满足2字节单位</param>
    Public Function ReadWriteZiKu(Addr As Byte, FunNum As Byte, StartAddr As ULong, DataLeng As UShort, Optional ByVal ByteNum As String = "0") As Boolean
        Dim RetryNum As Byte = 3
        Dim RetryCount As Byte = RetryNum
        Dim SendBytes(), RcvedBytes() As Byte
        Dim BytesLength As UShort
        Dim StartPointL As UInt32 = 0
        Dim DataLenL As Byte
        Dim ReadFlag As Boolean = False

        Dim tmpSS As UShort
        Dim StartPoint As UShort = 0
        ' MaxDataLeng is the largest slice of hex characters per frame: 104 over USB and 52 over
        ' serial, which is 52 or 26 payload bytes.
        Dim MaxDataLeng As UShort
        ' DataLeng_Old keeps the starting length so the progress bar can compare it with what is
        ' left.
        Dim DataLeng_Old As UShort = DataLeng

        debugPrint("#######字库操作", False)
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKu功能码" & FunNum.ToString & "起始地址" & vbTab & StartAddr.ToString & "长度" & DataLeng.ToString & "内容" & ByteNum.ToString, False)
        ReDim SendBytes(0)
        BytesLength = 0
        DataLenL = 3
        StartPointL = 0

        ' Any runtime error, such as a port timeout or a Substring past the end of ByteNum, jumps
        ' to Lab1, and the call returns False.
        On Error GoTo Lab1
        ' Com_Hold stays True for the whole transfer and is cleared at Lab1, which every exit path
        ' reaches.
        Com_Hold = True
        Do
            If ComStyle = _ComType.USB Then
                ' Over USB each frame gets a new YzCode as its address byte, cycling 1..255: 255
                ' is reset to 0 and then incremented to 1. The Addr argument is overwritten in
                ' that case.
                If YzCode = 255 Then YzCode = 0
                YzCode = YzCode + 1
                Addr = YzCode
                MaxDataLeng = 104
            Else
                MaxDataLeng = 52
            End If

            ' tmpSS is this frame's slice length in hex characters.
            If DataLeng > MaxDataLeng Then tmpSS = MaxDataLeng _
            Else tmpSS = DataLeng
            ReadFlag = False
            ' A port error flagged elsewhere aborts the transfer before sending.
            If Com_Err Then GoTo Lab1
            If FunNum = 9 Then '清除字库
                ' A function-9 frame is 10 bytes: address, function, StartAddr as four big-endian
                ' bytes, tmpSS as two big-endian bytes, then the CRC.
                ReDim SendBytes(9)
                SendBytes(0) = Addr
                SendBytes(1) = FunNum
                SendBytes(2) = StartAddr >> 24
                SendBytes(3) = (StartAddr >> 16) And &HFF
                SendBytes(4) = (StartAddr >> 8) And &HFF
                SendBytes(5) = StartAddr And &HFF
                SendBytes(6) = tmpSS >> 8
                SendBytes(7) = tmpSS And &HFF

                ' CRCL and CRCH are seeded with &HFF and fed each byte through Calc_CRC; the low
                ' byte is sent first.
                CRCH = &HFF
                CRCL = &HFF
                For DataLenL = 0 To 7
                    Calc_CRC(SendBytes(DataLenL))
                Next
                SendBytes(8) = CRCL
                SendBytes(9) = CRCH
            ElseIf FunNum = 10 Then '写字库
                ' A function-10 frame holds 7 header bytes, tmpSS / 2 payload bytes and 2 CRC
                ' bytes.
                ReDim SendBytes(7 + tmpSS / 2 + 1)
                SendBytes(0) = Addr
                SendBytes(1) = FunNum
                ' StartPoint counts the hex characters already sent, so StartPoint / 2 is the byte
                ' offset added to the address. Example: 120 characters over serial go to
                ' StartAddr, +26 and +52, carrying 26, 26 and 8 bytes.
                SendBytes(2) = (StartAddr + StartPoint / 2) >> 24
                SendBytes(3) = ((StartAddr + StartPoint / 2) >> 16) And &HFF
                SendBytes(4) = ((StartAddr + StartPoint / 2) >> 8) And &HFF
                SendBytes(5) = (StartAddr + StartPoint / 2) And &HFF
                ' Byte 6 holds the payload byte count.
                SendBytes(6) = tmpSS / 2

                ' The progress bar moves only when the transfer spans at least one full slice.
                ' Example: 520 characters over serial is 10 slices. After five, DataLeng = 260 and
                ' the non-language range gives 30 + 5 × 40 / 10 = 50.
                If ZK.WritingZK AndAlso (DataLeng_Old \ MaxDataLeng) > 0 Then
                    If ZK.WritingLang Then
                        ProgressBar.Value = 15 + (((DataLeng_Old \ MaxDataLeng) - (DataLeng \ MaxDataLeng)) * 30) / (DataLeng_Old \ MaxDataLeng) '20<pro<30
                    Else
                        ProgressBar.Value = 30 + (((DataLeng_Old \ MaxDataLeng) - (DataLeng \ MaxDataLeng)) * 40) / (DataLeng_Old \ MaxDataLeng) '30<pro<70
                    End If
                End If
                If tmpSS = 0 Then
                    SendBytes(7) = CByte("&h" & ByteNum.Substring(2 * StartPoint, 2))
                Else
                    If tmpSS / 2 >= 1 Then
                        ' Each payload byte comes from two hex characters of ByteNum at StartPoint
                        ' + 2 × index, so ByteNum must hold only hex digits.
                        For DataLenL = 0 To (tmpSS / 2 - 1)
                            SendBytes(7 + DataLenL) = CByte("&h" & ByteNum.Substring(2 * DataLenL + StartPoint, 2))
                        Next

                    End If
                End If
                CRCH = &HFF
                CRCL = &HFF
                ' The CRC covers bytes 0 through 6 + the payload length and then fills the last
                ' two positions.
                For DataLenL = 0 To (6 + tmpSS / 2)
                    Calc_CRC(SendBytes(DataLenL))
                Next
                SendBytes((7 + tmpSS / 2)) = CRCL
                SendBytes((8 + tmpSS / 2)) = CRCH
            End If

            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKu" & IIf(USB_Com, "USB", "COM") & "发送数据" & vbTab & ByteArray2HexString(SendBytes), False)

            If ComStyle = _ComType.USB Then
                If USB_HID_ACC5100.WriteReport(SendBytes) = False Then
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKuUSB发送数据失败", False)
                    GoTo Lab1
                End If
            Else
                ' Serial writes and reads time out after 2 s. Both buffers are emptied first so a
                ' leftover reply is not counted.
                COM.WriteTimeout = 2000
                COM.ReadTimeout = 2000
                COM.DiscardOutBuffer()
                COM.DiscardInBuffer()
                COM.Write(SendBytes, 0, SendBytes.Length)
            End If

            ReDim RcvedBytes(9)

            '等待回应
            If FunNum = 10 Then
                ReDim RcvedBytes(6 + tmpSS + 1 + 1)
                ' Because of this ReDim, the reply to a write is expected to be 9 bytes and the
                ' reply to a clear 10 bytes.
                ReDim RcvedBytes(8)
            End If
            ' Over USB, ReadReport is polled for up to 300 ms while DoEvents keeps the message
            ' loop running. The wait ends when a report is read or Tmr_Rxd_Flag turns True.
            If ComStyle = _ComType.USB Then
                Tmr_Rxd_Flag = False
                Tmr_Rxd.Interval = 300
                Tmr_Rxd.Enabled = True
                While Not Tmr_Rxd_Flag
                    If USB_HID_ACC5100.ReadReport(RcvedBytes) Then Exit While
                    If Tmr_Rxd_Flag Then Exit While
                    Application.DoEvents()
                End While
                Tmr_Rxd.Enabled = False
            Else
                Tmr_Rxd_Flag = False
                Tmr_Rxd.Interval = 1000
                Tmr_Rxd.Enabled = True
                While Not Tmr_Rxd_Flag
                    ' Over serial the wait ends only when exactly RcvedBytes.Length bytes are
                    ' buffered, or when Tmr_Rxd_Flag turns True after about 1 s. Any other byte
                    ' count is treated as a failure below.
                    If COM.BytesToRead = RcvedBytes.Length Then Exit While
                    Application.DoEvents()
                End While
                Tmr_Rxd.Enabled = False
                If COM.BytesToRead = RcvedBytes.Length Then
                    COM.Read(RcvedBytes, 0, RcvedBytes.Length) 'read the available
                    COM.DiscardInBuffer()
                Else
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "数据失败Com口没有回数据", False)
                    GoTo Lab1
                End If
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKu收到数据" & vbTab & ByteArray2HexString(RcvedBytes), False)
            End If
            ' The loop stops after the frame that carried the remainder. Otherwise StartPoint
            ' moves past the slice just sent.
            If DataLeng <= MaxDataLeng Then
                Exit Do
            Else
                StartPoint = StartPoint + MaxDataLeng
                DataLeng = DataLeng - MaxDataLeng
            End If

        Loop
        ' Reached only when every frame was sent and, on serial, answered with the expected byte
        ' count.
        ReadFlag = True
Lab1:
        ' ComData_Err mirrors the result, and setMonitorString checks it.
        If ReadFlag = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If

        Com_Hold = False
        ReadWriteZiKu = ReadFlag
    End Function

    ''' <summary>
    ''' Sends two function-9 commands, with length values 0 and 1, to one address. The address is
    ''' &amp;H803E000 when ZK.WriteChinese is set, or otherwise &amp;H803E800 when ZK.WriteOther is
    ''' set; WriteChinese wins if both are set. Nothing is sent when neither flag is set, and a
    ''' failure sets WorkNum to 0 and skips the rest.
    ''' </summary>
    Public Sub ClrFlashZK()
        If ZK.WriteChinese Then
            '数据 清除字库地址
            If ReadWriteZiKu(0, 9, &H803E000, 0) = False Then
                WorkNum = 0
                Exit Sub
            End If
            '标记 清除字库地址
            If ReadWriteZiKu(0, 9, &H803E000, 1) = False Then
                WorkNum = 0
                Exit Sub
            End If
            ' Progress is shown only on the WriteChinese path. It ends at 10 for a language write
            ' and 15 otherwise, before WriteFlashZK moves it on.
            ProgressBar.Visible = True
            ProgressBar.Value = 5
            If ZK.WritingLang Then
                ProgressBar.Value = 10
            Else
                ProgressBar.Value = 15
            End If
        ElseIf ZK.WriteOther Then
            '数据 清除字库地址
            If ReadWriteZiKu(0, 9, &H803E800, 0) = False Then
                WorkNum = 0
                Exit Sub
            End If
            '标记 清除字库地址
            If ReadWriteZiKu(0, 9, &H803E800, 1) = False Then
                WorkNum = 0
                Exit Sub
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sends glyph data to the address ClrFlashZK used, then a function-9 command with length value
    ''' 2 there. With WriteChinese set, ZK.ByteNum is rebuilt from GetZiku for StrWord from its
    ''' 257th character on, then all of OtherStrWord and LabelStrWord, in that order. With only
    ''' WriteOther set, the existing ZK.ByteNum is sent unchanged.
    ''' </summary>
    Public Sub WriteFlashZK()
        Dim StrNum As UShort

        If ZK.WriteChinese Then
            ZK.ByteNum = ""
            ' Each GetZiku result is 48 hex characters, so 10 characters give 480. Over serial
            ' that makes nine full 52-character frames and one of 12.
            For StrNum = 257 To Len(ZK.StrWord)
                ZK.ByteNum = CStr(ZK.ByteNum + GetZiku(AscW(Mid(ZK.StrWord, StrNum, 1))))
            Next
            For StrNum = 1 To Len(ZK.OtherStrWord)
                ZK.ByteNum = CStr(ZK.ByteNum + GetZiku(AscW(Mid(ZK.OtherStrWord, StrNum, 1))))
            Next
            For StrNum = 1 To Len(ZK.LabelStrWord)
                ZK.ByteNum = CStr(ZK.ByteNum + GetZiku(AscW(Mid(ZK.LabelStrWord, StrNum, 1))))
            Next


            If ZK.WritingLang Then
                ProgressBar.Value = 15
            Else
                ProgressBar.Value = 30
            End If

            ' WritingZK lets ReadWriteZiKu advance the progress bar between frames; it is reset on
            ' both outcomes.
            ZK.WritingZK = True
            If ReadWriteZiKu(0, 10, &H803E000, Len(ZK.ByteNum), ZK.ByteNum) = False Then
                MsgBox(Info(ParaSet_ACC5100.info_Text.写入数据失败), MsgBoxStyle.Information, ModName)
                ' Only a failure of this glyph write sets WriteChineseFail.
                ZK.WriteChineseFail = True
                ZK.WritingZK = False
                WorkNum = 0
                Exit Sub

            End If
            ZK.WritingZK = False

            If ReadWriteZiKu(0, 9, &H803E000, 2) = False Then
                WorkNum = 0
                Exit Sub
            End If
            If ZK.WritingLang Then
                ProgressBar.Value = 42
            Else
                ProgressBar.Value = 70
            End If

        ElseIf ZK.WriteOther Then

            If ReadWriteZiKu(0, 10, &H803E800, Len(ZK.ByteNum), ZK.ByteNum) = False Then
                MsgBox(Info(ParaSet_ACC5100.info_Text.写入数据失败), MsgBoxStyle.Information, ModName)
                WorkNum = 0
                Exit Sub
            End If
            If ReadWriteZiKu(0, 9, &H803E800, 2) = False Then
                WorkNum = 0
                Exit Sub
            End If

        End If
        ' Reached only on success; every failure returns earlier and leaves ZK.ByteNum filled.
        ZK.ByteNum = ""
    End Sub

    ''' <summary>
    ''' Writes a 6-byte header of three list lengths at &amp;H4E20 + 2, then the four-hex-digit
    ''' character codes from offset 8. With ZK.WStrWordUcodeFlag set, ReadWriteData is called first
    ''' and the StrWord codes are included. Otherwise only the OtherStrWord and LabelStrWord codes
    ''' are written, placed after the space StrWord's codes take. The routine ends by clearing the
    ''' flag and setting ComCmd.ReadUcode.
    ''' </summary>
    Public Sub WriteUcode()
        Dim WAddrBase As UShort
        ' StrWord and LabelStrWord together may hold at most 1024 \ 3 = 341 characters, so
        ' LabelStrWord is cut to fit. Example: 300 + 60 = 360 is over 341, so LabelStrWord keeps
        ' its first 41 characters.
        If Len(ZK.StrWord) + Len(ZK.LabelStrWord) > 1024 \ 3 Then ZK.LabelStrWord = ZK.LabelStrWord.Remove(1024 \ 3 - Len(ZK.StrWord)) '缩短标签字符
        ' Each length becomes four hex digits through Hex(n + 65536) and Mid(…, 2, 4). That makes
        ' 12 characters, or 6 bytes, covering offsets 2–7.
        ZK.ByteNum = Mid(Hex(Len(ZK.OtherStrWord) + 65536), 2, 4) & Mid(Hex(Len(ZK.OtherStrAsc) + 65536), 2, 4) & Mid(Hex(Len(ZK.LabelStrWord) + 65536), 2, 4)

        ' WAddrBase is 2 on both branches; only the ReadWriteData call differs.
        If ZK.WStrWordUcodeFlag Then
            WAddrBase = 2
            ReadWriteData(0, 6, &H4E20, Len(ZK.StrWord), 0)
        Else
            WAddrBase = 2
        End If

        If ZK.WritingLang Then
            ProgressBar.Value = 44
        Else
            ProgressBar.Value = 80
        End If

        If ReadWriteZiKu(0, 10, &H4E20 + WAddrBase, Len(ZK.ByteNum), ZK.ByteNum) = False Then
            MsgBox(Info(ParaSet_ACC5100.info_Text.写入数据失败), MsgBoxStyle.Information, ModName)
            WorkNum = 0
            Exit Sub
        End If
        If ZK.WritingLang Then
            ProgressBar.Value = 46
        Else
            ProgressBar.Value = 85
        End If

        ' Codes take 2 bytes each, so skipping StrWord's codes means starting at 8 + 2 ×
        ' Len(StrWord). With 300 StrWord characters that is offset 608.
        If ZK.WStrWordUcodeFlag Then
            ZK.ByteNum = ZK.StrWordUcode + ZK.OtherStrWordUcode + ZK.LabelStrWordUcode
            WAddrBase = 8
        Else
            ZK.ByteNum = ZK.OtherStrWordUcode + ZK.LabelStrWordUcode
            WAddrBase = Len(ZK.StrWord) * 2 + 8
        End If


        ' Nothing is sent when both lists are empty and the flag is clear.
        If Len(ZK.ByteNum) > 0 Then
            If ReadWriteZiKu(0, 10, &H4E20 + WAddrBase, Len(ZK.ByteNum), ZK.ByteNum) = False Then
                MsgBox(Info(ParaSet_ACC5100.info_Text.写入数据失败), MsgBoxStyle.Information, ModName)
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
    ''' Writes ZK.MenuString, the hex that WriteZiKu builds, into &amp;H800-byte pages starting at
    ''' &amp;H8038000. First every page it will use gets the two function-9 commands (length values
    ''' 0 and 1). Then each page receives &amp;H1000 hex characters, and a partial last page
    ''' receives the rest.
    ''' </summary>
    Public Sub WriteFlashString()

        Dim TmpByte As Integer
        Dim i, N, j, Count As Integer
        ZK.ByteNum = ZK.MenuString
        ' TmpByte is the number of full pages: hex length \ 2 gives bytes, and \ &H800 gives pages
        ' of 2048 bytes.
        TmpByte = Len(ZK.ByteNum) \ 2 \ &H800
        ' An exact multiple uses full pages only; otherwise one more page is cleared and written
        ' for the remainder. Example: 10000 characters are 5000 bytes, so TmpByte = 2 with 904
        ' bytes left over. Pages 0–2 are cleared, pages 0 and 1 get 4096 characters each, and page
        ' 2 gets 1808.
        If Len(ZK.ByteNum) / 2 Mod &H800 = 0 Then

            ' With an empty MenuString TmpByte is 0, so this branch sends nothing, yet the
            ' completion step below still runs.
            For i = 0 To TmpByte - 1
                If ReadWriteZiKu(0, 9, &H8038000UL + i * &H800, 0) = False Then
                    WorkNum = 0
                    Exit Sub
                End If
                If ReadWriteZiKu(0, 9, &H8038000UL + i * &H800, 1) = False Then
                    WorkNum = 0
                    Exit Sub
                End If
                ' Clearing moves the progress bar from 50 toward 55.
                ProgressBar.Value = 50 + CInt((i * 5) / TmpByte)

            Next
        Else

            For N = 0 To TmpByte - 1
                If ReadWriteZiKu(0, 9, &H8038000UL + N * &H800, 0) = False Then
                    WorkNum = 0
                    Exit Sub
                End If
                If ReadWriteZiKu(0, 9, &H8038000UL + N * &H800, 1) = False Then
                    WorkNum = 0
                    Exit Sub
                End If
                ProgressBar.Value = 50 + CInt((N * 5) / TmpByte)
            Next
            If ReadWriteZiKu(0, 9, &H8038000UL + (TmpByte - 0) * &H800, 0) = False Then
                WorkNum = 0
                Exit Sub
            End If
            If ReadWriteZiKu(0, 9, &H8038000UL + (TmpByte - 0) * &H800, 1) = False Then
                WorkNum = 0
                Exit Sub
            End If
        End If

        If Len(ZK.ByteNum) / 2 Mod &H800 = 0 Then
            For j = 0 To TmpByte - 1
                If ReadWriteZiKu(0, 10, &H8038000UL + j * &H800, &H1000, ZK.ByteNum.Substring(j * &H1000, &H1000)) = False Then
                    MsgBox(Info(ParaSet_ACC5100.info_Text.写入数据失败), MsgBoxStyle.Information, ModName)
                    WorkNum = 0
                    Exit Sub
                End If
                ' Writing moves the progress bar from 57 toward 97.
                ProgressBar.Value = 57 + CInt((j * 40) / TmpByte)

            Next
        Else
            For Count = 0 To TmpByte - 1

                If ReadWriteZiKu(0, 10, &H8038000UL + Count * &H800, &H1000, ZK.ByteNum.Substring(Count * &H1000, &H1000)) = False Then
                    MsgBox(Info(ParaSet_ACC5100.info_Text.写入数据失败), MsgBoxStyle.Information, ModName)
                    WorkNum = 0
                    Exit Sub
                End If
                ProgressBar.Value = 57 + CInt((Count * 40) / TmpByte)

            Next
            ' The last frame's length is Len Mod &H1000 characters, taken from character TmpByte ×
            ' &H1000 to the end.
            If ReadWriteZiKu(0, 10, &H8038000UL + (TmpByte - 0) * &H800, Len(ZK.ByteNum) Mod &H1000, ZK.ByteNum.Substring(((TmpByte - 0) * &H1000), Len(ZK.ByteNum) - ((TmpByte - 0) * &H1000))) = False Then
                MsgBox(Info(ParaSet_ACC5100.info_Text.写入数据失败), MsgBoxStyle.Information, ModName)
                WorkNum = 0
                Exit Sub
            End If
        End If
        ' Only a language write reports completion here and clears ZK.WritingLang.
        If ZK.WritingLang Then
            ProgressBar.Value = 100
            MsgBox(Info(ParaSet_ACC5100.info_Text.模块配置写入完成), MsgBoxStyle.Information, ModName)
            ZK.WritingLang = False
        End If

        ZK.ByteNum = ""
    End Sub

    ''' <summary>
    ''' Returns 24 bytes for one AscW code as 48 hex characters. The bytes are read from hzk12f.dat
    ''' beside the executable and rearranged bit by bit. A code below &amp;H3000, a missing file or
    ''' an offset past the end of the file each give 48 zeros.
    ''' </summary>
    Public Function GetZiku(StrUcode As UShort) As String
        Dim Upper As Byte
        Dim less As Byte
        Dim HZK12 As Byte() = Nothing
        Dim tmpstr As String
        Dim TmpByte As Byte() = Nothing
        Dim ZiKuStr As New System.Text.StringBuilder
        Dim TmpStr1(47), TmpStr2(47) As String
        Dim SrcByte(23) As Byte
        Dim Count As Integer = 0
        Dim Offset As UInt32
        Dim N As Byte
        Dim i, j, k As Integer
        Dim FWSR, FDSR As IO.FileStream
        Dim FLen As Long
        GetZiku = ""
        Upper = ((StrUcode And &HFF00) / 256) And 255
        less = StrUcode And 255
        If StrUcode < &H3000 Then
            GetZiku = "0".PadRight(48, "0")
            Exit Function
        Else
            ' Records are 24 bytes per code, starting at code &H3000, so code &H3001 starts at
            ' byte 24.
            Offset = ((StrUcode - &H3000) * 24)
        End If

        ' Each call opens the file and reads all of it into HZK12 before taking its 24 bytes.
        tmpstr = Application.StartupPath & "\hzk12f.dat"
        If IO.File.Exists(tmpstr) Then
            FDSR = New IO.FileStream(tmpstr, IO.FileMode.Open, IO.FileAccess.Read)
            FLen = FDSR.Length
            ReDim HZK12(FLen - 1)
            FDSR.Read(HZK12, 0, HZK12.Length)
            FDSR.Close()
            If Offset >= HZK12.Length Then
                GetZiku = "0".PadRight(48, "0")

                Exit Function
            End If
        Else
            ' A missing file shows this message on every call and then returns zeros.
            MsgBox(Info(ParaSet_ACC5100.info_Text.缺少字库文件_请与厂家联系), MsgBoxStyle.Information, ModName)
            GetZiku = "0".PadRight(48, "0")
            Exit Function
        End If


        ReDim TmpByte(23)
        Count = 0
        ' Copies the 24 source bytes, which the loops below treat as 12 pairs of an even byte and
        ' an odd byte.
        For i = 0 To 23
            SrcByte(i) = HZK12(Offset + i)
            Count = Count + 1
        Next
        Rem 第1个字节的后四位
        For j = 0 To 7
            ' Output bytes 0–7 take bit 7 − j from even bytes 10, 8, 6, 4, 2 and 0, in that order;
            ' the first of these becomes the highest of the six bits.
            TmpByte(j) = 0
            For i = 0 To 5 '第五个数据存放3位
                TmpByte(j) = TmpByte(j) * 2 + (SrcByte((5 - i) * 2) And 2 ^ (7 - j)) / 2 ^ (7 - j)
            Next
            ' Shifts the six bits into bits 7–2; the largest value, 63 × 4 = 252, still fits a
            ' Byte. Example: with only SrcByte(0) = &H80, TmpByte(0) = 1 × 4 = &H04; with only
            ' SrcByte(10) = &H80 it is &H80.
            TmpByte(j) = TmpByte(j) * 4
        Next

        Rem 第2个字节全部
        For j = 8 To 11
            TmpByte(j) = 0
            For i = 0 To 5 '第五个数据存放3位
                ' Bytes 8–11 do the same with bits 7–4 of odd bytes 11, 9 … 1, and are also
                ' shifted left by 2.
                TmpByte(j) = TmpByte(j) * 2 + (SrcByte((5 - i) * 2 + 1) And 2 ^ (15 - j)) / 2 ^ (15 - j)
            Next
            TmpByte(j) = TmpByte(j) * 4
        Next

        Rem 第3个字节的后四位
        For j = 12 To 19
            TmpByte(j) = 0
            For i = 0 To 5 '第五个数据存放3位
                ' Bytes 12–19 use bits 7–0 of even bytes 22, 20 … 12, and bytes 20–23 use bits 7–4
                ' of odd bytes 23, 21 … 13. These bytes are not shifted, so their six bits sit in
                ' bits 5–0.
                TmpByte(j) = TmpByte(j) * 2 + (SrcByte((3 - i) * 2 + 16) And 2 ^ (19 - j)) / 2 ^ (19 - j)
            Next
        Next

        Rem 第4个字节全部
        For j = 20 To 23
            TmpByte(j) = 0
            For i = 0 To 5 '第五个数据存放3位
                TmpByte(j) = TmpByte(j) * 2 + (SrcByte((3 - i) * 2 + 17) And 2 ^ (27 - j)) / 2 ^ (27 - j)
            Next
        Next


        '用于H编码
        For j = 0 To 23
            ' Hex drops leading zeros, so a single digit is padded, turning 4 into "04". This
            ' keeps every byte at two characters and the result at 48.
            If Len(Hex(TmpByte(j))) = 1 Then
                ZiKuStr.Append("0" & Hex(TmpByte(j)))
            ElseIf Len(Hex(TmpByte(j))) = 2 Then
                ZiKuStr.Append(Hex(TmpByte(j)))
            End If
        Next

        GetZiku = ZiKuStr.ToString

    End Function

End Module
