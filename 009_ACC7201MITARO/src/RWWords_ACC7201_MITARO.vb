' Converts the module's display labels between text and the packed 16-bit entries of the BigConfig
' blocks, keeps the character tables in ZK, and sends those tables, their glyphs and a menu string
' to the device in framed chunks with a CRC. WriteZiKu registers text so that each wide character
' gets an index across ZK.StrWord, ZK.OtherStrWord and ZK.LabelStrWord. string_Conversion_A packs
' text into ten IndataValue entries using those indices, and string_Conversion_B unpacks entries
' using the same index order. The flash writers build hex strings in ZK.ByteNum from GetZiku
' bitmaps, Unicode codes or ZK.MenuString and hand them to ReadWriteZiKu, which splits them into
' frames over USB or the serial port. Because the tables and ByteNum are shared, characters must
' be registered before they are packed.
Imports System.Windows.Forms
Imports System.IO
Imports NorleNix
Imports NorleNix.Common

Module RWWords_ACC7201_MITARO
    ''' <summary>
    ''' Fills Config_string through stringFromConfig, reading each label as ten entries from a fixed
    ''' starting index in its block; the same fromIndata flag is handed to every call.
    ''' </summary>
    Public Sub Get_Config_string(Optional fromIndata As Boolean = False)
        ' Sensor labels begin 44 entries apart (122, 166, … 430), so each ten-entry label is
        ' followed by 34 entries that are not touched here.
        Config_string.传感器3字符串 = stringFromConfig(BigConfig_Sensor, 122, 10, fromIndata)
        Config_string.传感器4字符串 = stringFromConfig(BigConfig_Sensor, 166, 10, fromIndata)
        Config_string.传感器5字符串 = stringFromConfig(BigConfig_Sensor, 210, 10, fromIndata)
        Config_string.传感器6字符串 = stringFromConfig(BigConfig_Sensor, 254, 10, fromIndata)
        Config_string.传感器7字符串 = stringFromConfig(BigConfig_Sensor, 298, 10, fromIndata)
        Config_string.传感器8字符串 = stringFromConfig(BigConfig_Sensor, 342, 10, fromIndata)
        Config_string.传感器9字符串 = stringFromConfig(BigConfig_Sensor, 386, 10, fromIndata)
        Config_string.传感器10字符串 = stringFromConfig(BigConfig_Sensor, 430, 10, fromIndata)

        ' BigConfig_Input labels start at 5 and step by 15; the BigConfig_Maintain labels below
        ' step by 23.
        Config_string.开关量输入口1显示字符串 = stringFromConfig(BigConfig_Input, 5, 10, fromIndata)
        Config_string.开关量输入口2显示字符串 = stringFromConfig(BigConfig_Input, 20, 10, fromIndata)
        Config_string.开关量输入口3显示字符串 = stringFromConfig(BigConfig_Input, 35, 10, fromIndata)
        Config_string.开关量输入口4显示字符串 = stringFromConfig(BigConfig_Input, 50, 10, fromIndata)
        Config_string.开关量输入口5显示字符串 = stringFromConfig(BigConfig_Input, 65, 10, fromIndata)
        Config_string.开关量输入口6显示字符串 = stringFromConfig(BigConfig_Input, 80, 10, fromIndata)
        Config_string.开关量输入口7显示字符串 = stringFromConfig(BigConfig_Input, 95, 10, fromIndata)
        Config_string.开关量输入口8显示字符串 = stringFromConfig(BigConfig_Input, 110, 10, fromIndata)
        Config_string.开关量输入口9显示字符串 = stringFromConfig(BigConfig_Input, 125, 10, fromIndata)
        Config_string.开关量输入口10显示字符串 = stringFromConfig(BigConfig_Input, 140, 10, fromIndata)
        Config_string.维护8标签 = stringFromConfig(BigConfig_Maintain, 174, 10, fromIndata)
        Config_string.维护9标签 = stringFromConfig(BigConfig_Maintain, 197, 10, fromIndata)
        Config_string.维护10标签 = stringFromConfig(BigConfig_Maintain, 220, 10, fromIndata)

        ' Both AIN8 blocks share one layout, with labels at 36 plus multiples of 44, up to 344.
        Config_string.AIN8传感器1字符串 = stringFromConfig(BigConfig_AIN8, 36, 10, fromIndata)
        Config_string.AIN8传感器2字符串 = stringFromConfig(BigConfig_AIN8, 80, 10, fromIndata)
        Config_string.AIN8传感器3字符串 = stringFromConfig(BigConfig_AIN8, 124, 10, fromIndata)
        Config_string.AIN8传感器4字符串 = stringFromConfig(BigConfig_AIN8, 168, 10, fromIndata)
        Config_string.AIN8传感器5字符串 = stringFromConfig(BigConfig_AIN8, 212, 10, fromIndata)
        Config_string.AIN8传感器6字符串 = stringFromConfig(BigConfig_AIN8, 256, 10, fromIndata)
        Config_string.AIN8传感器7字符串 = stringFromConfig(BigConfig_AIN8, 300, 10, fromIndata)
        Config_string.AIN8传感器8字符串 = stringFromConfig(BigConfig_AIN8, 344, 10, fromIndata)
        Config_string.AIN8_2传感器1字符串 = stringFromConfig(BigConfig_AIN8_2, 36, 10, fromIndata)
        Config_string.AIN8_2传感器2字符串 = stringFromConfig(BigConfig_AIN8_2, 80, 10, fromIndata)
        Config_string.AIN8_2传感器3字符串 = stringFromConfig(BigConfig_AIN8_2, 124, 10, fromIndata)
        Config_string.AIN8_2传感器4字符串 = stringFromConfig(BigConfig_AIN8_2, 168, 10, fromIndata)
        Config_string.AIN8_2传感器5字符串 = stringFromConfig(BigConfig_AIN8_2, 212, 10, fromIndata)
        Config_string.AIN8_2传感器6字符串 = stringFromConfig(BigConfig_AIN8_2, 256, 10, fromIndata)
        Config_string.AIN8_2传感器7字符串 = stringFromConfig(BigConfig_AIN8_2, 300, 10, fromIndata)
        Config_string.AIN8_2传感器8字符串 = stringFromConfig(BigConfig_AIN8_2, 344, 10, fromIndata)
        ' From MonitorVersion 31 on, BigConfig_Str holds a second copy of the labels packed back
        ' to back, ten entries each, at 0 to 200; below 31 the _Str fields keep whatever they held
        ' before.
        If MonitorVersion >= 31 Then
            Config_string.传感器3字符串_Str = stringFromConfig(BigConfig_Str, 0, 10, fromIndata)
            Config_string.传感器4字符串_Str = stringFromConfig(BigConfig_Str, 10, 10, fromIndata)
            Config_string.传感器5字符串_Str = stringFromConfig(BigConfig_Str, 20, 10, fromIndata)
            Config_string.传感器6字符串_Str = stringFromConfig(BigConfig_Str, 30, 10, fromIndata)
            Config_string.传感器7字符串_Str = stringFromConfig(BigConfig_Str, 40, 10, fromIndata)
            Config_string.传感器8字符串_Str = stringFromConfig(BigConfig_Str, 50, 10, fromIndata)
            Config_string.传感器9字符串_Str = stringFromConfig(BigConfig_Str, 60, 10, fromIndata)
            Config_string.传感器10字符串_Str = stringFromConfig(BigConfig_Str, 70, 10, fromIndata)
            Config_string.开关量输入口1显示字符串_Str = stringFromConfig(BigConfig_Str, 80, 10, fromIndata)
            Config_string.开关量输入口2显示字符串_Str = stringFromConfig(BigConfig_Str, 90, 10, fromIndata)
            Config_string.开关量输入口3显示字符串_Str = stringFromConfig(BigConfig_Str, 100, 10, fromIndata)
            Config_string.开关量输入口4显示字符串_Str = stringFromConfig(BigConfig_Str, 110, 10, fromIndata)
            Config_string.开关量输入口5显示字符串_Str = stringFromConfig(BigConfig_Str, 120, 10, fromIndata)
            Config_string.开关量输入口6显示字符串_Str = stringFromConfig(BigConfig_Str, 130, 10, fromIndata)
            Config_string.开关量输入口7显示字符串_Str = stringFromConfig(BigConfig_Str, 140, 10, fromIndata)
            Config_string.开关量输入口8显示字符串_Str = stringFromConfig(BigConfig_Str, 150, 10, fromIndata)
            Config_string.开关量输入口9显示字符串_Str = stringFromConfig(BigConfig_Str, 160, 10, fromIndata)
            Config_string.开关量输入口10显示字符串_Str = stringFromConfig(BigConfig_Str, 170, 10, fromIndata)
            Config_string.维护8标签_Str = stringFromConfig(BigConfig_Str, 180, 10, fromIndata)
            Config_string.维护9标签_Str = stringFromConfig(BigConfig_Str, 190, 10, fromIndata)
            Config_string.维护10标签_Str = stringFromConfig(BigConfig_Str, 200, 10, fromIndata)
        End If


    End Sub
    ''' <summary>
    ''' Reads the same labels into Monitor_string, always passing False as the flag, whereas in
    ''' Get_Config_string the caller chooses it.
    ''' </summary>
    Public Sub Get_Monitor_string()
        Monitor_string.传感器3字符串 = stringFromConfig(BigConfig_Sensor, 122, 10, False)
        Monitor_string.传感器4字符串 = stringFromConfig(BigConfig_Sensor, 166, 10, False)
        Monitor_string.传感器5字符串 = stringFromConfig(BigConfig_Sensor, 210, 10, False)
        Monitor_string.传感器6字符串 = stringFromConfig(BigConfig_Sensor, 254, 10, False)
        Monitor_string.传感器7字符串 = stringFromConfig(BigConfig_Sensor, 298, 10, False)
        Monitor_string.传感器8字符串 = stringFromConfig(BigConfig_Sensor, 342, 10, False)
        Monitor_string.传感器9字符串 = stringFromConfig(BigConfig_Sensor, 386, 10, False)
        Monitor_string.传感器10字符串 = stringFromConfig(BigConfig_Sensor, 430, 10, False)

        Monitor_string.开关量输入口1显示字符串 = stringFromConfig(BigConfig_Input, 5, 10, False)
        Monitor_string.开关量输入口2显示字符串 = stringFromConfig(BigConfig_Input, 20, 10, False)
        Monitor_string.开关量输入口3显示字符串 = stringFromConfig(BigConfig_Input, 35, 10, False)
        Monitor_string.开关量输入口4显示字符串 = stringFromConfig(BigConfig_Input, 50, 10, False)
        Monitor_string.开关量输入口5显示字符串 = stringFromConfig(BigConfig_Input, 65, 10, False)
        Monitor_string.开关量输入口6显示字符串 = stringFromConfig(BigConfig_Input, 80, 10, False)
        Monitor_string.开关量输入口7显示字符串 = stringFromConfig(BigConfig_Input, 95, 10, False)
        Monitor_string.开关量输入口8显示字符串 = stringFromConfig(BigConfig_Input, 110, 10, False)
        Monitor_string.开关量输入口9显示字符串 = stringFromConfig(BigConfig_Input, 125, 10, False)
        Monitor_string.开关量输入口10显示字符串 = stringFromConfig(BigConfig_Input, 140, 10, False)
        Monitor_string.维护8标签 = stringFromConfig(BigConfig_Maintain, 174, 10, False)
        Monitor_string.维护9标签 = stringFromConfig(BigConfig_Maintain, 197, 10, False)
        Monitor_string.维护10标签 = stringFromConfig(BigConfig_Maintain, 220, 10, False)

        Monitor_string.AIN8传感器1字符串 = stringFromConfig(BigConfig_AIN8, 36, 10, False)
        Monitor_string.AIN8传感器2字符串 = stringFromConfig(BigConfig_AIN8, 80, 10, False)
        Monitor_string.AIN8传感器3字符串 = stringFromConfig(BigConfig_AIN8, 124, 10, False)
        Monitor_string.AIN8传感器4字符串 = stringFromConfig(BigConfig_AIN8, 168, 10, False)
        Monitor_string.AIN8传感器5字符串 = stringFromConfig(BigConfig_AIN8, 212, 10, False)
        Monitor_string.AIN8传感器6字符串 = stringFromConfig(BigConfig_AIN8, 256, 10, False)
        Monitor_string.AIN8传感器7字符串 = stringFromConfig(BigConfig_AIN8, 300, 10, False)
        Monitor_string.AIN8传感器8字符串 = stringFromConfig(BigConfig_AIN8, 344, 10, False)
        Monitor_string.AIN8_2传感器1字符串 = stringFromConfig(BigConfig_AIN8_2, 36, 10, False)
        Monitor_string.AIN8_2传感器2字符串 = stringFromConfig(BigConfig_AIN8_2, 80, 10, False)
        Monitor_string.AIN8_2传感器3字符串 = stringFromConfig(BigConfig_AIN8_2, 124, 10, False)
        Monitor_string.AIN8_2传感器4字符串 = stringFromConfig(BigConfig_AIN8_2, 168, 10, False)
        Monitor_string.AIN8_2传感器5字符串 = stringFromConfig(BigConfig_AIN8_2, 212, 10, False)
        Monitor_string.AIN8_2传感器6字符串 = stringFromConfig(BigConfig_AIN8_2, 256, 10, False)
        Monitor_string.AIN8_2传感器7字符串 = stringFromConfig(BigConfig_AIN8_2, 300, 10, False)
        Monitor_string.AIN8_2传感器8字符串 = stringFromConfig(BigConfig_AIN8_2, 344, 10, False)

        If MonitorVersion >= 31 Then
            Monitor_string.传感器3字符串_Str = stringFromConfig(BigConfig_Str, 0, 10, False)
            Monitor_string.传感器4字符串_Str = stringFromConfig(BigConfig_Str, 10, 10, False)
            Monitor_string.传感器5字符串_Str = stringFromConfig(BigConfig_Str, 20, 10, False)
            Monitor_string.传感器6字符串_Str = stringFromConfig(BigConfig_Str, 30, 10, False)
            Monitor_string.传感器7字符串_Str = stringFromConfig(BigConfig_Str, 40, 10, False)
            Monitor_string.传感器8字符串_Str = stringFromConfig(BigConfig_Str, 50, 10, False)
            Monitor_string.传感器9字符串_Str = stringFromConfig(BigConfig_Str, 60, 10, False)
            Monitor_string.传感器10字符串_Str = stringFromConfig(BigConfig_Str, 70, 10, False)
            Monitor_string.开关量输入口1显示字符串_Str = stringFromConfig(BigConfig_Str, 80, 10, False)
            Monitor_string.开关量输入口2显示字符串_Str = stringFromConfig(BigConfig_Str, 90, 10, False)
            Monitor_string.开关量输入口3显示字符串_Str = stringFromConfig(BigConfig_Str, 100, 10, False)
            Monitor_string.开关量输入口4显示字符串_Str = stringFromConfig(BigConfig_Str, 110, 10, False)
            Monitor_string.开关量输入口5显示字符串_Str = stringFromConfig(BigConfig_Str, 120, 10, False)
            Monitor_string.开关量输入口6显示字符串_Str = stringFromConfig(BigConfig_Str, 130, 10, False)
            Monitor_string.开关量输入口7显示字符串_Str = stringFromConfig(BigConfig_Str, 140, 10, False)
            Monitor_string.开关量输入口8显示字符串_Str = stringFromConfig(BigConfig_Str, 150, 10, False)
            Monitor_string.开关量输入口9显示字符串_Str = stringFromConfig(BigConfig_Str, 160, 10, False)
            Monitor_string.开关量输入口10显示字符串_Str = stringFromConfig(BigConfig_Str, 170, 10, False)
            Monitor_string.维护8标签_Str = stringFromConfig(BigConfig_Str, 180, 10, False)
            Monitor_string.维护9标签_Str = stringFromConfig(BigConfig_Str, 190, 10, False)
            Monitor_string.维护10标签_Str = stringFromConfig(BigConfig_Str, 200, 10, False)

            ' When entry 2 of BigConfig_Module is nonzero on a version 31 or later monitor, the
            ' _Str copies replace the main labels. AIN8 labels have no _Str copy and are never
            ' replaced.
            If BigConfig_Module.ConfigList(2).ModValue <> 0 Then
                Monitor_string.传感器3字符串 = Monitor_string.传感器3字符串_Str
                Monitor_string.传感器4字符串 = Monitor_string.传感器4字符串_Str
                Monitor_string.传感器5字符串 = Monitor_string.传感器5字符串_Str
                Monitor_string.传感器6字符串 = Monitor_string.传感器6字符串_Str
                Monitor_string.传感器7字符串 = Monitor_string.传感器7字符串_Str
                Monitor_string.传感器8字符串 = Monitor_string.传感器8字符串_Str
                Monitor_string.传感器9字符串 = Monitor_string.传感器9字符串_Str
                Monitor_string.传感器10字符串 = Monitor_string.传感器10字符串_Str
                Monitor_string.开关量输入口1显示字符串 = Monitor_string.开关量输入口1显示字符串_Str
                Monitor_string.开关量输入口2显示字符串 = Monitor_string.开关量输入口2显示字符串_Str
                Monitor_string.开关量输入口3显示字符串 = Monitor_string.开关量输入口3显示字符串_Str
                Monitor_string.开关量输入口4显示字符串 = Monitor_string.开关量输入口4显示字符串_Str
                Monitor_string.开关量输入口5显示字符串 = Monitor_string.开关量输入口5显示字符串_Str
                Monitor_string.开关量输入口6显示字符串 = Monitor_string.开关量输入口6显示字符串_Str
                Monitor_string.开关量输入口7显示字符串 = Monitor_string.开关量输入口7显示字符串_Str
                Monitor_string.开关量输入口8显示字符串 = Monitor_string.开关量输入口8显示字符串_Str
                Monitor_string.开关量输入口9显示字符串 = Monitor_string.开关量输入口9显示字符串_Str
                Monitor_string.开关量输入口10显示字符串 = Monitor_string.开关量输入口10显示字符串_Str
                Monitor_string.维护8标签 = Monitor_string.维护8标签_Str
                Monitor_string.维护9标签 = Monitor_string.维护9标签_Str
                Monitor_string.维护10标签 = Monitor_string.维护10标签_Str
            End If
        End If
    End Sub

    ''' <summary>
    ''' Decodes ten entries from index N into text, reversing string_Conversion_A. Each entry holds
    ''' two bytes, with the first byte in the low half. A byte below 250 is a character code. A byte
    ''' of 250 or more is a lead byte: together with the byte after it, it forms a zero-based index
    ''' into StrWord, then OtherStrWord, then LabelStrWord joined.
    ''' </summary>
    Public Function string_Conversion_B(RWcon As BigConfig, N As Int16, Optional FromIndataValue As Boolean = False) As String
        Dim J1 As Byte = 0
        Dim I1 As UInt16 = 0
        Dim I2 As UInt16 = 0
        Dim Qchar As String = ""
        Dim P As UInt16 = 0
        J1 = 0
        ' J1 runs from 0 to 9, so exactly ten entries are read; a lead byte in the high half of
        ' the last entry is dropped when the loop ends.
        While J1 <= 9
            If FromIndataValue Then
                P = RWcon.ConfigList(N + J1).IndataValue
            Else
                P = RWcon.ConfigList(N + J1).ModValue
            End If
            ' Swaps the two bytes so that the first stored byte becomes the high byte of I1. For
            ' example, an entry of 16961 (&H4241) gives I1 = 65 * 256 + 66 = 16706, which appends
            ' 'A' and then 'B'.
            I1 = (P And 255) * 256 + (P >> 8 And 255)
            ' I2 is zero unless the previous entry ended with a lead byte, in which case this
            ' entry's first byte completes that pair.
            If I2 = 0 Then
                ' I1 of 64000 or more means its high byte is at least 250 (250 * 256 = 64000), so
                ' both bytes form one index. Example: entry (44 << 8) + 251 gives I1 = 251 * 256 +
                ' 44 = 64300, and P = (251 - 250) * 256 + 44 = 300, which is the 301st character
                ' of the joined tables.
                If I1 >= 64000 Then
                    P = ((I1 >> 8 And 255) - 250) * 256 + (I1 And 255)
                    ' An index past the end of all three tables becomes two spaces, keeping the
                    ' width that a wide character would take.
                    If P >= Microsoft.VisualBasic.Len(ZK.StrWord) + Microsoft.VisualBasic.Len(ZK.OtherStrWord) + Microsoft.VisualBasic.Len(ZK.LabelStrWord) Then
                        Qchar = Qchar & "  "
                    Else
                        ' The ranges are tested from the top. Indices past both StrWord and
                        ' OtherStrWord select LabelStrWord, indices past StrWord only select
                        ' OtherStrWord, and the rest select StrWord. Mid is 1-based, hence P + 1.
                        If P >= Microsoft.VisualBasic.Len(ZK.StrWord) + Microsoft.VisualBasic.Len(ZK.OtherStrWord) Then
                            P = P - Microsoft.VisualBasic.Len(ZK.StrWord) - Microsoft.VisualBasic.Len(ZK.OtherStrWord)
                            Qchar = Qchar & Mid(ZK.LabelStrWord, P + 1, 1)
                        ElseIf P >= Microsoft.VisualBasic.Len(ZK.StrWord) Then
                            P = P - Microsoft.VisualBasic.Len(ZK.StrWord)
                            Qchar = Qchar & Mid(ZK.OtherStrWord, P + 1, 1)
                        Else
                            Qchar = Qchar & Mid(ZK.StrWord, P + 1, 1)
                        End If
                    End If
                Else
                    ' The high byte is below 250 here, so it is appended as a single-byte
                    ' character.
                    Qchar = Qchar & Microsoft.VisualBasic.Chr(I1 >> 8 And 255)
                    ' A low byte of 250 or more starts a pair that ends in the next entry, so it
                    ' is held in I2 instead of being appended.
                    If (I1 And 255) >= 250 Then
                        I2 = I1 And 255
                    Else
                        Qchar = Qchar & Microsoft.VisualBasic.Chr(I1 And 255)
                        I2 = 0
                    End If
                End If
            Else

                ' The held lead byte and this entry's first byte form the index. Mid returns an
                ' empty string when the index falls past the end of the chosen table.
                P = (I2 - 250) * 256 + (I1 >> 8 And 255)
                If P >= Microsoft.VisualBasic.Len(ZK.StrWord) + Microsoft.VisualBasic.Len(ZK.OtherStrWord) Then
                    P = P - Microsoft.VisualBasic.Len(ZK.StrWord) - Microsoft.VisualBasic.Len(ZK.OtherStrWord)
                    Qchar = Qchar & Mid(ZK.LabelStrWord, P + 1, 1)
                ElseIf P >= Microsoft.VisualBasic.Len(ZK.StrWord) Then
                    P = P - Microsoft.VisualBasic.Len(ZK.StrWord)
                    Qchar = Qchar & Mid(ZK.OtherStrWord, P + 1, 1)
                Else
                    Qchar = Qchar & Mid(ZK.StrWord, P + 1, 1)
                End If

                ' The second byte is handled as in the single-entry branch: a new lead byte is
                ' carried forward, and anything else is appended.
                If (I1 And 255) >= 250 Then
                    I2 = I1 And 255
                Else
                    Qchar = Qchar & Microsoft.VisualBasic.Chr(I1 And 255)
                    I2 = 0
                End If
            End If
            J1 = J1 + 1
        End While
        ' Trim removes the space padding that string_Conversion_A writes to fill all ten entries.
        Return Microsoft.VisualBasic.Trim(Qchar)

    End Function

    Function hasNewWord() As Boolean


    End Function

    ''' <summary>
    ''' Registers the characters of every label in the ZK tables and packs each label into the
    ''' IndataValue entries of its block. It uses the starting indices that Get_Config_string reads,
    ''' plus sensor labels 1 and 2 at 34 and 78.
    ''' </summary>
    Public Sub Set_Config_string_Position()

        ' ByteNum is cleared so that it collects only the characters newly added by the WriteZiKu
        ' calls below.
        ZK.ByteNum = ""
        ' WriteZiKu must run before string_Conversion_A for each label, because a wide character
        ' not yet in any table is packed as two spaces. LabelStr True sends new characters to
        ' LabelStrWord and leaves MenuString alone.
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

        ' The _Str copies are packed only for monitors of version 31 or later, matching the reads
        ' in Get_Config_string.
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


    ''' <summary>
    ''' Scans up to 22 positions of DataGridstr, padding short text with spaces. Each unknown wide
    ''' character is added to a ZK table together with its Unicode code. When LabelStr is False, the
    ''' code for each position is also appended to ZK.MenuString.
    ''' </summary>
    Public Sub WriteZiKu(DataGridstr As String, Optional LabelStr As Boolean = False)
        Dim J1 As Integer = 1
        Dim K2 As Integer = 1
        Dim Qchar As String
        ' K2 counts display positions rather than characters, because a wide character advances it
        ' twice.
        While K2 <= 22
            If Microsoft.VisualBasic.Len(DataGridstr) < J1 Then Qchar = " " Else Qchar = Microsoft.VisualBasic.Mid(DataGridstr, J1, 1) : J1 = J1 + 1 '当前要加入字库的字
            ' A character is registered only when AscW is 247 or more and Asc is not 128. Other
            ' characters skip registration and go straight to the MenuString step.
            If Microsoft.VisualBasic.Asc(Qchar) < 0 Or Microsoft.VisualBasic.AscW(Qchar) >= 128 Then
                If Microsoft.VisualBasic.Asc(Qchar) = 128 Or Microsoft.VisualBasic.AscW(Qchar) < 247 Then
                Else
                    ' A wide character takes two positions, so one that would begin on position 22
                    ' has no room and becomes a space.
                    If K2 = 22 Then Qchar = " "
                    K2 = K2 + 1
                    ' Exit While ends the whole scan, so the rest of this string gets no
                    ' MenuString codes either.
                    If Microsoft.VisualBasic.Len(ZK.StrWord) + Microsoft.VisualBasic.Len(ZK.OtherStrWord) + Microsoft.VisualBasic.Len(ZK.OtherStrAsc) + Microsoft.VisualBasic.Len(ZK.LabelStrWord) > 681 Then Exit While  ' 最多能放 561 个汉字符 + 120 个Str 汉字符
                    ' A character already present in any of the four tables is not added again, so
                    ' each character keeps a single index.
                    If InStr(ZK.StrWord, Qchar, CompareMethod.Text) = 0 And InStr(ZK.OtherStrWord, Qchar, CompareMethod.Text) = 0 And InStr(ZK.OtherStrAsc, Qchar, CompareMethod.Text) = 0 And InStr(ZK.LabelStrWord, Qchar, CompareMethod.Text) = 0 Then   '  新字，尚未加入
                        If Not LabelStr Then
                            ZK.OtherStrWord = ZK.OtherStrWord & Qchar '   添加当前字
                            ' The code is stored as four hex digits. Adding 65536 forces a
                            ' five-digit hex string and Mid drops the leading 1: &H4E2D gives
                            ' "14E2D" and then "4E2D".
                            ZK.OtherStrWordUcode = ZK.OtherStrWordUcode & Microsoft.VisualBasic.Mid(Microsoft.VisualBasic.Hex(AscW(Qchar) + 65536), 2, 4) '当前字Unicode地址
                            ZK.ByteNum = ZK.ByteNum & Qchar '   添加当前字
                            ZK.ZK_Num_OHZ = ZK.ZK_Num_OHZ + 1
                        Else
                            If InStr(ZK.LabelStrWord, Qchar, CompareMethod.Text) = 0 Then
                                ZK.LabelStrWord = ZK.LabelStrWord & Qchar
                                ZK.LabelStrWordUcode = ZK.LabelStrWordUcode & Microsoft.VisualBasic.Mid(Microsoft.VisualBasic.Hex(AscW(Qchar) + 65536), 2, 4)
                                ZK.ByteNum = ZK.ByteNum & Qchar '   添加当前字
                                ZK.ZK_Num_Label = ZK.ZK_Num_Label + 1
                            End If
                        End If
                        ' WriteChinese makes WriteFlashZK rebuild and send the glyph data.
                        ZK.WriteChinese = True  '  准备写入命令有置位

                    End If
                End If
            End If
            ' MenuString gets one code per position. A table character gives 64000 plus its
            ' zero-based index, in hex, so the first StrWord character gives "FA00". Any other
            ' character gives its Asc value in hex, such as "41" for 'A'.
            If Not LabelStr Then
                If InStr(ZK.StrWord, Qchar, CompareMethod.Text) > 0 Then
                    ZK.MenuString = ZK.MenuString & Microsoft.VisualBasic.Hex(InStr(ZK.StrWord, Qchar, CompareMethod.Text) + 64000 - 1)
                ElseIf InStr(ZK.OtherStrWord, Qchar, CompareMethod.Text) > 0 Then
                    ' OtherStrWord indices follow on after StrWord, as in string_Conversion_A and
                    ' B.
                    ZK.MenuString = ZK.MenuString & Microsoft.VisualBasic.Hex(InStr(ZK.OtherStrWord, Qchar, CompareMethod.Text) + 64000 + Microsoft.VisualBasic.Len(ZK.StrWord) - 1)
                ElseIf InStr(ZK.OtherStrAsc, Qchar, CompareMethod.Text) > 0 Then
                    ZK.MenuString = ZK.MenuString & Microsoft.VisualBasic.Hex(InStr(ZK.OtherStrAsc, Qchar, CompareMethod.Text) + 64000 + Microsoft.VisualBasic.Len(ZK.StrWord) + Microsoft.VisualBasic.Len(ZK.OtherStrAsc) - 1)
                ElseIf InStr(ZK.LabelStrWord, Qchar, CompareMethod.Text) > 0 Then
                    ZK.MenuString = ZK.MenuString & Microsoft.VisualBasic.Hex(InStr(ZK.LabelStrWord, Qchar, CompareMethod.Text) + 64000 + Microsoft.VisualBasic.Len(ZK.StrWord) + Microsoft.VisualBasic.Len(ZK.OtherStrWord) - 1)
                Else
                    ZK.MenuString = ZK.MenuString & Microsoft.VisualBasic.Hex(Microsoft.VisualBasic.Asc(Qchar))
                End If
            End If
            K2 = K2 + 1

        End While
    End Sub

    ''' <summary>
    ''' Packs text into ten ConfigList entries from index N, writing IndataValue only, with the
    ''' first byte of each entry in the low half. A single-byte character takes one byte. A wide
    ''' character takes two bytes: a lead byte of 250 plus index \ 256, then index Mod 256, where
    ''' index is its zero-based place in StrWord, OtherStrWord and LabelStrWord joined.
    ''' </summary>
    Public Sub string_Conversion_A(inString As String, RWcon As BigConfig, N As UInt16)
        Dim I1 As Int16
        Dim I2 As UInt16
        Dim K1 As Int16, K2 As Int16
        Dim Qchar As String
        ' O1, O2 and O3 form a small byte queue; 511 cannot be a byte value, so it marks an empty
        ' slot.
        Dim O1 As UInt16 = 511
        Dim O2 As UInt16 = 511
        Dim O3 As UInt16 = 511
        ' Text is cut or padded with spaces to 20 characters, the twenty bytes that ten entries
        ' can hold.
        inString = Microsoft.VisualBasic.Mid(inString & "                     ", 1, 20)
        If Microsoft.VisualBasic.Len(inString) > 0 Then
            For K1 = 1 To Microsoft.VisualBasic.Len(inString)
                Qchar = Microsoft.VisualBasic.Mid(inString, K1, 1)
                ' A character with AscW of 250 or more, or a negative Asc, is looked up in the
                ' three tables in turn. Each InStr miss leaves O2 equal to the running table
                ' total, which is how a miss is detected.
                If Microsoft.VisualBasic.AscW(Qchar) >= 250 Or Microsoft.VisualBasic.Asc(Qchar) < 0 Then
                    I1 = I1 + 1
                    O2 = Microsoft.VisualBasic.InStr(ZK.StrWord, Qchar, CompareMethod.Text)
                    If O2 = 0 Then
                        O2 = Microsoft.VisualBasic.InStr(ZK.OtherStrWord, Qchar, CompareMethod.Text) + Microsoft.VisualBasic.Len(ZK.StrWord)
                        If O2 = Microsoft.VisualBasic.Len(ZK.StrWord) Then
                            O2 = Microsoft.VisualBasic.InStr(ZK.LabelStrWord, Qchar, CompareMethod.Text) + Microsoft.VisualBasic.Len(ZK.StrWord) + Microsoft.VisualBasic.Len(ZK.OtherStrWord)
                            If O2 = Microsoft.VisualBasic.Len(ZK.StrWord) + Microsoft.VisualBasic.Len(ZK.OtherStrWord) Then O2 = 0
                        End If
                    End If
                    ' A character found in no table is packed as two spaces (32, 32), filling the
                    ' two bytes a wide character would use.
                    If O2 = 0 Then
                        O2 = 32
                        O3 = 32  '0x20
                    Else
                        ' Worked example: a character found at 1-based position 301 has index 300,
                        ' giving O3 = 300 Mod 256 = 44 and O2 = 250 + 300 \ 256 = 251.
                        O2 = O2 - 1
                        O3 = O2 Mod 256
                        O2 = 250 + (O2) \ 256
                    End If
                Else
                    O2 = Microsoft.VisualBasic.Asc(Qchar)
                    O3 = 511
                End If
                ' When the front of the queue is empty, the new bytes shift forward, so O1 always
                ' holds the first pending byte.
                If O1 = 511 Then
                    O1 = O2
                    O2 = O3
                    O3 = 511
                End If
                ' An entry is written once two bytes are queued. For "AB", 65 waits in O1, then 66
                ' arrives in O2, and entry N gets (66 << 8) + 65 = 16961. A pair 251, 44 arriving
                ' into an empty queue is written as (44 << 8) + 251.
                If O2 <> 511 Then
                    ' At the tenth entry, a lead byte in the high half would lose its partner, so
                    ' it is written as a space instead, and packing stops after that entry.
                    If I2 = 9 Then
                        If O2 >= 250 Then O2 = 32
                    End If
                    RWcon.ConfigList(N + I2).IndataValue = (O2 << 8) + O1
                    If I2 >= 9 Then Exit Sub
                    ' A byte that did not fit, namely the second half of a pair whose lead went
                    ' into the high half, moves to the front of the queue for the next entry.
                    O1 = O3
                    O2 = 511
                    O3 = 511
                    I2 = I2 + 1
                End If
            Next
            If O1 = 511 Then O1 = 32
            O2 = 32  '0x20
            O3 = 32  '0x20
            For K2 = K1 + I1 To 20
                If (K2 + I1 - 1) Mod 2 = 1 Then
                    RWcon.ConfigList(N + I2).IndataValue = (O2 << 8) + O1
                    I2 = I2 + 1
                    O1 = 32 '0x20
                End If
            Next
        Else
            '前端空白 ''
            For K1 = 0 To 9
                RWcon.ConfigList(N + K1).IndataValue = 8224 '8224(0x2020)
            Next
        End If

    End Sub
    ''' <summary>
    ''' Sends one command to the device at Addr in frames and waits for a reply to each; it returns
    ''' True only if every frame completes. Function 9 carries DataLeng in its length field, and
    ''' callers pass 0, 1 or 2, so it fits one frame. Function 10 writes the hex string ByteNum from
    ''' StartAddr, with DataLeng as its length in hex characters. ComData_Err is set to the opposite
    ''' of the result.
    ''' </summary>
    Public Function ReadWriteZiKu(Addr As Byte, FunNum As Byte, StartAddr As UInt64, DataLeng As UInt16, Optional ByteNum As String = "0", Optional startProgressBar As Integer = -1, Optional endProgressBar As Integer = -1) As Boolean
        NorleNix.debugPrint("#######字库操作", False)
        Dim Buffer1() As Byte
        Dim K1, M1 As UInt16
        Dim sendLength As UInt16 ' 待发送的数据总长度
        Dim recvLength As UInt16 ' 待接收的数据总长度
        Dim Send_Recv As UInt16 '传送偏移
        Dim Success As Boolean
        Dim I6 As Byte
        Dim J1 As Byte
        Dim cnStarAddr As UInt16 ' 相同的起始地址
        Dim OneFrame As UInt16 '一帧发送/接收的字节数
        Dim perFrameProgressLen As UInt16 '进度条每步的长度
        Dim timeoutCount As UInt16 '超时次数
        Dim dataLengTemp As UInt16
        NorleNix.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKu功能码" & FunNum & "起始地址" & vbTab & StartAddr & "长度" & DataLeng & "内容" & ByteNum, False)
        ReDim Buffer1(0)
        cnStarAddr = 0
        I6 = 3
        J1 = 3
        Send_Recv = 0
        dataLengTemp = DataLeng
        ' Any runtime error, such as a bad hex pair in ByteNum or a port failure, jumps to
        ' WaitRecvExit with Success still False.
        On Error GoTo WaitRecvExit ' 发生错误时执行
        ' Com_Hold stays True for the whole exchange and is reset on every path, since all of them
        ' end at WaitRecvExit.
        Com_Hold = True
        ' OneFrame counts hex characters, so a USB frame carries 52 data bytes and a serial frame
        ' 26.
        If ComStyle = Common._ComType.USB Then
            OneFrame = 104
        Else
            OneFrame = 52
        End If
        If startProgressBar <> -1 Then
            ' perFrameProgressLen is the number of frames; for example, 240 hex characters over
            ' USB give Ceiling(240 / 104) = 3.
            perFrameProgressLen = IIf(DataLeng <= OneFrame, 1, Math.Ceiling(DataLeng / OneFrame))
        End If
        While True
            ' Over USB, the address byte is replaced by YzCode, which cycles from 1 to 255 and
            ' then back to 1.
            If ComStyle = Common._ComType.USB Then
                If YzCode = 255 Then YzCode = 0
                YzCode = YzCode + 1
                Addr = YzCode
            End If
            ' Each pass sends at most OneFrame hex characters; DataLeng tracks what is left and
            ' Send_Recv tracks what has already been sent.
            If DataLeng > OneFrame Then
                sendLength = OneFrame '一帧发送/接收的字节数
            Else
                sendLength = DataLeng
            End If
            Success = False
            ' A Com_Err that is already set aborts the exchange before this frame is sent.
            If Com_Err Then GoTo WaitRecvExit
            ' The function 9 frame is the address, the function, a four-byte StartAddr with the
            ' high byte first, a two-byte length, and then the CRC over the first eight bytes.
            If FunNum = 9 Then
                ReDim Buffer1(9)
                Buffer1(0) = Addr And 255
                Buffer1(1) = FunNum And 255
                Buffer1(2) = StartAddr >> 24
                Buffer1(3) = (StartAddr >> 16) And 255
                Buffer1(4) = (StartAddr >> 8) And 255
                Buffer1(5) = StartAddr And 255
                Buffer1(6) = (sendLength >> 8) And 255
                Buffer1(7) = sendLength And 255
                ' CRCH and CRCL are shared values that Calc_CRC updates byte by byte. They start
                ' at 255 each and are written low byte first.
                CRCH = 255
                CRCL = 255
                For J1 = 0 To 7
                    Calc_CRC(Buffer1(J1))
                Next
                Buffer1(8) = CRCL
                Buffer1(9) = CRCH
            ElseIf FunNum = 10 Then
                ReDim Buffer1(7 + sendLength / 2 + 1)
                Buffer1(0) = Addr And 255
                Buffer1(1) = FunNum And 255
                Buffer1(2) = (StartAddr + (Send_Recv / 2)) >> 24
                Buffer1(3) = ((StartAddr + (Send_Recv / 2)) >> 16) And 255
                Buffer1(4) = ((StartAddr + (Send_Recv / 2)) >> 8) And 255
                Buffer1(5) = (StartAddr + (Send_Recv / 2)) And 255
                Buffer1(6) = sendLength / 2
                If sendLength = 0 Then

                    Buffer1(7) = "&h" & ByteNum.Substring(2 * Send_Recv, 2)
                ElseIf sendLength / 2 >= 1 Then
                    For M1 = 0 To sendLength / 2 - 1
                        ' Data byte M1 comes from the hex characters at Send_Recv + 2 * M1 and the
                        ' one after. Over USB, 240 characters go out as frames of 52, 52 and 16
                        ' bytes to StartAddr, StartAddr + 52 and StartAddr + 104.
                        Buffer1(7 + M1) = "&h" & ByteNum.Substring(2 * M1 + Send_Recv, 2)
                    Next
                End If
                CRCH = 255
                CRCL = 255
                For J1 = 0 To 6 + sendLength / 2
                    Calc_CRC(Buffer1(J1))
                Next
                Buffer1(7 + sendLength / 2) = CRCL
                Buffer1(8 + sendLength / 2) = CRCH
            End If
            NorleNix.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKu" & IIf(USB_Com, "USB", "COM") & "发送数据" & vbTab & ByteArray2HexString(Buffer1), False)

            If ComStyle = Common._ComType.USB Then
                ' WriteReport returning 0 counts as a failure and ends the exchange.
                If USB_HID_ACC7201_MITARO.WriteReport(Buffer1) = 0 Then
                    NorleNix.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKuUSB发送数据失败", False)
                    GoTo WaitRecvExit
                End If
            Else
                COM.WriteTimeout = 2000
                COM.ReadTimeout = 2000
                ' Both serial buffers are emptied so that stale bytes cannot be taken as this
                ' reply.
                COM.DiscardOutBuffer()
                COM.DiscardInBuffer()
                COM.Write(Buffer1, 0, Buffer1.Length)
            End If
            ' The reply is expected to be 10 bytes for function 9 and, after the last ReDim, 9
            ' bytes for function 10. Only its arrival, and on the serial port its length, decide
            ' whether the frame succeeded.
            ReDim Buffer1(9)
            If FunNum = 10 Then '写入数据 
                ReDim Buffer1(6 + sendLength + 1 + 1)
                ReDim Buffer1(8)
            End If
            ' Over USB, the wait ends when ReadReport returns True or when Tmr_Rxd_Flag turns True
            ' after Tmr_Rxd is enabled at 300 ms. Application.DoEvents lets other events run while
            ' polling.
            If ComStyle = Common._ComType.USB Then
                Tmr_Rxd_Flag = False
                Tmr_Rxd.Interval = 300
                Tmr_Rxd.Enabled = True
                While Not Tmr_Rxd_Flag
                    If USB_HID_ACC7201_MITARO.ReadReport(Buffer1) Then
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
                ' On the serial port, the wait ends only when exactly the expected reply length is
                ' buffered or the timer flag is set; any other count is a failure.
                While Not Tmr_Rxd_Flag
                    If COM.BytesToRead = Buffer1.Length Then Exit While
                    Application.DoEvents()
                End While
                Tmr_Rxd.Enabled = False
                If COM.BytesToRead = Buffer1.Length Then
                    COM.Read(Buffer1, 0, Buffer1.Length)
                    COM.DiscardInBuffer()
                Else
                    NorleNix.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "数据失败Com口没有回数据", False)
                    GoTo WaitRecvExit
                End If
                NorleNix.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKu收到数据" & vbTab & ByteArray2HexString(Buffer1), False)
            End If

            ' Progress for frame k of n is startProgressBar + Floor(k * range / n). Going from 0
            ' to 100 over 3 frames, the bar reads 33, 66 and 100.
            If startProgressBar <> -1 Then
                Common.ProgressBar.Value = startProgressBar + Math.Floor(((Send_Recv \ OneFrame + 1) * (endProgressBar - startProgressBar)) / perFrameProgressLen)
            End If

            ' A frame of exactly OneFrame characters is the last one, because the loop continues
            ' only while more than OneFrame remain.
            If DataLeng > OneFrame Then
                Send_Recv = Send_Recv + OneFrame
                DataLeng = DataLeng - OneFrame '还剩余字节长度
            Else
                Exit While
            End If

        End While
        ' This line is reached only when the loop finishes; the error jumps land on the label
        ' below with Success still False.
        Success = True
WaitRecvExit:
        If Not Success Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        Return Success
    End Function


    ''' <summary>
    ''' Sends two function 9 commands to &amp;H8004000, the address WriteFlashZK writes glyphs to,
    ''' with 0 and then 1 in the length field. A failure at either step sets WorkNum to 0 and stops.
    ''' </summary>
    Public Sub ClrFlashZK()
        NorleNix.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ClrFlashZK解锁Chinese_Addr &H8004000  ", False)
        If Not ReadWriteZiKu(ModAddr, 9, &H8004000, 0) Then
            WorkNum = 0
            Exit Sub
        End If
        NorleNix.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ClrFlashZK擦除Chinese_Addr &H8004000  ", False)
        If Not ReadWriteZiKu(ModAddr, 9, &H8004000, 1) Then
            WorkNum = 0
            Exit Sub
        Else
            Common.ProgressBar.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Writes glyph data to &amp;H8004000 when ZK.WriteChinese is set. Otherwise, when
    ''' ZK.WriteOther is set, it writes the prepared ZK.ByteNum to &amp;H803E800. With neither flag
    ''' set, it only clears ByteNum. A failure sets WorkNum to 0 and returns early.
    ''' </summary>
    Public Sub WriteFlashZK(Optional startProgressBar As Integer = -1, Optional endProgressBar As Integer = -1)
        If ZK.WriteChinese Then
            ZK.ByteNum = ""
            Dim K1 As UInt16
            ' Glyphs are appended in StrWord, OtherStrWord, LabelStrWord order, the same order
            ' used for indices, so the glyph for index k starts at byte 24 * k. Ten characters
            ' give 480 hex characters, which is 240 bytes sent in 5 USB frames.
            For K1 = 1 To Microsoft.VisualBasic.Len(ZK.StrWord)
                ZK.ByteNum = ZK.ByteNum & GetZiku(AscW(Microsoft.VisualBasic.Mid(ZK.StrWord, K1, 1)))
            Next
            For K1 = 1 To Microsoft.VisualBasic.Len(ZK.OtherStrWord)
                ZK.ByteNum = ZK.ByteNum & GetZiku(AscW(Microsoft.VisualBasic.Mid(ZK.OtherStrWord, K1, 1)))
            Next
            For K1 = 1 To Microsoft.VisualBasic.Len(ZK.LabelStrWord)
                ZK.ByteNum = ZK.ByteNum & GetZiku(AscW(Microsoft.VisualBasic.Mid(ZK.LabelStrWord, K1, 1)))
            Next
            ' WritingZK is True only while the glyph write is in progress, and it is reset whether
            ' the write succeeds or fails.
            ZK.WritingZK = True
            If Not ReadWriteZiKu(ModAddr, 10, &H8004000, Microsoft.VisualBasic.Len(ZK.ByteNum), ZK.ByteNum, startProgressBar, endProgressBar) Then
                MsgBox(Info(ParaSet_ACC7201_MITARO.info_Text.写入数据失败), MsgBoxStyle.Information, ModName)
                ZK.WriteChineseFail = True
                ZK.WritingZK = False
                WorkNum = 0
                Exit Sub
            End If
            ZK.WritingZK = False
            ' After a successful data write, a function 9 command with 2 goes to the same address.
            If Not ReadWriteZiKu(ModAddr, 9, &H8004000, 2) Then
                WorkNum = 0
                Exit Sub
            End If
        ElseIf ZK.WriteOther Then
            If Not ReadWriteZiKu(ModAddr, 10, &H803E800, Microsoft.VisualBasic.Len(ZK.ByteNum), ZK.ByteNum, startProgressBar, endProgressBar) Then
                MsgBox(Info(ParaSet_ACC7201_MITARO.info_Text.写入数据失败), MsgBoxStyle.Information, ModName)
                WorkNum = 0
                Exit Sub
            End If
            If Not ReadWriteZiKu(ModAddr, 9, &H803E800, 2) Then
                WorkNum = 0
                Exit Sub
            End If
        End If
        ' ByteNum is cleared only when every step succeeds; the early exits leave it as it was.
        ZK.ByteNum = ""
    End Sub
    ''' <summary>
    ''' Writes to &amp;H4E20 a six-byte header of table lengths and the four-hex-digit Unicode codes
    ''' of the tables, then sets ComCmd.ReadUcode. Both writes skip the first two bytes at
    ''' &amp;H4E20.
    ''' </summary>
    Public Sub WriteUcode(Optional startProgressBar As Integer = -1, Optional endProgressBar As Integer = -1)
        Dim K1 As UInt16
        NorleNix.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "StrWordWriteUcode: " & ZK.StrWord.Length & vbTab & ZK.StrWord, False)
        NorleNix.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "LabelStrWordWriteUcode: " & ZK.LabelStrWord.Length & vbTab & ZK.LabelStrWord, False)
        NorleNix.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "OtherStrWordWriteUcode: " & ZK.OtherStrWord.Length & vbTab & ZK.OtherStrWord, False)
        NorleNix.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "OtherStrAscWriteUcode: " & ZK.OtherStrAsc.Length & vbTab & ZK.OtherStrAsc, False)
        ' Each length becomes four hex digits by the same +&H10000 and Mid step used for codes.
        ' For example, OtherStrWord 5, OtherStrAsc 0 and LabelStrWord 12 give "00050000000C", six
        ' bytes written at &H4E22.
        ZK.ByteNum = Microsoft.VisualBasic.Mid(Microsoft.VisualBasic.Hex(Microsoft.VisualBasic.Len(ZK.OtherStrWord) + &H10000), 2, 4) + Microsoft.VisualBasic.Mid(Microsoft.VisualBasic.Hex(Microsoft.VisualBasic.Len(ZK.OtherStrAsc) + &H10000), 2, 4) + Microsoft.VisualBasic.Mid(Microsoft.VisualBasic.Hex(Microsoft.VisualBasic.Len(ZK.LabelStrWord) + &H10000), 2, 4)
        Dim ufOffset As UInt16
        If ZK.WStrWordUcodeFlag Then
            ufOffset = 2
            ' With WStrWordUcodeFlag set, the StrWord length is also passed to ReadWriteData with
            ' function 6 and address &H4E20.
            ReadWriteData(0, 6, &H4E20, Microsoft.VisualBasic.Len(ZK.StrWord), 0, -1, 100)
        Else
            ufOffset = 2 ' 首2字节停止位

        End If
        If Not ReadWriteZiKu(ModAddr, 10, &H4E20 + ufOffset, Microsoft.VisualBasic.Len(ZK.ByteNum), ZK.ByteNum) Then
            MsgBox(Info(ParaSet_ACC7201_MITARO.info_Text.写入数据失败), MsgBoxStyle.Information, ModName)
            WorkNum = 0
            Exit Sub
        End If
        ' With the flag set, all three code tables are written from offset 8. Without it, the
        ' StrWord codes are left in place, and only the OtherStrWord and LabelStrWord codes go
        ' after them, at 8 plus 2 bytes per StrWord character; for example, 100 characters give
        ' 208.
        If ZK.WStrWordUcodeFlag Then
            ZK.ByteNum = ZK.StrWordUcode + ZK.OtherStrWordUcode + ZK.LabelStrWordUcode
            ufOffset = 8 ' 首2字节停止位
        Else
            ZK.ByteNum = ZK.OtherStrWordUcode + ZK.LabelStrWordUcode
            ufOffset = Microsoft.VisualBasic.Len(ZK.StrWord) * 2 + 8 ' 首2字节停止位,头8字节表示字符串长度
        End If
        ' Nothing is sent when the flag is clear and both added tables are empty.
        If Microsoft.VisualBasic.Len(ZK.ByteNum) > 0 Then
            If Not ReadWriteZiKu(ModAddr, 10, &H4E20 + ufOffset, Microsoft.VisualBasic.Len(ZK.ByteNum), ZK.ByteNum) Then
                MsgBox(Info(ParaSet_ACC7201_MITARO.info_Text.写入数据失败), MsgBoxStyle.Information, ModName)
                WorkNum = 0
                Exit Sub
            End If
        End If
        ' These flags change only after both writes succeed.
        ZK.WStrWordUcodeFlag = False
        ComCmd.ReadUcode = True
    End Sub
    ''' <summary>
    ''' Sends ZK.MenuString, which WriteZiKu builds, to &amp;H800C000. It first sends two function 9
    ''' commands there with 0 and 1, and sets the progress bar to 50 and then 100 along the way.
    ''' </summary>
    Public Sub WriteFlashString(Optional startProgressBar As Integer = -1, Optional endProgressBar As Integer = -1)
        Common.ProgressBar.Visible = True
        Dim K2 As Integer
        K2 = Microsoft.VisualBasic.Len(ZK.ByteNum) / 2 / (1024 * 2)
        ZK.ByteNum = ZK.MenuString
        If Not ReadWriteZiKu(ModAddr, 9, &H800C000, 0) Then
            WorkNum = 0
            Exit Sub
        End If
        If Not ReadWriteZiKu(ModAddr, 9, &H800C000, 1) Then
            WorkNum = 0
            Exit Sub
        Else
            Common.ProgressBar.Value = 50
        End If
        If Not ReadWriteZiKu(ModAddr, 10, &H800C000, Microsoft.VisualBasic.Len(ZK.ByteNum), ZK.ByteNum, startProgressBar, endProgressBar) Then
            MsgBox(Info(ParaSet_ACC7201_MITARO.info_Text.写入数据失败), MsgBoxStyle.Information, ModName)
            WorkNum = 0
            Exit Sub
        Else
            Common.ProgressBar.Value = 100
            Common.ProgressBar.Visible = False
        End If
        ' The completion message appears only when WritingLang is set; the flag is cleared
        ' afterwards in either case.
        If ZK.WritingLang Then
            Common.ProgressBar.Value = 100
            MsgBox(Info(ParaSet_ACC7201_MITARO.info_Text.模块配置写入完成), MsgBoxStyle.Information, ModName)
            ZK.WritingLang = False
        End If
        ZK.WritingLang = False
        ' ByteNum is emptied on success, dropping the copy of MenuString.
        ZK.ByteNum = ""
    End Sub


    ''' <summary>
    ''' Returns the 24-byte bitmap for one UTF-16 code as 48 hex characters, read from a file in the
    ''' application folder at 24 bytes per code. Codes below &amp;H3000, offsets past the file end,
    ''' and a missing file all give 48 zeros; a missing file also shows a message.
    ''' </summary>
    Public Function GetZiku(StrUcode As UInt16) As String
        Dim TxtFile As String
        Dim WordByte As Byte, WordBit As Byte
        Dim Reg16Bit As Byte, Reg16Byte As Byte
        Dim WordAddr, I1 As UInt32
        Dim Zhk18() As Byte, Zhk16() As Byte
        Dim Qdata18() As Byte
        Dim K2() As String, K3() As String
        Dim FileLeng As Int64
        Dim FileStr16 As System.Text.StringBuilder = New System.Text.StringBuilder
        Dim J1 As Byte
        Dim hasHanZi As Boolean = False
        ReDim K2(47)
        ReDim K3(47)
        ReDim Qdata18(23)
        J1 = 0
        WordByte = (StrUcode And 65280) / 256 And 255 '高字节
        WordBit = StrUcode And 255  '低字节

        If StrUcode < &H3000 Then Return "000000000000000000000000000000000000000000000000"
        ' Codes from &HAC00 to &HD7AF come from a separate file indexed from &HAC00, so &HAC01
        ' starts at byte 24. All other codes index the main file from &H3000.
        If StrUcode >= &HAC00 And StrUcode <= &HD7AF Then
            TxtFile = Application.StartupPath & "\hzk12f-AC00-D7AF.dat"
            WordAddr = (StrUcode - &HAC00) * 24
            hasHanZi = True
        Else
            WordAddr = (StrUcode - &H3000) * 24
            TxtFile = Application.StartupPath & "\hzk12f.dat"
            hasHanZi = False
        End If
        ' The whole file is read on every call, so WriteFlashZK reads it once for each character
        ' it sends.
        If File.Exists(TxtFile) Then
            Dim fs As New FileStream(TxtFile, FileMode.Open, FileAccess.Read)
            FileLeng = fs.Length()
            ReDim Zhk18(FileLeng - 1)
            fs.Read(Zhk18, 0, Zhk18.Length)
            fs.Close()

            ' An offset at or past the end of the file returns zeros.
            If WordAddr >= Zhk18.Length Then
                Return "000000000000000000000000000000000000000000000000"
            End If
        Else
            MsgBox(Info(ParaSet_ACC7201_MITARO.info_Text.缺少字库文件_请与厂家联系), MsgBoxStyle.Information, ModName)
            Return "000000000000000000000000000000000000000000000000"
        End If
        ReDim Zhk16(23)
        J1 = 0
        For I1 = 0 To 23
            Qdata18(J1) = Zhk18(WordAddr + J1)
            J1 = J1 + 1
        Next
        ' Bytes from the separate file are used exactly as stored.
        If hasHanZi Then
            For J1 = 0 To 23
                If Microsoft.VisualBasic.Len(Microsoft.VisualBasic.Hex(Qdata18(J1))) = 1 Then
                    FileStr16.Append("0" + Microsoft.VisualBasic.Hex(Qdata18(J1)))
                ElseIf Microsoft.VisualBasic.Len(Microsoft.VisualBasic.Hex(Qdata18(J1))) = 2 Then
                    FileStr16.Append(Microsoft.VisualBasic.Hex(Qdata18(J1)))
                End If
            Next
        Else
            ' Bytes from the main file are regrouped as 12 rows of two bytes. Output bytes 0–11
            ' each take one bit column from rows 0–5, and bytes 12–23 from rows 6–11. Bytes 0–7
            ' use bits 7 to 0 of the even bytes and bytes 8–11 use bits 7 to 4 of the odd bytes.
            ' Within a column, the highest row gives the highest bit.
            For J1 = 0 To 7
                Zhk16(J1) = 0
                For Reg16Bit = 0 To 5
                    Zhk16(J1) = Zhk16(J1) * 2 + ((Qdata18((5 - Reg16Bit) * 2) And 2 ^ (7 - J1)) / 2 ^ (7 - J1))
                Next
                ' The six collected bits are shifted left by two, filling bits 7 to 2; if every
                ' source byte is &HFF, each of bytes 0–11 becomes 252 (&HFC).
                Zhk16(J1) = Zhk16(J1) * 2 * 2

            Next
            For J1 = 8 To 11
                Zhk16(J1) = 0
                For Reg16Bit = 0 To 5
                    Zhk16(J1) = Zhk16(J1) * 2 + ((Qdata18((5 - Reg16Bit) * 2 + 1) And 2 ^ (15 - J1)) / 2 ^ (15 - J1))
                Next

                Zhk16(J1) = Zhk16(J1) * 2 * 2
            Next
            ' The lower six rows are packed the same way but not shifted, so they fill bits 5 to
            ' 0; with every source bit set, bytes 12–23 become 63 (&H3F).
            For J1 = 12 To 19
                Zhk16(J1) = 0
                For Reg16Bit = 0 To 5
                    Zhk16(J1) = Zhk16(J1) * 2 + ((Qdata18((3 - Reg16Bit) * 2 + 16) And 2 ^ (19 - J1)) / 2 ^ (19 - J1))
                Next
            Next
            For J1 = 20 To 23
                Zhk16(J1) = 0
                For Reg16Bit = 0 To 5
                    Zhk16(J1) = Zhk16(J1) * 2 + ((Qdata18((3 - Reg16Bit) * 2 + 17) And 2 ^ (27 - J1)) / 2 ^ (27 - J1))
                Next
            Next
            ' Hex gives one digit for values below 16, so a leading zero keeps every byte at two
            ' characters and the result at 48.
            For J1 = 0 To 23
                If Microsoft.VisualBasic.Len(Microsoft.VisualBasic.Hex(Zhk16(J1))) = 1 Then
                    FileStr16.Append("0" + Microsoft.VisualBasic.Hex(Zhk16(J1)))
                ElseIf Microsoft.VisualBasic.Len(Microsoft.VisualBasic.Hex(Zhk16(J1))) = 2 Then
                    FileStr16.Append(Microsoft.VisualBasic.Hex(Zhk16(J1)))
                End If
            Next
        End If
        NorleNix.debugPrint(StrUcode & "    " & FileStr16.ToString & IIf(hasHanZi, "韩文################", ""), False)
        Return FileStr16.ToString
    End Function

End Module
