' Converts display labels between text and blocks of ten 16-bit configuration words, and uploads
' the font and label data those words refer to. Get_Config_string and Get_Monitor_string decode
' each block with string_Conversion_B. Set_Config_string_Position first lets WriteZiKu add unknown
' wide characters to the shared ZK or ZK_Info tables, then encodes with string_Conversion_A, so
' the tables must be filled before encoding. WriteFlashZK, WriteUcode and WriteFlashString send
' GetZiku bitmaps, Unicode lists and ZK.MenuString through ReadWriteZiKu, which frames, checksums,
' chunks and retries transfers. PD_ZK_NewMethod picks one of two character encodings in each
' converter.
Option Compare Text
Imports System.Text
Imports NorleNix
Imports NorleNix.Common

Module RWWords_ACC7100
    ''' <summary>
    ''' Fills every editable Config_string label by decoding the ten entries that start at each
    ''' listed offset; fromIndata reads the IndataValue side of each entry instead of ModValue.
    ''' Sensor labels start at 34 and 86, then every 44 entries; input labels every 15 from 5;
    ''' maintenance labels every 23; AIN8 labels every 44 from 36. These offsets must match those in
    ''' Set_Config_string_Position, otherwise a label is read from a different place than the one it
    ''' was written to.
    ''' </summary>
    Public Sub Get_Config_string(Optional ByVal fromIndata As Boolean = False)
        Config_string.传感器1字符串 = string_Conversion_B(BigConfig_Sensor, 34, fromIndata)
        Config_string.传感器2字符串 = string_Conversion_B(BigConfig_Sensor, 86, fromIndata)
        Config_string.传感器3字符串 = string_Conversion_B(BigConfig_Sensor, 130, fromIndata)
        Config_string.传感器4字符串 = string_Conversion_B(BigConfig_Sensor, 174, fromIndata)
        Config_string.传感器5字符串 = string_Conversion_B(BigConfig_Sensor, 218, fromIndata)
        Config_string.传感器6字符串 = string_Conversion_B(BigConfig_Sensor, 262, fromIndata)
        Config_string.传感器7字符串 = string_Conversion_B(BigConfig_Sensor, 306, fromIndata)
        Config_string.传感器8字符串 = string_Conversion_B(BigConfig_Sensor, 350, fromIndata)
        Config_string.传感器9字符串 = string_Conversion_B(BigConfig_Sensor, 394, fromIndata)
        Config_string.传感器10字符串 = string_Conversion_B(BigConfig_Sensor, 438, fromIndata)
        '开关量输入口显示名称配置 
        Config_string.开关量输入口1显示字符串 = string_Conversion_B(BigConfig_Input, 5, fromIndata)
        Config_string.开关量输入口2显示字符串 = string_Conversion_B(BigConfig_Input, 20, fromIndata)
        Config_string.开关量输入口3显示字符串 = string_Conversion_B(BigConfig_Input, 35, fromIndata)
        Config_string.开关量输入口4显示字符串 = string_Conversion_B(BigConfig_Input, 50, fromIndata)
        Config_string.开关量输入口5显示字符串 = string_Conversion_B(BigConfig_Input, 65, fromIndata)
        Config_string.开关量输入口6显示字符串 = string_Conversion_B(BigConfig_Input, 80, fromIndata)
        '维护时间提示名称配置
        Config_string.维护8标签 = string_Conversion_B(BigConfig_Maintain, 174, fromIndata)
        Config_string.维护9标签 = string_Conversion_B(BigConfig_Maintain, 197, fromIndata)
        Config_string.维护10标签 = string_Conversion_B(BigConfig_Maintain, 220, fromIndata)
        '自定义AIN通道8显示字符串配置
        Config_string.AIN8传感器1字符串 = string_Conversion_B(BigConfig_AIN8, 36, fromIndata)
        Config_string.AIN8传感器2字符串 = string_Conversion_B(BigConfig_AIN8, 80, fromIndata)
        Config_string.AIN8传感器3字符串 = string_Conversion_B(BigConfig_AIN8, 124, fromIndata)
        Config_string.AIN8传感器4字符串 = string_Conversion_B(BigConfig_AIN8, 168, fromIndata)
        Config_string.AIN8传感器5字符串 = string_Conversion_B(BigConfig_AIN8, 212, fromIndata)
        Config_string.AIN8传感器6字符串 = string_Conversion_B(BigConfig_AIN8, 256, fromIndata)
        Config_string.AIN8传感器7字符串 = string_Conversion_B(BigConfig_AIN8, 300, fromIndata)
        Config_string.AIN8传感器8字符串 = string_Conversion_B(BigConfig_AIN8, 344, fromIndata)
        '自定义字符4.3D版本 的修改变更
        If Common.MonitorVersion >= 56 Then
            Config_string.传感器6字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 0, fromIndata)
            Config_string.传感器7字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 10, fromIndata)
            Config_string.传感器8字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 20, fromIndata)
            Config_string.传感器9字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 30, fromIndata)
            Config_string.传感器10字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 40, fromIndata)
            Config_string.开关量输入口1显示字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 50, fromIndata)
            Config_string.开关量输入口2显示字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 60, fromIndata)
            Config_string.开关量输入口3显示字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 70, fromIndata)
            Config_string.开关量输入口4显示字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 80, fromIndata)
            Config_string.开关量输入口5显示字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 90, fromIndata)
            Config_string.开关量输入口6显示字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 100, fromIndata)
            Config_string.维护8标签ZDY = string_Conversion_B(BigConfig_ZDYString, 110, fromIndata)
            Config_string.维护9标签ZDY = string_Conversion_B(BigConfig_ZDYString, 120, fromIndata)
            Config_string.维护10标签ZDY = string_Conversion_B(BigConfig_ZDYString, 130, fromIndata)
            Config_string.AIN8传感器1字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 140, fromIndata)
            Config_string.AIN8传感器2字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 150, fromIndata)
            Config_string.AIN8传感器3字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 160, fromIndata)
            Config_string.AIN8传感器4字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 170, fromIndata)
            Config_string.AIN8传感器5字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 180, fromIndata)
            Config_string.AIN8传感器6字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 190, fromIndata)
            Config_string.AIN8传感器7字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 200, fromIndata)
            Config_string.AIN8传感器8字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 210, fromIndata)
        End If
    End Sub
    ''' <summary>
    ''' Same decoding as Get_Config_string, but always from ModValue and into Monitor_string, plus
    ''' maintenance labels 1 to 7 at offsets 13 through 151 in steps of 23. setMonitorString later
    ''' chooses between each plain label and its ZDY counterpart.
    ''' </summary>
    Public Sub Get_Monitor_string()
        Monitor_string.传感器1字符串 = string_Conversion_B(BigConfig_Sensor, 34, False)
        Monitor_string.传感器2字符串 = string_Conversion_B(BigConfig_Sensor, 86, False)
        Monitor_string.传感器3字符串 = string_Conversion_B(BigConfig_Sensor, 130, False)
        Monitor_string.传感器4字符串 = string_Conversion_B(BigConfig_Sensor, 174, False)
        Monitor_string.传感器5字符串 = string_Conversion_B(BigConfig_Sensor, 218, False)
        Monitor_string.传感器6字符串 = string_Conversion_B(BigConfig_Sensor, 262, False)
        Monitor_string.传感器7字符串 = string_Conversion_B(BigConfig_Sensor, 306, False)
        Monitor_string.传感器8字符串 = string_Conversion_B(BigConfig_Sensor, 350, False)
        Monitor_string.传感器9字符串 = string_Conversion_B(BigConfig_Sensor, 394, False)
        Monitor_string.传感器10字符串 = string_Conversion_B(BigConfig_Sensor, 438, False)
        '开关量输入口显示名称配置 
        Monitor_string.开关量输入口1显示字符串 = string_Conversion_B(BigConfig_Input, 5, False)
        Monitor_string.开关量输入口2显示字符串 = string_Conversion_B(BigConfig_Input, 20, False)
        Monitor_string.开关量输入口3显示字符串 = string_Conversion_B(BigConfig_Input, 35, False)
        Monitor_string.开关量输入口4显示字符串 = string_Conversion_B(BigConfig_Input, 50, False)
        Monitor_string.开关量输入口5显示字符串 = string_Conversion_B(BigConfig_Input, 65, False)
        Monitor_string.开关量输入口6显示字符串 = string_Conversion_B(BigConfig_Input, 80, False)
        '维护时间提示名称配置
        Monitor_string.维护1标签 = string_Conversion_B(BigConfig_Maintain, 13, False)
        Monitor_string.维护2标签 = string_Conversion_B(BigConfig_Maintain, 36, False)
        Monitor_string.维护3标签 = string_Conversion_B(BigConfig_Maintain, 59, False)
        Monitor_string.维护4标签 = string_Conversion_B(BigConfig_Maintain, 82, False)
        Monitor_string.维护5标签 = string_Conversion_B(BigConfig_Maintain, 105, False)
        Monitor_string.维护6标签 = string_Conversion_B(BigConfig_Maintain, 128, False)
        Monitor_string.维护7标签 = string_Conversion_B(BigConfig_Maintain, 151, False)
        Monitor_string.维护8标签 = string_Conversion_B(BigConfig_Maintain, 174, False)
        Monitor_string.维护9标签 = string_Conversion_B(BigConfig_Maintain, 197, False)
        Monitor_string.维护10标签 = string_Conversion_B(BigConfig_Maintain, 220, False)
        '自定义AIN通道8显示字符串配置
        Monitor_string.AIN8传感器1字符串 = string_Conversion_B(BigConfig_AIN8, 36, False)
        Monitor_string.AIN8传感器2字符串 = string_Conversion_B(BigConfig_AIN8, 80, False)
        Monitor_string.AIN8传感器3字符串 = string_Conversion_B(BigConfig_AIN8, 124, False)
        Monitor_string.AIN8传感器4字符串 = string_Conversion_B(BigConfig_AIN8, 168, False)
        Monitor_string.AIN8传感器5字符串 = string_Conversion_B(BigConfig_AIN8, 212, False)
        Monitor_string.AIN8传感器6字符串 = string_Conversion_B(BigConfig_AIN8, 256, False)
        Monitor_string.AIN8传感器7字符串 = string_Conversion_B(BigConfig_AIN8, 300, False)
        Monitor_string.AIN8传感器8字符串 = string_Conversion_B(BigConfig_AIN8, 344, False)
        '自定义字符4.3D版本 的修改变更
        If Common.MonitorVersion >= 56 Then
            Monitor_string.传感器6字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 0, False)
            Monitor_string.传感器7字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 10, False)
            Monitor_string.传感器8字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 20, False)
            Monitor_string.传感器9字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 30, False)
            Monitor_string.传感器10字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 40, False)
            Monitor_string.开关量输入口1显示字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 50, False)
            Monitor_string.开关量输入口2显示字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 60, False)
            Monitor_string.开关量输入口3显示字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 70, False)
            Monitor_string.开关量输入口4显示字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 80, False)
            Monitor_string.开关量输入口5显示字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 90, False)
            Monitor_string.开关量输入口6显示字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 100, False)
            Monitor_string.维护8标签ZDY = string_Conversion_B(BigConfig_ZDYString, 110, False)
            Monitor_string.维护9标签ZDY = string_Conversion_B(BigConfig_ZDYString, 120, False)
            Monitor_string.维护10标签ZDY = string_Conversion_B(BigConfig_ZDYString, 130, False)
            Monitor_string.AIN8传感器1字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 140, False)
            Monitor_string.AIN8传感器2字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 150, False)
            Monitor_string.AIN8传感器3字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 160, False)
            Monitor_string.AIN8传感器4字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 170, False)
            Monitor_string.AIN8传感器5字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 180, False)
            Monitor_string.AIN8传感器6字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 190, False)
            Monitor_string.AIN8传感器7字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 200, False)
            Monitor_string.AIN8传感器8字符串ZDY = string_Conversion_B(BigConfig_ZDYString, 210, False)
        End If
    End Sub
    '将无线参数转换为可见的配置字符串
    Public Function string_Conversion_B(ByVal RWcon As BigConfig, ByVal N As Short, Optional ByVal FromIndataValue As Boolean = False) As String
        ' Decodes the ten entries N to N+9 into text, so the caller's offset must leave room for
        ' all ten in ConfigList. Each word is byte-swapped so its low byte is read first. A byte
        ' is either a single character (below A0 through Chr, from A0 an index into Russian_Str
        ' counted from 160) or the lead of a two-byte glyph code whose second byte may sit in the
        ' next word. FlagByteWord carries such a split lead byte between iterations and is 0 when
        ' nothing is pending. Trim removes the padding spaces.
        Dim i As Byte = 0 '0到9 计数 
        Dim Indata As UInt16 = 0
        Dim WordUcode As UInt16 = 0
        Dim ByteWord As UInt16 = 0
        Dim outstring As String = ""
        Dim FlagByteWord As UInt16 = 0
        ' New scheme: lead bytes F0 to F9 index ZK_Info.NewZK_Str and FA to FF index
        ' ZK_Info.FixZk_Str, so these codes can reach up to 2560 and 1536 entries.
        If WorkMain_ACC7100.PD_ZK_NewMethod() Then
            i = 0
            Do Until i > 9
                If FromIndataValue Then
                    Indata = RWcon.ConfigList(N + i).IndataValue
                Else
                    Indata = RWcon.ConfigList(N + i).ModValue
                End If
                ' Example: the text "AB" is stored as &H4241, with A in the low byte. Swapping
                ' gives &H4142, so A, the high byte here, is emitted before B.
                WordUcode = (Indata And &HFF) * 256 + (Indata >> 8)
                If FlagByteWord = 0 Then
                    ' A whole word at or above &HF000 is an aligned two-byte glyph code. Example:
                    ' &HF002 gives ByteWord (&HF0-240)*256+2 = 2, which Mid reads as the third
                    ' character of NewZK_Str because Mid is 1-based. Indexes past the table end
                    ' become two spaces.
                    If WordUcode >= &HF000 Then
                        If WordUcode >= &HFA00 Then
                            ByteWord = ((WordUcode >> 8) - 250) * 256 + (WordUcode And &HFF)
                            If ByteWord >= Len(ZK_Info.FixZk_Str) Then
                                outstring = outstring & "  "
                            Else
                                outstring = outstring & Mid(ZK_Info.FixZk_Str, ByteWord + 1, 1)
                            End If
                        Else
                            ByteWord = ((WordUcode >> 8) - 240) * 256 + (WordUcode And &HFF)
                            If ByteWord >= Len(ZK_Info.NewZK_Str) Then
                                outstring = outstring & "  "
                            Else
                                outstring = outstring & Mid(ZK_Info.NewZK_Str, ByteWord + 1, 1)
                            End If
                        End If
                    Else
                        ' Below &HF000 the word holds two separate bytes. Its first byte is always
                        ' a single character, because a lead byte in that position would have put
                        ' the word at &HF000 or above.
                        If WordUcode >> 8 >= &HA0 Then
                            outstring = outstring & Mid(Russian_Str, ((WordUcode >> 8) - 160) + 1, 1)
                        Else
                            outstring = outstring & Chr(WordUcode >> 8)
                        End If
                        ' A second byte of F0 or more starts a glyph code that continues in the
                        ' next word, so it is saved in FlagByteWord instead of being printed.
                        If (WordUcode And &HFF) >= &HF0 Then
                            FlagByteWord = WordUcode And &HFF
                        Else
                            If (WordUcode And &HFF) >= &HA0 Then
                                outstring = outstring & Mid(Russian_Str, ((WordUcode And &HFF) - 160) + 1, 1)
                            Else
                                outstring = outstring & Chr(WordUcode And &HFF)
                            End If
                            FlagByteWord = 0
                        End If
                    End If
                Else
                    ' Completes a split glyph code from the saved lead byte and this word's first
                    ' byte. Example: FlagByteWord &HFB and first byte &H05 give (251-250)*256+5 =
                    ' 261, the 262nd character of FixZk_Str.
                    If FlagByteWord >= &HFA Then
                        ByteWord = ((FlagByteWord - 250) * 256 + (WordUcode >> 8))
                        If ByteWord >= Len(ZK_Info.FixZk_Str) Then
                            outstring = outstring & "  "
                        Else
                            outstring = outstring & Mid(ZK_Info.FixZk_Str, ByteWord + 1, 1)
                        End If
                    Else
                        ByteWord = ((FlagByteWord - 240) * 256 + (WordUcode >> 8))
                        If ByteWord >= Len(ZK_Info.NewZK_Str) Then
                            outstring = outstring & "  "
                        Else
                            outstring = outstring & Mid(ZK_Info.NewZK_Str, ByteWord + 1, 1)
                        End If
                    End If
                    ' After the split code, this word's second byte may start another split code;
                    ' otherwise it goes out through Chr and the pending state is cleared.
                    If (WordUcode And &HFF) >= &HF0 Then
                        FlagByteWord = WordUcode And &HFF
                    Else
                        outstring = outstring & Chr(WordUcode And &HFF)
                        FlagByteWord = 0
                    End If
                End If
                i += 1
            Loop
            Return Trim(outstring)
        Else
            ' Old scheme: only FA to FF are lead bytes, so second bytes from A0 to F9 are all
            ' Russian_Str indexes. ByteWord indexes StrWord, OtherStrWord and LabelStrWord as one
            ' run in that order. Example with a 300-character StrWord: ByteWord 305 lies past it
            ' and maps to the sixth character of OtherStrWord.
            i = 0
            Do Until i > 9
                If FromIndataValue Then
                    Indata = RWcon.ConfigList(N + i).IndataValue
                Else
                    Indata = RWcon.ConfigList(N + i).ModValue
                End If
                WordUcode = (Indata And &HFF) * 256 + (Indata >> 8)

                If FlagByteWord = 0 Then
                    If WordUcode >= &HFA00 Then
                        ByteWord = ((WordUcode >> 8) - 250) * 256 + (WordUcode And &HFF)
                        ' Codes past the combined length of the three tables become two spaces;
                        ' any other code is rebased into whichever table it falls in.
                        If ByteWord >= Len(ZK.StrWord) + Len(ZK.OtherStrWord) + Len(ZK.LabelStrWord) Then
                            outstring = outstring & "  "
                        Else
                            If ByteWord >= Len(ZK.StrWord) + Len(ZK.OtherStrWord) Then
                                ByteWord = ByteWord - Len(ZK.StrWord) - Len(ZK.OtherStrWord)
                                outstring = outstring & Mid(ZK.LabelStrWord, ByteWord + 1, 1)
                            Else
                                If ByteWord >= Len(ZK.StrWord) Then
                                    ByteWord = ByteWord - Len(ZK.StrWord)
                                    outstring = outstring & Mid(ZK.OtherStrWord, ByteWord + 1, 1)
                                Else
                                    outstring = outstring & Mid(ZK.StrWord, ByteWord + 1, 1)
                                End If
                            End If
                        End If
                    Else
                        If WordUcode >> 8 >= &HA0 Then          '判断俄文大字节标志
                            outstring = outstring & Mid(Russian_Str, ((WordUcode >> 8) - 160) + 1, 1)
                        Else
                            outstring = outstring & Chr(WordUcode >> 8)
                        End If
                        ' Here a second byte counts as a lead byte only from &HFA, the old
                        ' scheme's range.
                        If (WordUcode And &HFF) >= &HFA Then
                            FlagByteWord = WordUcode And &HFF
                        Else
                            If (WordUcode And &HFF) >= &HA0 Then
                                outstring = outstring & Mid(Russian_Str, ((WordUcode And &HFF) - 160) + 1, 1)
                            Else
                                outstring = outstring & Chr(WordUcode And &HFF)
                            End If
                            FlagByteWord = 0
                        End If
                    End If
                Else
                    ' Completes a split code against the combined tables. If the rebased index
                    ' lies beyond LabelStrWord, Mid returns an empty string and nothing is added
                    ' for it.
                    ByteWord = ((FlagByteWord - 250) * 256 + (WordUcode >> 8))
                    If ByteWord >= Len(ZK.StrWord) + Len(ZK.OtherStrWord) Then
                        ByteWord = ByteWord - Len(ZK.StrWord) - Len(ZK.OtherStrWord)
                        outstring = outstring & Mid(ZK.LabelStrWord, ByteWord + 1, 1)
                    Else
                        If ByteWord >= Len(ZK.StrWord) Then
                            ByteWord = ByteWord - Len(ZK.StrWord)
                            outstring = outstring & Mid(ZK.OtherStrWord, ByteWord + 1, 1)
                        Else
                            outstring = outstring & Mid(ZK.StrWord, ByteWord + 1, 1)
                        End If
                    End If

                    If (WordUcode And &HFF) >= &HFA Then
                        FlagByteWord = WordUcode And &HFF
                    Else
                        If (WordUcode And &HFF) >= &HA0 Then
                            outstring = outstring & Mid(Russian_Str, ((WordUcode And &HFF) - 160) + 1, 1)
                        Else
                            outstring = outstring & Chr(WordUcode And &HFF)
                        End If
                        FlagByteWord = 0
                    End If
                End If
                i += 1
            Loop
            Return Trim(outstring)
        End If
    End Function
    '是否有新的汉字入字库
    Public Function hasNewWord() As Boolean


    End Function
    ''' <summary>
    ''' Encodes every editable Config_string label back into the IndataValue fields, at the same
    ''' offsets Get_Config_string reads. Each WriteZiKu call comes first so that new wide characters
    ''' are already in the tables when string_Conversion_A looks them up; a character missing from
    ''' the tables would be stored as spaces. Passing True marks the text as a label. In the old
    ''' scheme new characters then go to LabelStrWord, and in both schemes nothing is added to
    ''' ZK.MenuString.
    ''' </summary>
    Public Sub Set_Config_string_Position()
        ' ZK.ByteNum collects the new characters found by the WriteZiKu calls below, so it is
        ' cleared first.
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
        WriteZiKu(Config_string.传感器9字符串, True)
        string_Conversion_A(Config_string.传感器9字符串, BigConfig_Sensor, 394)
        WriteZiKu(Config_string.传感器10字符串, True)
        string_Conversion_A(Config_string.传感器10字符串, BigConfig_Sensor, 438)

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

        WriteZiKu(Config_string.维护8标签, True)
        string_Conversion_A(Config_string.维护8标签, BigConfig_Maintain, 174)
        WriteZiKu(Config_string.维护9标签, True)
        string_Conversion_A(Config_string.维护9标签, BigConfig_Maintain, 197)
        WriteZiKu(Config_string.维护10标签, True)
        string_Conversion_A(Config_string.维护10标签, BigConfig_Maintain, 220)
        WriteZiKu(Config_string.AIN8传感器1字符串, True)
        string_Conversion_A(Config_string.AIN8传感器1字符串, BigConfig_AIN8, 36)
        WriteZiKu(Config_string.AIN8传感器2字符串, True)
        string_Conversion_A(Config_string.AIN8传感器2字符串, BigConfig_AIN8, 80)
        WriteZiKu(Config_string.AIN8传感器3字符串, True)
        string_Conversion_A(Config_string.AIN8传感器3字符串, BigConfig_AIN8, 124)
        WriteZiKu(Config_string.AIN8传感器4字符串, True)
        string_Conversion_A(Config_string.AIN8传感器4字符串, BigConfig_AIN8, 168)
        WriteZiKu(Config_string.AIN8传感器5字符串, True)
        string_Conversion_A(Config_string.AIN8传感器5字符串, BigConfig_AIN8, 212)
        WriteZiKu(Config_string.AIN8传感器6字符串, True)
        string_Conversion_A(Config_string.AIN8传感器6字符串, BigConfig_AIN8, 256)
        WriteZiKu(Config_string.AIN8传感器7字符串, True)
        string_Conversion_A(Config_string.AIN8传感器7字符串, BigConfig_AIN8, 300)
        WriteZiKu(Config_string.AIN8传感器8字符串, True)
        string_Conversion_A(Config_string.AIN8传感器8字符串, BigConfig_AIN8, 344)
        '自定义字符4.3D版本 的修改变更
        If Common.MonitorVersion >= 56 Then
            WriteZiKu(Config_string.传感器6字符串ZDY, True)
            string_Conversion_A(Config_string.传感器6字符串ZDY, BigConfig_ZDYString, 0)
            WriteZiKu(Config_string.传感器7字符串ZDY, True)
            string_Conversion_A(Config_string.传感器7字符串ZDY, BigConfig_ZDYString, 10)
            WriteZiKu(Config_string.传感器8字符串ZDY, True)
            string_Conversion_A(Config_string.传感器8字符串ZDY, BigConfig_ZDYString, 20)
            WriteZiKu(Config_string.传感器9字符串ZDY, True)
            string_Conversion_A(Config_string.传感器9字符串ZDY, BigConfig_ZDYString, 30)
            WriteZiKu(Config_string.传感器10字符串ZDY, True)
            string_Conversion_A(Config_string.传感器10字符串ZDY, BigConfig_ZDYString, 40)

            WriteZiKu(Config_string.开关量输入口1显示字符串ZDY, True)
            string_Conversion_A(Config_string.开关量输入口1显示字符串ZDY, BigConfig_ZDYString, 50)
            WriteZiKu(Config_string.开关量输入口2显示字符串ZDY, True)
            string_Conversion_A(Config_string.开关量输入口2显示字符串ZDY, BigConfig_ZDYString, 60)
            WriteZiKu(Config_string.开关量输入口3显示字符串ZDY, True)
            string_Conversion_A(Config_string.开关量输入口3显示字符串ZDY, BigConfig_ZDYString, 70)
            WriteZiKu(Config_string.开关量输入口4显示字符串ZDY, True)
            string_Conversion_A(Config_string.开关量输入口4显示字符串ZDY, BigConfig_ZDYString, 80)
            WriteZiKu(Config_string.开关量输入口5显示字符串ZDY, True)
            string_Conversion_A(Config_string.开关量输入口5显示字符串ZDY, BigConfig_ZDYString, 90)
            WriteZiKu(Config_string.开关量输入口6显示字符串ZDY, True)
            string_Conversion_A(Config_string.开关量输入口6显示字符串ZDY, BigConfig_ZDYString, 100)

            WriteZiKu(Config_string.维护8标签ZDY, True)
            string_Conversion_A(Config_string.维护8标签ZDY, BigConfig_ZDYString, 110)
            WriteZiKu(Config_string.维护9标签ZDY, True)
            string_Conversion_A(Config_string.维护9标签ZDY, BigConfig_ZDYString, 120)
            WriteZiKu(Config_string.维护10标签ZDY, True)
            string_Conversion_A(Config_string.维护10标签ZDY, BigConfig_ZDYString, 130)

            WriteZiKu(Config_string.AIN8传感器1字符串ZDY, True)
            string_Conversion_A(Config_string.AIN8传感器1字符串ZDY, BigConfig_ZDYString, 140)
            WriteZiKu(Config_string.AIN8传感器2字符串ZDY, True)
            string_Conversion_A(Config_string.AIN8传感器2字符串ZDY, BigConfig_ZDYString, 150)
            WriteZiKu(Config_string.AIN8传感器3字符串ZDY, True)
            string_Conversion_A(Config_string.AIN8传感器3字符串ZDY, BigConfig_ZDYString, 160)
            WriteZiKu(Config_string.AIN8传感器4字符串ZDY, True)
            string_Conversion_A(Config_string.AIN8传感器4字符串ZDY, BigConfig_ZDYString, 170)
            WriteZiKu(Config_string.AIN8传感器5字符串ZDY, True)
            string_Conversion_A(Config_string.AIN8传感器5字符串ZDY, BigConfig_ZDYString, 180)
            WriteZiKu(Config_string.AIN8传感器6字符串ZDY, True)
            string_Conversion_A(Config_string.AIN8传感器6字符串ZDY, BigConfig_ZDYString, 190)
            WriteZiKu(Config_string.AIN8传感器7字符串ZDY, True)
            string_Conversion_A(Config_string.AIN8传感器7字符串ZDY, BigConfig_ZDYString, 200)
            WriteZiKu(Config_string.AIN8传感器8字符串ZDY, True)
            string_Conversion_A(Config_string.AIN8传感器8字符串ZDY, BigConfig_ZDYString, 210)
        End If
    End Sub
    ''' <summary>
    ''' Replaces displayed labels with their custom ZDY values. This happens only when the module
    ''' entry ConfigList(2) has a non-zero ModValue and MonitorVersion is 56 or more. After a
    ''' communication error the routine returns without touching any label. Sensors 1 to 5 and
    ''' maintenance labels 1 to 7 have no ZDY counterpart and always stay as decoded.
    ''' </summary>
    Public Sub setMonitorString()
        If ComData_Err Or Com_Err Then Exit Sub '通讯失败,清除数据
        If BigConfig_Module.ConfigList(2).ModValue <> 0 And MonitorVersion >= 56 Then
            ' Example: an empty 传感器6字符串ZDY keeps the decoded sensor 6 label, and any non-empty
            ' value replaces it.
            Monitor_string.传感器6字符串 = IIf(Monitor_string.传感器6字符串ZDY.Length > 0, Monitor_string.传感器6字符串ZDY, Monitor_string.传感器6字符串)
            Monitor_string.传感器7字符串 = IIf(Monitor_string.传感器7字符串ZDY.Length > 0, Monitor_string.传感器7字符串ZDY, Monitor_string.传感器7字符串)
            Monitor_string.传感器8字符串 = IIf(Monitor_string.传感器8字符串ZDY.Length > 0, Monitor_string.传感器8字符串ZDY, Monitor_string.传感器8字符串)
            Monitor_string.传感器9字符串 = IIf(Monitor_string.传感器9字符串ZDY.Length > 0, Monitor_string.传感器9字符串ZDY, Monitor_string.传感器9字符串)
            Monitor_string.传感器10字符串 = IIf(Monitor_string.传感器10字符串ZDY.Length > 0, Monitor_string.传感器10字符串ZDY, Monitor_string.传感器10字符串)
            Monitor_string.开关量输入口1显示字符串 = IIf(Monitor_string.开关量输入口1显示字符串ZDY.Length > 0, Monitor_string.开关量输入口1显示字符串ZDY, Monitor_string.开关量输入口1显示字符串)
            Monitor_string.开关量输入口2显示字符串 = IIf(Monitor_string.开关量输入口2显示字符串ZDY.Length > 0, Monitor_string.开关量输入口2显示字符串ZDY, Monitor_string.开关量输入口2显示字符串)
            Monitor_string.开关量输入口3显示字符串 = IIf(Monitor_string.开关量输入口3显示字符串ZDY.Length > 0, Monitor_string.开关量输入口3显示字符串ZDY, Monitor_string.开关量输入口3显示字符串)
            Monitor_string.开关量输入口4显示字符串 = IIf(Monitor_string.开关量输入口4显示字符串ZDY.Length > 0, Monitor_string.开关量输入口4显示字符串ZDY, Monitor_string.开关量输入口4显示字符串)
            Monitor_string.开关量输入口5显示字符串 = IIf(Monitor_string.开关量输入口5显示字符串ZDY.Length > 0, Monitor_string.开关量输入口5显示字符串ZDY, Monitor_string.开关量输入口5显示字符串)
            Monitor_string.开关量输入口6显示字符串 = IIf(Monitor_string.开关量输入口6显示字符串ZDY.Length > 0, Monitor_string.开关量输入口6显示字符串ZDY, Monitor_string.开关量输入口6显示字符串)
            Monitor_string.维护8标签 = IIf(Monitor_string.维护8标签ZDY.Length > 0, Monitor_string.维护8标签ZDY, Monitor_string.维护8标签)
            Monitor_string.维护9标签 = IIf(Monitor_string.维护9标签ZDY.Length > 0, Monitor_string.维护9标签ZDY, Monitor_string.维护9标签)
            Monitor_string.维护10标签 = IIf(Monitor_string.维护10标签ZDY.Length > 0, Monitor_string.维护10标签ZDY, Monitor_string.维护10标签)
            Monitor_string.AIN8传感器1字符串 = IIf(Monitor_string.AIN8传感器1字符串ZDY.Length > 0, Monitor_string.AIN8传感器1字符串ZDY, Monitor_string.AIN8传感器1字符串)
            Monitor_string.AIN8传感器2字符串 = IIf(Monitor_string.AIN8传感器2字符串ZDY.Length > 0, Monitor_string.AIN8传感器2字符串ZDY, Monitor_string.AIN8传感器2字符串)
            Monitor_string.AIN8传感器3字符串 = IIf(Monitor_string.AIN8传感器3字符串ZDY.Length > 0, Monitor_string.AIN8传感器3字符串ZDY, Monitor_string.AIN8传感器3字符串)
            Monitor_string.AIN8传感器4字符串 = IIf(Monitor_string.AIN8传感器4字符串ZDY.Length > 0, Monitor_string.AIN8传感器4字符串ZDY, Monitor_string.AIN8传感器4字符串)
            Monitor_string.AIN8传感器5字符串 = IIf(Monitor_string.AIN8传感器5字符串ZDY.Length > 0, Monitor_string.AIN8传感器5字符串ZDY, Monitor_string.AIN8传感器5字符串)
            Monitor_string.AIN8传感器6字符串 = IIf(Monitor_string.AIN8传感器6字符串ZDY.Length > 0, Monitor_string.AIN8传感器6字符串ZDY, Monitor_string.AIN8传感器6字符串)
            Monitor_string.AIN8传感器7字符串 = IIf(Monitor_string.AIN8传感器7字符串ZDY.Length > 0, Monitor_string.AIN8传感器7字符串ZDY, Monitor_string.AIN8传感器7字符串)
            Monitor_string.AIN8传感器8字符串 = IIf(Monitor_string.AIN8传感器8字符串ZDY.Length > 0, Monitor_string.AIN8传感器8字符串ZDY, Monitor_string.AIN8传感器8字符串)
        Else
            ' Each field is assigned to itself, so in this case the decoded labels stay as they
            ' are.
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
            Monitor_string.开关量输入口6显示字符串 = Monitor_string.开关量输入口6显示字符串
            Monitor_string.维护8标签 = Monitor_string.维护8标签
            Monitor_string.维护9标签 = Monitor_string.维护9标签
            Monitor_string.维护10标签 = Monitor_string.维护10标签
            Monitor_string.AIN8传感器1字符串 = Monitor_string.AIN8传感器1字符串
            Monitor_string.AIN8传感器2字符串 = Monitor_string.AIN8传感器2字符串
            Monitor_string.AIN8传感器3字符串 = Monitor_string.AIN8传感器3字符串
            Monitor_string.AIN8传感器4字符串 = Monitor_string.AIN8传感器4字符串
            Monitor_string.AIN8传感器5字符串 = Monitor_string.AIN8传感器5字符串
            Monitor_string.AIN8传感器6字符串 = Monitor_string.AIN8传感器6字符串
            Monitor_string.AIN8传感器7字符串 = Monitor_string.AIN8传感器7字符串
            Monitor_string.AIN8传感器8字符串 = Monitor_string.AIN8传感器8字符串
        End If
    End Sub
    ''' <summary>
    ''' Scans exactly 22 character slots of DataGridstr, padding short text with spaces. Each wide
    ''' character missing from the glyph tables is registered so it can be uploaded later, and when
    ''' LabelStr is False the hex code of every slot is also appended to ZK.MenuString. New
    ''' characters are added to ZK.ByteNum as well and set ZK.WriteChinese, which WriteFlashZK
    ''' checks.
    ''' </summary>
    Public Sub WriteZiKu(ByVal DataGridstr As String, Optional ByVal LabelStr As Boolean = False)
        Dim Aaa As Integer = 1
        Dim s As String
        Dim i As Integer, Num As Integer = 0

        ' New scheme: Num counts the bytes used so far, and characters at or above &HF0 are
        ' treated as two-byte glyphs kept in ZK_Info.NewZK_Str.
        If WorkMain_ACC7100.PD_ZK_NewMethod() Then
            For i = 1 To 22
                If Len(DataGridstr) < Aaa Then
                    s = " "
                Else
                    s = Mid(DataGridstr, Aaa, 1)
                    Aaa = Aaa + 1
                End If
                '判断俄文
                If InStr(Russian_Str, s) > 0 Then
                Else
                    ' Characters in Russian_Str need no table entry. For the rest, a negative Asc
                    ' or an AscW of &H80 or more marks a non-ASCII character. Of these, only ones
                    ' with AscW of &HF0 or more take a glyph code; the others count as one byte.
                    If Asc(s) < 0 Or AscW(s) >= &H80 Then
                        If Asc(s) = &H80 Or AscW(s) < &HF0 Then
                            Num += 1

                        Else
                            ' Raising the For counter makes the glyph use two of the 22 slots, so
                            ' long text is cut where the slot budget runs out.
                            i = i + 1
                            ' With 21 bytes already used only one byte remains, so the glyph is
                            ' replaced by a space instead of being split.
                            If Num = 21 Then ''最后一个写空格
                                s = " "
                                Num += 1
                            Else
                                Num = Num + 2
                                ' Binary comparison is needed because Option Compare Text would
                                ' otherwise treat characters that differ only in case as the same
                                ' table entry.
                                If InStr(ZK_Info.FixZk_Str, s, CompareMethod.Binary) = 0 And InStr(ZK_Info.NewZK_Str, s, CompareMethod.Binary) = 0 Then
                                    ZK_Info.NewZK_Str = ZK_Info.NewZK_Str + s
                                    ' Stores the Unicode value as exactly four hex digits. Adding
                                    ' 65536 forces a five-digit hex string whose leading 1 Mid
                                    ' drops; for example &H4E2D becomes 14E2D and then 4E2D.
                                    ZK_Info.NewZK_Unicode = ZK_Info.NewZK_Unicode & Mid(Hex(AscW(s) + 65536), 2, 4)
                                    ZK.ByteNum = ZK.ByteNum & s
                                    ZK.ZK_Num_OHZ += 1
                                    Wi += 1
                                End If
                                ZK.WriteChinese = True
                            End If
                        End If
                    Else
                        Num = Num + 1
                    End If
                End If
                ' MenuString gets one hex code per slot, in the numbering string_Conversion_B
                ' decodes. FixZk_Str position p gives &HFA00+p-1 (64000 decimal), NewZK_Str
                ' position p gives &HF000+p-1, Russian_Str position p gives 160+p-1, and anything
                ' else its Asc value. Example: the first FixZk_Str character appends "FA00", and a
                ' space appends "20".
                If LabelStr = False Then
                    If InStr(ZK_Info.FixZk_Str, s, CompareMethod.Binary) > 0 Then
                        ZK.MenuString = ZK.MenuString & Hex(InStr(ZK_Info.FixZk_Str, s, CompareMethod.Binary) + 64000 - 1)
                    Else
                        If InStr(ZK_Info.NewZK_Str, s, CompareMethod.Binary) > 0 Then
                            ZK.MenuString = ZK.MenuString & Hex(InStr(ZK_Info.NewZK_Str, s, CompareMethod.Binary) + 61440 - 1)
                        Else
                            If InStr(Russian_Str, s) > 0 Then
                                ZK.MenuString = ZK.MenuString & Hex(InStr(Russian_Str, s) + 160 - 1)
                            Else
                                ZK.MenuString = ZK.MenuString & Hex(Asc(s))
                            End If
                        End If
                    End If
                End If
            Next
        Else
            ' Old scheme: glyphs start at AscW &HF7, and new characters go to OtherStrWord, or to
            ' LabelStrWord for labels.
            For i = 1 To 22 '最后一个写空格
                If Len(DataGridstr) < Aaa Then
                    s = " "
                Else
                    s = Mid(DataGridstr, Aaa, 1)
                    Aaa = Aaa + 1
                End If
                '判断俄文
                If InStr(Russian_Str, s) > 0 Then
                Else
                    If Asc(s) < 0 Or AscW(s) >= &H80 Then '汉字不处理
                        If Asc(s) = &H80 Or AscW(s) < &HF7 Then
                        Else
                            ' A glyph in the last slot has no room for its second byte, so it
                            ' becomes a space.
                            If i = 22 Then s = " " '最后一个写空格
                            i = i + 1
                            ' Once the four tables together pass 681 characters the scan stops, so
                            ' the rest of the string adds neither table entries nor MenuString
                            ' codes.
                            If Len(ZK.StrWord) + Len(ZK.OtherStrWord) + Len(ZK.OtherStrAsc) + Len(ZK.LabelStrWord) > 681 Then
                                Exit For '超过最大值  
                            End If
                            ' A character is added only when no table holds it yet, so repeated
                            ' characters across labels share one entry.
                            If InStr(ZK.StrWord, s) = 0 And InStr(ZK.OtherStrWord, s) = 0 And InStr(ZK.OtherStrAsc, s) = 0 And InStr(ZK.LabelStrWord, s) = 0 Then
                                If LabelStr = False Then
                                    ZK.OtherStrWord = ZK.OtherStrWord & s
                                    ZK.OtherStrWordUcode = ZK.OtherStrWordUcode & Mid(Hex(AscW(s) + 65536), 2, 4)
                                    ZK.ByteNum = ZK.ByteNum & s
                                    ZK.ZK_Num_OHZ += 1
                                Else
                                    If InStr(ZK.LabelStrWord, s) = 0 Then
                                        ZK.LabelStrWord = ZK.LabelStrWord & s
                                        ZK.LabelStrWordUcode = ZK.LabelStrWordUcode & Mid(Hex(AscW(s) + 65536), 2, 4)
                                        ZK.ByteNum = ZK.ByteNum & s
                                        ZK.ZK_Num_Label += 1
                                    End If
                                End If
                                ZK.WriteChinese = True
                            End If
                        End If
                    End If
                End If
                If LabelStr = False Then
                    ' Old-scheme codes count from 64000 (&HFA00). StrWord positions come first,
                    ' OtherStrWord positions follow after StrWord's length, and LabelStrWord
                    ' positions follow after both. This is the order string_Conversion_B decodes
                    ' and WriteFlashZK uploads bitmaps in.
                    If InStr(ZK.StrWord, s) > 0 Then
                        ZK.MenuString = ZK.MenuString & Hex(InStr(ZK.StrWord, s) + 64000 - 1)
                    Else
                        If InStr(ZK.OtherStrWord, s) > 0 Then
                            ZK.MenuString = ZK.MenuString & Hex(InStr(ZK.OtherStrWord, s) + 64000 + Len(ZK.StrWord) - 1)
                        Else
                            If InStr(ZK.OtherStrAsc, s) > 0 Then
                                ZK.MenuString = ZK.MenuString & Hex(InStr(ZK.OtherStrAsc, s) + 64000 + Len(ZK.StrWord) + Len(ZK.OtherStrAsc) - 1)
                            Else
                                If InStr(ZK.LabelStrWord, s) > 0 Then
                                    ZK.MenuString = ZK.MenuString & Hex(InStr(ZK.LabelStrWord, s) + 64000 + Len(ZK.StrWord) + Len(ZK.OtherStrWord) - 1)
                                Else
                                    If InStr(Russian_Str, s) > 0 Then '计算超过32的BUG
                                        ZK.MenuString = ZK.MenuString & Hex(InStr(Russian_Str, s) + 160 - 1)
                                    Else
                                        ZK.MenuString = ZK.MenuString & Hex(Asc(s))
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Encodes inString into the ten IndataValue entries starting at N, the inverse of
    ''' string_Conversion_B. The text is first padded or cut to exactly 20 characters. Wide
    ''' characters take two bytes, so 20 characters always supply at least the 20 bytes that ten
    ''' words hold, and bytes past the twentieth are dropped. Each word keeps its first byte in the
    ''' low half.
    ''' </summary>
    Public Sub string_Conversion_A(ByVal inString As String, ByVal RWcon As BigConfig, ByVal N As UInt16)
        ' &H1FF (511) lies outside the byte range, and the old scheme uses it to mark an empty
        ' slot in these three working variables.
        Dim Fixzk_position As UInt16 = 511
        Dim Word_Code As UInt16 = 511
        Dim OtherWordAsc1_Position As UInt16 = 511
        Dim i, i11 As Short
        Dim S_Word As String
        Dim Space_Num As Short = 0
        Dim m As Short

        '控制最大长度为10个字符 
        inString = Mid(inString + "                     ", 1, 20)

        '分配
        If Len(inString) > 0 Then
            ' New scheme: bytes are collected in a list first and packed into words afterwards.
            If WorkMain_ACC7100.PD_ZK_NewMethod() Then
                Dim ByteList As New List(Of Byte)

                For i = 1 To Len(inString)
                    S_Word = Mid(inString, i, 1)
                    ' Wide characters are looked up in FixZk_Str first and NewZK_Str second, then
                    ' written as a big-endian two-byte code. A character found in neither becomes
                    ' two spaces, taking the same two bytes a known glyph would. Example: the
                    ' third NewZK_Str character gives &HF002, bytes F0 then 02.
                    If AscW(S_Word) >= &HF0 Or Asc(S_Word) < &H0 Then
                        Word_Code = InStr(ZK_Info.FixZk_Str, S_Word, CompareMethod.Binary)
                        If Word_Code = 0 Then
                            Word_Code = InStr(ZK_Info.NewZK_Str, S_Word, CompareMethod.Binary)
                            If Word_Code > 0 Then
                                Word_Code = &HF000 + Word_Code - 1
                                ByteList.Add((Word_Code >> 8) And &HFF)
                                ByteList.Add(Word_Code And &HFF)
                            Else
                                ByteList.Add(&H20)
                                ByteList.Add(&H20)
                            End If

                        Else
                            '旧的
                            Word_Code = &HFA00 + Word_Code - 1
                            ByteList.Add((Word_Code >> 8) And &HFF)
                            ByteList.Add(Word_Code And &HFF)
                        End If
                    Else
                        ' Every other character is stored as its single Asc byte, which
                        ' string_Conversion_B turns back through Chr or Russian_Str.
                        ByteList.Add(Asc(S_Word))
                    End If
                Next

                If ByteList.Count = 0 Then
                    For i = 0 To 9
                        RWcon.ConfigList(N + i).IndataValue = &H2020
                    Next
                Else
                    ' A list shorter than 20 bytes is padded with spaces up to 20.
                    If ByteList.Count < 20 Then
                        For i = ByteList.Count To 19
                            ByteList.Add(&H20)
                        Next
                    End If

                    For i = 0 To 9
                        ' Pairs are packed low byte first: bytes 41 and 42 ("AB") make &H4241. A
                        ' glyph code may straddle two words, which string_Conversion_B handles
                        ' through FlagByteWord.
                        RWcon.ConfigList(N + i).IndataValue = (ByteList(2 * i) + ByteList(2 * i + 1) * 256)
                    Next

                End If
            Else
                ' Old scheme: each character yields one or two bytes in Word_Code and
                ' OtherWordAsc1_Position, while Fixzk_position holds a byte waiting for its
                ' partner. A word is written once two bytes are available, and a leftover second
                ' byte carries into the next word.
                For i = 1 To Len(inString)
                    S_Word = Mid(inString, i, 1)

                    ' Russian characters become one byte: 160 plus their zero-based position in
                    ' Russian_Str.
                    If InStr(Russian_Str, S_Word) > 0 Then
                        '俄文 
                        Word_Code = 160 + InStr(Russian_Str, S_Word) - 1
                        OtherWordAsc1_Position = &H1FF
                    Else
                        ' Wide characters are looked up in StrWord, then OtherStrWord, then
                        ' LabelStrWord, with each position shifted by the lengths of the tables
                        ' before it. A miss leaves Word_Code equal to that shift, which is how a
                        ' miss is told apart from a hit.
                        If AscW(S_Word) >= &HFA Or Asc(S_Word) < &H0 Then
                            Space_Num += 1
                            Word_Code = InStr(ZK.StrWord, S_Word)
                            If Word_Code = 0 Then
                                Word_Code = InStr(ZK.OtherStrWord, S_Word) + Len(ZK.StrWord)
                                If Word_Code = Len(ZK.StrWord) Then
                                    Word_Code = InStr(ZK.LabelStrWord, S_Word) + Len(ZK.StrWord) + Len(ZK.OtherStrWord)
                                    If Word_Code = Len(ZK.StrWord) + Len(ZK.OtherStrWord) Then
                                        Word_Code = 0
                                    End If
                                End If
                            End If
                            ' A missing glyph becomes two spaces. A glyph found at combined
                            ' zero-based index k splits into lead byte &HFA + k \ 256 and second
                            ' byte k Mod 256. For example, k = 300 gives &HFB and 44, and
                            ' string_Conversion_B turns these back into (251-250)*256+44 = 300.
                            If Word_Code = 0 Then
                                Word_Code = 32
                                OtherWordAsc1_Position = 32
                            Else
                                Word_Code = Word_Code - 1
                                OtherWordAsc1_Position = Word_Code Mod 256
                                Word_Code = &HFA + Word_Code \ &H100
                            End If

                        Else
                            Word_Code = Asc(S_Word)
                            OtherWordAsc1_Position = &H1FF
                        End If
                    End If
                    ' If no byte is pending, this character's first byte becomes the low half of
                    ' the next word, and its second byte, if any, moves up to the high half.
                    ' Example "AB": A sets Fixzk_position to &H41 and leaves Word_Code empty; B
                    ' then completes (&H42 << 8) + &H41 = &H4241.
                    If Fixzk_position = &H1FF Then
                        Fixzk_position = Word_Code
                        Word_Code = OtherWordAsc1_Position
                        OtherWordAsc1_Position = &H1FF
                    End If
                    If Word_Code <> &H1FF Then
                        ' A lead byte in the high half of the tenth word would have no second byte
                        ' after it, so it is replaced by a space.
                        If i11 = 9 Then
                            If Word_Code >= &HFA Then
                                Word_Code = 32
                            End If
                        End If

                        RWcon.ConfigList(N + i11).IndataValue = (Word_Code << 8) + Fixzk_position
                        ' After the tenth word the routine returns, discarding any remaining
                        ' characters.
                        If i11 >= 9 Then
                            Exit Sub
                        End If

                        ' The unused second byte, or the empty marker, becomes the pending low
                        ' byte for the next word.
                        Fixzk_position = OtherWordAsc1_Position
                        Word_Code = &H1FF
                        OtherWordAsc1_Position = &H1FF
                        i11 = i11 + 1
                    End If
                Next
                If Fixzk_position = &H1FF Then
                    Fixzk_position = &H20
                End If
                Word_Code = &H20
                OtherWordAsc1_Position = &H20
                For m = i + Space_Num To 20
                    If (m + Space_Num - 1) Mod 2 = 1 Then
                        RWcon.ConfigList(N + i11).IndataValue = (Word_Code << 8) + Fixzk_position
                        i11 = i11 + 1
                        Fixzk_position = &H20
                    End If
                Next
            End If
        Else
            For i = 0 To 9
                RWcon.ConfigList(N + i).IndataValue = &H2020
            Next
        End If
    End Sub
    '读写字库(功能码:9表示擦除字库;10表示显示字库;11表示读字库)
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As UInt16, Optional ByVal ByteNum As String = "0", Optional ByVal startProgressBar As Integer = -1, Optional ByVal endProgressBar As Integer = -1) As Boolean
        ' Runs one flash transfer with function code 9, 10 (write the hex text ByteNum) or 11
        ' (read). For writes and reads DataLeng counts hex characters, two per byte, and is sent
        ' in chunks of FHZLeng characters, each aimed at StartAddr plus the bytes already sent.
        ' Returns True only after every chunk is answered. Any failure jumps to L8, which sets
        ' ComData_Err to the opposite of the result and releases Com_Hold.
        debugPrint("#######字库操作", False)
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKu功能码" & FunNum & "起始地址" & Chr(9) & StartAddr & "长度" & DataLeng & "内容" & ByteNum, False)
        Dim DatabufferTX() As Byte = New Byte(0) {}
        Dim ByteRXD() As Byte = New Byte(9) {}
        Dim i, YZh, BF, FFf, j As UInt16
        Dim Succeed As Boolean
        Dim FHZLeng, CurrentOrder As UInt16
        Dim Num As Byte
        Dim Rxd_error As Byte = 3
        Dim Tx_error As Byte = 3
        CurrentOrder = 0
        Dim ByteNumLeng As UInt16 = DataLeng
        ' On Error GoTo L8 turns any runtime failure, such as a serial timeout or an out-of-range
        ' substring, into a False result instead of an exception.
        On Error GoTo L8
        ' Com_Hold stays set for the whole transfer and is cleared only at L8.
        Com_Hold = True
        ' Chunk size in hex characters: 104 (52 bytes) over USB, 52 (26 bytes) otherwise.
        If ComStyle = _ComType.USB Then
            FHZLeng = 104
        Else
            FHZLeng = 52
        End If

        If startProgressBar <> -1 Then
            BF = IIf(DataLeng <= FHZLeng, 1, Math.Ceiling(DataLeng / FHZLeng)) '1字符为1个包
        End If
' Over USB each new chunk gets a fresh frame number in Addr, cycling 1 to 255. Retries jump to
' LabRepeat_Tx instead and resend with the same number.
LabRepeatTxd:
        Tx_error = 3
        If ComStyle = _ComType.USB Then
            If YzCode = 255 Then
                YzCode = 0
            End If
            YzCode = YzCode + 1
            Addr = YzCode
        End If
LabRepeat_Tx:
        ' Example over serial with DataLeng 120: chunks of 52, 52 and 16 characters are written as
        ' 26, 26 and 8 bytes at StartAddr, +26 and +52.
        If DataLeng > FHZLeng Then
            '发送数量大于52
            YZh = FHZLeng
        Else
            YZh = DataLeng
        End If
        Succeed = False
        ' A communication error flagged elsewhere aborts before anything is sent, on first sends
        ' and retries alike.
        If Com_Err = True Then GoTo L8
        '开始计算要发送的字节
        If FunNum = 9 Then
            ' Ten-byte command frame: address, function, the 32-bit start address high byte first,
            ' a 16-bit length, then the checksum low byte first. CRCH and CRCL are seeded with
            ' &HFF and updated by Calc_CRC for each of the first eight bytes. For these commands
            ' YZh is just the small DataLeng the caller passes, such as 0, 1 or 2.
            DatabufferTX = New Byte(9) {}
            DatabufferTX(0) = Addr '地址 
            DatabufferTX(1) = FunNum '功能码
            DatabufferTX(2) = StartAddr >> 24
            DatabufferTX(3) = (StartAddr >> 16) And &HFF
            DatabufferTX(4) = (StartAddr >> 8) And &HFF
            DatabufferTX(5) = StartAddr And &HFF
            '擦除字库 长度是256个字节 1M byte SST39VF080  ST 65536/256=256
            DatabufferTX(6) = YZh >> 8 '数据长度H
            DatabufferTX(7) = YZh And &HFF 'L

            CRCH = &HFF
            CRCL = &HFF
            For i = 0 To 7 '存储方向与数据域带方向
                Calc_CRC(DatabufferTX(i))
            Next
            DatabufferTX(8) = CRCL
            DatabufferTX(9) = CRCH
        ElseIf FunNum = 10 Then '写字库必须为2的倍数,因CRC校验码需要补足偶数
            ' Write frame: seven header bytes, YZh/2 data bytes and two checksum bytes. The
            ' address advances by CurrentOrder/2 because CurrentOrder counts hex characters while
            ' flash addresses count bytes.
            DatabufferTX = New Byte(7 + YZh / 2 + 1) {}
            DatabufferTX(0) = Addr '地址 
            DatabufferTX(1) = FunNum '功能码
            DatabufferTX(2) = (StartAddr + (CurrentOrder / 2)) >> 24
            DatabufferTX(3) = ((StartAddr + (CurrentOrder / 2)) >> 16) And &HFF
            DatabufferTX(4) = ((StartAddr + (CurrentOrder / 2)) >> 8) And &HFF
            DatabufferTX(5) = (StartAddr + (CurrentOrder / 2)) And &HFF
            '发送数据
            DatabufferTX(6) = YZh / 2 '数据长度
            If YZh = 0 Then '数据00
                DatabufferTX(7) = Val("&h" & ByteNum.Substring(2 * CurrentOrder, 2))
            Else

                ' Data byte j is parsed from two hex characters at CurrentOrder + 2j; for example,
                ' "4E2D" at the start of a chunk gives bytes &H4E and &H2D.
                If YZh / 2 >= 1 Then
                    For j = 0 To (YZh / 2) - 1
                        DatabufferTX(7 + j) = Val("&h" & ByteNum.Substring((2 * j) + CurrentOrder, 2)) '获取2个字符
                    Next
                End If
            End If

            CRCH = &HFF
            CRCL = &HFF
            For j = 0 To 6 + YZh / 2 '存储方向与数据域带方向
                Calc_CRC(DatabufferTX(j))
            Next
            DatabufferTX(7 + YZh / 2) = CRCL
            DatabufferTX(8 + YZh / 2) = CRCH
        ElseIf FunNum = 11 Then
            ' Read request: the same header with the byte count in position 6 and no data, nine
            ' bytes in all.
            DatabufferTX = New Byte(8) {}
            DatabufferTX(0) = Addr '地址
            DatabufferTX(1) = FunNum '功能码
            DatabufferTX(2) = (StartAddr + (CurrentOrder / 2)) >> 24
            DatabufferTX(3) = ((StartAddr + (CurrentOrder / 2)) >> 16) And &HFF
            DatabufferTX(4) = ((StartAddr + (CurrentOrder / 2)) >> 8) And &HFF
            DatabufferTX(5) = (StartAddr + (CurrentOrder / 2)) And &HFF
            DatabufferTX(6) = (YZh / 2)
            CRCH = &HFF
            CRCL = &HFF
            For i = 0 To 6 '存储方向与数据域带方向
                Calc_CRC(DatabufferTX(i))
            Next
            DatabufferTX(7) = CRCL
            DatabufferTX(8) = CRCH
        End If

        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKu" & IIf(USB_Com, "USB", "COM") & "发送数据" & Chr(9) & Common_ACC7100.ByteArray2HexString(DatabufferTX), False)

        ' A zero from WriteReport means the USB report was not sent, which fails the transfer.
        If ComStyle = _ComType.USB Then
            If USB_HID_ACC7100.WriteReport(DatabufferTX) = 0 Then
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKuUSB发送数据失败", False)
                GoTo L8
            End If
        Else
            ' Both serial buffers are flushed before each send so an earlier reply cannot be taken
            ' for this one.
            COM.WriteTimeout = 2000
            COM.ReadTimeout = 2000
            COM.DiscardOutBuffer()
            COM.DiscardInBuffer()
            COM.Write(DatabufferTX, 0, DatabufferTX.Length)
        End If

        ' DatabufferTX is reused as the ten-byte receive buffer for the serial reply.
        ReDim DatabufferTX(9)

        ' USB replies to reads and writes carry YZh/2 payload bytes plus nine framing bytes, so
        ' ByteRXD is resized for each chunk.
        If FunNum = 10 Or FunNum = 11 Then '上位机功能码9  10  11
            ReDim ByteRXD(8 + YZh / 2)
        Else
            ReDim ByteRXD(9)
        End If
        If ComStyle = _ComType.USB Then
            ' The USB wait polls ReadReport while keeping the window responsive. It ends when a
            ' report arrives or Tmr_Rxd_Flag becomes True, and Tmr_Rxd is started with a 2000 ms
            ' interval for this wait.
            Tmr_Rxd_Flag = False
            Common_ACC7100.Tmr_Rxd.Interval = 2000
            Common_ACC7100.Tmr_Rxd.Enabled = True
            Do Until Tmr_Rxd_Flag

                Application.DoEvents() '不加上这句 窗体或控件将不刷新、不响应其他事件(如：点击其它按纽)，但程序仍在后台执行。
                If USB_HID_ACC7100.ReadReport(ByteRXD) Then Exit Do
                If Tmr_Rxd_Flag Then Exit Do '定时2秒时间到退出
                Application.DoEvents() '不加上这句 窗体或控件将不刷新、不响应其他事件(如：点击其它按纽)，但程序仍在后台执行。
            Loop
            Common_ACC7100.Tmr_Rxd.Enabled = False
            If WorkMain_ACC7100.PD_ZK_NewMethod() Then
                ' In the new scheme a read reply is accepted only when its last two bytes match
                ' the checksum of all earlier bytes. The payload, from index 7 up to the checksum,
                ' is then appended to readzkList.
                If FunNum = 11 Then
                    '计算CRC检验
                    CRCH = &HFF
                    CRCL = &HFF
                    For i = 0 To ByteRXD.Length - 3 '存储方向与数据域带方向
                        Calc_CRC(ByteRXD(i))
                    Next
                    If (ByteRXD(ByteRXD.Length - 2) = CRCL) And (ByteRXD(ByteRXD.Length - 1) = CRCH) Then
                        For i = 7 To ByteRXD.Length - 3
                            Common_ACC7100.readzkList.Add(ByteRXD(i))
                        Next
                        GoTo LabItem20_0
                    End If
                    ' A bad checksum resends the same chunk through LabRepeat_Tx. Rxd_error is not
                    ' reset between chunks, so the three retries are shared by the whole transfer.
                    If Rxd_error > 0 Then
                        Rxd_error = Rxd_error - 1
                        GoTo LabRepeat_Tx
                    Else
                        GoTo L8
                    End If
LabItem20_0:
                Else
                    ' Writes and erase-type commands must be answered with bytes 02, 55, AA at
                    ' positions 6 to 8; any other reply fails.
                    If ByteRXD(6) = &H2 And ByteRXD(7) = &H55 And ByteRXD(8) = &HAA Then
                    Else
                        GoTo L8
                    End If
                End If
            Else
                ' In the old scheme the only reply check is that byte 1 is not &H8A.
                If ByteRXD(1) = &H8A Then
                    GoTo L8
                End If
            End If
        Else
            ' The serial wait uses a 1000 ms interval on the same timer and flag.
            Tmr_Rxd_Flag = False
            Common_ACC7100.Tmr_Rxd.Interval = 1000
            Common_ACC7100.Tmr_Rxd.Enabled = True
            Do Until Tmr_Rxd_Flag
                ' Serial replies are expected to be exactly 10 bytes. A missing reply is
                ' logged, and the transfer fails.
                If COM.BytesToRead() = DatabufferTX.Length Then Exit Do
                Application.DoEvents()
            Loop
            Common_ACC7100.Tmr_Rxd.Enabled = False
            ' The reply is read only when exactly ten bytes are waiting; its content is logged and
            ' not examined further.
            If COM.BytesToRead() = DatabufferTX.Length Then
                COM.Read(DatabufferTX, 0, DatabufferTX.Length)
                COM.DiscardInBuffer()
            Else

                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "数据失败Com口没有回数据", False)
                GoTo L8
            End If
        End If

        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKu收到数据" & Chr(9) & Common_ACC7100.ByteArray2HexString(DatabufferTX), False)

        ' The bar grows by 5 per chunk and wraps back to 2 before reaching 100, so it shows
        ' activity rather than the share of the transfer done.
        If startProgressBar <> -1 Then '启动进度条
            If Common.ProgressBar.Value < 97 Then
                Common.ProgressBar.Value = Common.ProgressBar.Value + 5
            Else
                Common.ProgressBar.Value = 2
            End If
        End If

        ' With data remaining, CurrentOrder moves forward one chunk and a new frame starts; the 2
        ' ms pause spaces out consecutive chunks.
        If DataLeng <= FHZLeng Then
        Else
            CurrentOrder = CurrentOrder + FHZLeng '分多包 发送时用于索引位置 接收时用于接收数量的累加
            DataLeng = DataLeng - FHZLeng
            Threading.Thread.Sleep(2)
            GoTo LabRepeatTxd
        End If
        Succeed = True
L8:
        ' All exits arrive here. ComData_Err mirrors the outcome, which lets callers such as
        ' setMonitorString see that the last transfer failed.
        If Succeed = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False

        ReadWriteZiKu = Succeed '操作结果
    End Function
    ''' <summary>
    ''' Sends two function 9 commands at &amp;H8004000, first with length 0 and then 1. If either
    ''' fails it sets WorkNum to 0, and the progress bar is shown only when both succeed.
    ''' </summary>
    Public Sub ClrFlashZK()
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ClrFlashZK解锁Chinese_Addr &H8004000  ", False)
        If ReadWriteZiKu(ModAddr, 9, &H8004000, 0) = False Then '解锁
            WorkNum = 0 '停止操作
        Else
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ClrFlashZK擦除Chinese_Addr &H8004000  ", False)
            If ReadWriteZiKu(ModAddr, 9, &H8004000, 1) = False Then '进行擦除4k
                WorkNum = 0 '停止操作
            Else
                Common.ProgressBar.Visible = True
            End If
        End If
    End Sub
    '写入中文
    Public Sub WriteFlashZK(Optional ByVal startProgressBar As Integer = -1, Optional ByVal endProgressBar As Integer = -1)
        ' When ZK.WriteChinese is set, ZK.ByteNum is rebuilt as the 48-hex-character bitmap of
        ' every character in StrWord, OtherStrWord and LabelStrWord, in that order. Glyph k of the
        ' combined table therefore sits 24*k bytes after &H8004000, matching the old-scheme codes.
        ' Otherwise, when ZK.WriteOther is set, the current ZK.ByteNum is written at &H803E800.
        ' Each write is followed by a function 9 command with length 2 at the same address. A
        ' failure sets WorkNum to 0 and returns.
        Dim i As UInt16
        Dim LengStr1, LengStr2, LengStr3 As UInt16
        If ZK.WriteChinese Then
            ZK.ByteNum = ""
            LengStr1 = Len(ZK.StrWord)
            For i = 1 To LengStr1
                ZK.ByteNum = ZK.ByteNum & GetZiku(AscW(Mid(ZK.StrWord, i, 1)))
            Next
            LengStr2 = Len(ZK.OtherStrWord)
            For i = 1 To LengStr2
                ZK.ByteNum = ZK.ByteNum & GetZiku(AscW(Mid(ZK.OtherStrWord, i, 1)))
            Next
            LengStr3 = Len(ZK.LabelStrWord)
            For i = 1 To LengStr3
                ZK.ByteNum = ZK.ByteNum & GetZiku(AscW(Mid(ZK.LabelStrWord, i, 1)))
            Next
            ' ZK.WritingZK is raised for the upload and lowered on both outcomes.
            ZK.WritingZK = True
            ' Example: three characters give 144 hex characters, 72 bytes, sent over serial in
            ' chunks of 52, 52 and 40 characters.
            If ReadWriteZiKu(ModAddr, 10, &H8004000, Len(ZK.ByteNum), ZK.ByteNum, startProgressBar, endProgressBar) = False Then
                MsgBox(Common_ACC7100.Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Common.ModName)
                ' WriteChineseFail records the failure for other code. ZK.ByteNum keeps the
                ' bitmaps here because the routine returns before clearing it.
                ZK.WriteChineseFail = True
                ZK.WritingZK = False
                WorkNum = 0
                Exit Sub
            Else
                ZK.WritingZK = False

                If ReadWriteZiKu(ModAddr, 9, &H8004000, 2) = False Then '进行擦除4k
                    WorkNum = 0 '停止操作
                    Exit Sub
                End If
            End If
        Else
            If ZK.WriteOther Then
                If ReadWriteZiKu(ModAddr, 10, &H803E800, Len(ZK.ByteNum), ZK.ByteNum, startProgressBar, endProgressBar) = False Then
                    MsgBox(Common_ACC7100.Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Common.ModName)
                    WorkNum = 0
                    Exit Sub
                End If
                If ReadWriteZiKu(ModAddr, 9, &H803E800, 2) = False Then    '进行擦除4k
                    WorkNum = 0 '停止操作
                    Exit Sub
                End If
            End If
        End If
        ZK.ByteNum = ""
    End Sub
    '写入中文
    Public Sub WriteUcode(Optional ByVal startProgressBar As Integer = -1, Optional ByVal endProgressBar As Integer = -1)
        ' Writes the character-table header and Unicode lists at device address &H4E20. The header
        ' at offset 2 holds three four-digit hex counts, six bytes in all, so the Unicode list
        ' starts at offset 8. It has two bytes per character, in StrWord, OtherStrWord,
        ' LabelStrWord order. On success WStrWordUcodeFlag is cleared and ComCmd.ReadUcode is set.
        Dim i As UInt16
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "StrWordWriteUcode: " & ZK.StrWord.Length & Chr(9) & ZK.StrWord, False)
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "LabelStrWordWriteUcode: " & ZK.LabelStrWord.Length & Chr(9) & ZK.LabelStrWord, False)
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "OtherStrWordWriteUcode: " & ZK.OtherStrWord.Length & Chr(9) & ZK.OtherStrWord, False)
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "OtherStrAscWriteUcode: " & ZK.OtherStrAsc.Length & Chr(9) & ZK.OtherStrAsc, False)

        ' Example: 3 OtherStrWord, 0 OtherStrAsc and 2 LabelStrWord characters give
        ' "000300000002".
        ZK.ByteNum = Mid(Hex(Len(ZK.OtherStrWord) + 65536), 2, 4) & _
        Mid(Hex(Len(ZK.OtherStrAsc) + 65536), 2, 4) & _
        Mid(Hex(Len(ZK.LabelStrWord) + 65536), 2, 4)
        ' With WStrWordUcodeFlag set, ReadWriteData is first called for &H4E20 with the StrWord
        ' length, and the later list write includes StrWord. Without the flag the StrWord entries
        ' are not rewritten.
        If ZK.WStrWordUcodeFlag Then '不存在中文,则加载时不读该UNICODE EN
            i = 2
            Common_ACC7100.ReadWriteData(0, 6, &H4E20, Len(ZK.StrWord), 0, -1, 100) '第二行WL
        Else
            i = 2
        End If
        If ReadWriteZiKu(ModAddr, 10, &H4E20 + i, Len(ZK.ByteNum), ZK.ByteNum) = False Then
            MsgBox(Common_ACC7100.Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Common.ModName)
            WorkNum = 0
        Else
            ' Without the flag the list is written just past the StrWord entries; with 5 StrWord
            ' characters that is offset 5*2+8 = 18.
            If ZK.WStrWordUcodeFlag Then
                ZK.ByteNum = ZK.StrWordUcode & ZK.OtherStrWordUcode & ZK.LabelStrWordUcode
                i = 8
            Else
                ZK.ByteNum = ZK.OtherStrWordUcode & ZK.LabelStrWordUcode
                i = Len(ZK.StrWord) * 2 + 8
            End If
            ' When both lists are empty, nothing more is sent.
            If Len(ZK.ByteNum) > 0 Then
                If ReadWriteZiKu(ModAddr, 10, &H4E20 + i, Len(ZK.ByteNum), ZK.ByteNum) = False Then
                    MsgBox(Common_ACC7100.Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Common.ModName)
                    WorkNum = 0
                    Exit Sub
                End If
            End If
            ZK.WStrWordUcodeFlag = False
            ComCmd.ReadUcode = True
        End If
    End Sub
    ''' <summary>
    ''' Uploads ZK.MenuString, the hex codes WriteZiKu built for menu text, to &amp;H800C000. Before
    ''' that it sends function 9 with lengths 0 and 1 at the same address. A failure sets WorkNum to
    ''' 0 and returns with the progress bar still visible. The bar is set to 50 after those commands
    ''' and to 100 after the write. A completion message is shown only when ZK.WritingLang is set.
    ''' </summary>
    Public Sub WriteFlashString(Optional ByVal startProgressBar As Integer = -1, Optional ByVal endProgressBar As Integer = -1)
        Dim PNum As Integer
        Common.ProgressBar.Visible = True
        PNum = Len(ZK.ByteNum) / 2 / 2048 '页码
        ' ZK.ByteNum is reused as the outgoing hex text, so it is overwritten with the menu codes
        ' and cleared at the end.
        ZK.ByteNum = ZK.MenuString
        If ReadWriteZiKu(ModAddr, 9, &H800C000, 0) = False Then    '解锁
            WorkNum = 0 '停止操作
            Exit Sub
        End If
        If ReadWriteZiKu(ModAddr, 9, &H800C000, 1) = False Then    '进行擦除4k
            WorkNum = 0 '停止操作
            Exit Sub
        End If
        Common.ProgressBar.Value = 50
        If ReadWriteZiKu(ModAddr, 10, &H800C000, Len(ZK.ByteNum), ZK.ByteNum, startProgressBar, endProgressBar) = False Then
            MsgBox(Common_ACC7100.Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Common.ModName)
            WorkNum = 0
            Exit Sub
        End If
        Common.ProgressBar.Value = 100
        Common.ProgressBar.Visible = False
        If ComCmd.WConfig = False Then
        End If
        If ZK.WritingLang Then
            Common.ProgressBar.Value = 100
            MsgBox(Common_ACC7100.Info(ParaSet_ACC7100.info_Text.模块配置写入完成), MsgBoxStyle.Information, Common.ModName)
            If ComCmd.WConfig = False Then
            End If
            ZK.WritingLang = False
        End If
        ZK.WritingLang = False
        ZK.ByteNum = ""
    End Sub
    ''' <summary>
    ''' Returns the 24-byte bitmap of one character as 48 hex digits, read from a font file next to
    ''' the executable. Code points below &amp;H3000, offsets past the file's end, or a missing file
    ''' give 48 zeros. Korean syllables &amp;HAC00 to &amp;HD7AF come from a separate file and are
    ''' copied unchanged. Other code points are reordered bit by bit. The whole font file is read on
    ''' every call.
    ''' </summary>
    Public Function GetZiku(ByVal StrUcode As UInt16) As String
        '读字库 StrUcode的UNICODE编码
        Dim Str12 As System.Text.StringBuilder = New StringBuilder
        Dim Abc() As Byte '汉字点阵
        Dim Abc1(23) As Byte '汉字点阵
        Dim StrAdd As UInt32
        Dim i As Integer
        Dim Dim_String() As String = New String(47) {}
        Dim Dim_String1() As String = New String(47) {}
        Dim FileBuff() As Byte
        Dim I1 As Integer = 0
        Dim k1 As Integer '判断二检制的位数
        Dim N As Byte
        Dim B_ZF As Boolean = False
        Dim StrPath As String
        Dim StrFileAdd As Byte
        Dim StrFileLow As Byte
        Dim fs As System.IO.FileStream
        Dim LL As Int64
        StrFileAdd = (StrUcode And &HFF00) / 256
        StrFileLow = (StrUcode And &HFF)
        If StrUcode < &H3000 Then
            GetZiku = "000000000000000000000000000000000000000000000000"
            Exit Function
        End If
        If StrUcode >= &HAC00 And StrUcode <= &HD7AF Then
            '加载韩文
            StrPath = Application.StartupPath & "\hzk12f-AC00-D7AF.dat"
            ' Each character takes 24 bytes, so the offset is its distance from the file's first
            ' code point times 24; &H3001, for instance, starts at byte 24.
            StrAdd = (StrUcode - &HAC00) * 24
            B_ZF = True
        Else
            StrAdd = (StrUcode - &H3000) * 24
            StrPath = Application.StartupPath & "\hzk12f.dat"
            B_ZF = False
        End If
        If System.IO.File.Exists(StrPath) Then
            fs = New System.IO.FileStream(StrPath, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            LL = fs.Length '大小
            ReDim Abc(0 To LL - 1S)
            fs.Read(Abc, 0, Abc.Length)
            fs.Close()
            If StrAdd >= Abc.Length Then Return "000000000000000000000000000000000000000000000000"
        Else
            MsgBox(Common_ACC7100.Info(ParaSet_ACC7100.info_Text.缺少字库文件_请与厂家联系), MsgBoxStyle.Information, Common.ModName)
            Return "000000000000000000000000000000000000000000000000"
        End If
        ReDim FileBuff(23)
        For i = 0 To 23
            Abc1(i) = Abc(StrAdd + i)
        Next
        If B_ZF Then

            ' Korean bitmaps are sent exactly as stored.
            For N = 0 To 23
                If Len(Hex(Abc1(N))) = 1 Then
                    Str12.Append("0" & Hex(Abc1(N)))
                ElseIf Len(Hex(Abc1(N))) = 2 Then
                    Str12.Append(Hex(Abc1(N)))
                End If
            Next
        Else
            ' The source is read as 12 rows of two bytes, row r in bytes 2r and 2r+1. The first
            ' byte holds columns 0 to 7 from its top bit, and the second holds columns 8 to 11 in
            ' its top four bits. Output bytes 0 to 11 hold columns 0 to 11 of rows 0 to 5, built
            ' from row 5 down to row 0 and shifted left 2. Row 0 thus ends in bit 2 and row 5 in
            ' bit 7, at most 252, which fits a Byte.
            For N = 0 To 7 '主代码
                FileBuff(N) = 0
                For k1 = 0 To 5 Step 1
                    FileBuff(N) = FileBuff(N) * 2 + ((Abc1(((5 - k1) * 2)) And (2 ^ (7 - N))) / (2 ^ (7 - N)))
                Next k1
                FileBuff(N) = FileBuff(N) * &H4
            Next N

            For N = 8 To 11
                FileBuff(N) = 0
                For k1 = 0 To 5 Step 1
                    FileBuff(N) = FileBuff(N) * 2 + ((Abc1(((5 - k1) * 2 + 1)) And (2 ^ (15 - N))) / (2 ^ (15 - N)))
                Next k1
                FileBuff(N) = FileBuff(N) * &H4
            Next N
            ' Output bytes 12 to 23 hold the same columns for rows 6 to 11, unshifted, so row 6
            ' lands in bit 0 and row 11 in bit 5.
            For N = 12 To 19
                FileBuff(N) = 0
                For k1 = 0 To 5 Step 1
                    FileBuff(N) = FileBuff(N) * 2 + ((Abc1(((3 - k1) * 2 + 16)) And (2 ^ (19 - N))) / (2 ^ (19 - N)))
                Next k1
            Next N

            For N = 20 To 23
                FileBuff(N) = 0
                For k1 = 0 To 5 Step 1
                    FileBuff(N) = FileBuff(N) * 2 + ((Abc1(((3 - k1) * 2 + 17)) And (2 ^ (27 - N))) / (2 ^ (27 - N)))
                Next k1
            Next N
            ' Hex drops leading zeros, so single-digit values are padded to keep two digits per
            ' byte and 48 in total.
            For N = 0 To 23
                If Len(Hex(FileBuff(N))) = 1 Then
                    Str12.Append("0" & Hex(FileBuff(N)))
                ElseIf Len(Hex(FileBuff(N))) = 2 Then
                    Str12.Append(Hex(FileBuff(N)))
                End If
            Next
        End If
        debugPrint(StrUcode & "    " & Str12.ToString & IIf(B_ZF, "韩文################", ""), False)
        GetZiku = Str12.ToString
    End Function
End Module
