' Converts the display strings for sensor names, switch-input labels, maintenance labels and AIN8
' sensor names to and from the 10-register blocks that hold them in the BigConfig tables, and
' uploads the data a device needs to draw non-ASCII characters. Such characters are stored as
' two-byte codes from 0xFA00 up, indexing one combined glyph table made of ZK.StrWord, then
' ZK.OtherStrWord, then ZK.LabelStrWord. WriteZiKu grows those tables and builds ZK.MenuString,
' string_Conversion_A encodes text into IndataValue, and string_Conversion_B decodes it, so a
' character must be registered before it is encoded. ReadWriteZiKu frames and sends chunked
' commands over USB HID or serial, which WriteFlashZK, WriteUcode and WriteFlashString use to push
' GetZiku bitmaps, Unicode code lists and the menu string to fixed flash addresses. ZK.ByteNum is
' shared as the hex payload buffer, and several methods overwrite or clear it.
Option Compare Text
Imports System.Text
Imports System.IO
Imports System
Imports System.Threading.Thread
Imports System.IO.StringReader
Imports NorleNix
Imports NorleNix.Common
''' <summary>
''' Option Compare Text makes every InStr lookup in this module a culture-aware, case-insensitive
''' text comparison, so a character and its other-case form resolve to the same glyph-table entry.
''' </summary>
Module RWWords_ACC7100

    ''' <summary>
    ''' Decodes each labelled string from its 10-register block into Config_string, and the start
    ''' offsets must match those Set_Config_string_Position writes back. fromIndata True reads the
    ''' IndataValue copies that string_Conversion_A fills instead of ModValue. Only maintenance
    ''' labels 8 to 10 are loaded here.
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

        Config_string.开关量输入口1显示字符串 = string_Conversion_B(BigConfig_Input, 5, fromIndata)
        Config_string.开关量输入口2显示字符串 = string_Conversion_B(BigConfig_Input, 20, fromIndata)
        Config_string.开关量输入口3显示字符串 = string_Conversion_B(BigConfig_Input, 35, fromIndata)
        Config_string.开关量输入口4显示字符串 = string_Conversion_B(BigConfig_Input, 50, fromIndata)
        Config_string.开关量输入口5显示字符串 = string_Conversion_B(BigConfig_Input, 65, fromIndata)
        Config_string.开关量输入口6显示字符串 = string_Conversion_B(BigConfig_Input, 80, fromIndata)

        Config_string.维护8标签 = string_Conversion_B(BigConfig_Maintain, 174, fromIndata)
        Config_string.维护9标签 = string_Conversion_B(BigConfig_Maintain, 197, fromIndata)
        Config_string.维护10标签 = string_Conversion_B(BigConfig_Maintain, 220, fromIndata)

        Config_string.AIN8传感器1字符串 = string_Conversion_B(BigConfig_AIN8, 36, fromIndata)
        Config_string.AIN8传感器2字符串 = string_Conversion_B(BigConfig_AIN8, 80, fromIndata)
        Config_string.AIN8传感器3字符串 = string_Conversion_B(BigConfig_AIN8, 124, fromIndata)
        Config_string.AIN8传感器4字符串 = string_Conversion_B(BigConfig_AIN8, 168, fromIndata)
        Config_string.AIN8传感器5字符串 = string_Conversion_B(BigConfig_AIN8, 212, fromIndata)
        Config_string.AIN8传感器6字符串 = string_Conversion_B(BigConfig_AIN8, 256, fromIndata)
        Config_string.AIN8传感器7字符串 = string_Conversion_B(BigConfig_AIN8, 300, fromIndata)
        Config_string.AIN8传感器8字符串 = string_Conversion_B(BigConfig_AIN8, 344, fromIndata)
    End Sub
    ''' <summary>
    ''' Same decoding as Get_Config_string, but always from ModValue and into Monitor_string, and it
    ''' also reads maintenance labels 1 to 7, which sit every 23 registers from 13.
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
        Monitor_string.传感器9字符串 = string_Conversion_B(BigConfig_Sensor, 394)
        Monitor_string.传感器10字符串 = string_Conversion_B(BigConfig_Sensor, 438)

        Monitor_string.开关量输入口1显示字符串 = string_Conversion_B(BigConfig_Input, 5)
        Monitor_string.开关量输入口2显示字符串 = string_Conversion_B(BigConfig_Input, 20)
        Monitor_string.开关量输入口3显示字符串 = string_Conversion_B(BigConfig_Input, 35)
        Monitor_string.开关量输入口4显示字符串 = string_Conversion_B(BigConfig_Input, 50)
        Monitor_string.开关量输入口5显示字符串 = string_Conversion_B(BigConfig_Input, 65)
        Monitor_string.开关量输入口6显示字符串 = string_Conversion_B(BigConfig_Input, 80)

        Monitor_string.维护1标签 = string_Conversion_B(BigConfig_Maintain, 13)
        Monitor_string.维护2标签 = string_Conversion_B(BigConfig_Maintain, 36)
        Monitor_string.维护3标签 = string_Conversion_B(BigConfig_Maintain, 59)
        Monitor_string.维护4标签 = string_Conversion_B(BigConfig_Maintain, 82)
        Monitor_string.维护5标签 = string_Conversion_B(BigConfig_Maintain, 105)
        Monitor_string.维护6标签 = string_Conversion_B(BigConfig_Maintain, 128)
        Monitor_string.维护7标签 = string_Conversion_B(BigConfig_Maintain, 151)
        Monitor_string.维护8标签 = string_Conversion_B(BigConfig_Maintain, 174)
        Monitor_string.维护9标签 = string_Conversion_B(BigConfig_Maintain, 197)
        Monitor_string.维护10标签 = string_Conversion_B(BigConfig_Maintain, 220)

        Monitor_string.AIN8传感器1字符串 = string_Conversion_B(BigConfig_AIN8, 36)
        Monitor_string.AIN8传感器2字符串 = string_Conversion_B(BigConfig_AIN8, 80)
        Monitor_string.AIN8传感器3字符串 = string_Conversion_B(BigConfig_AIN8, 124)
        Monitor_string.AIN8传感器4字符串 = string_Conversion_B(BigConfig_AIN8, 168)
        Monitor_string.AIN8传感器5字符串 = string_Conversion_B(BigConfig_AIN8, 212)
        Monitor_string.AIN8传感器6字符串 = string_Conversion_B(BigConfig_AIN8, 256)
        Monitor_string.AIN8传感器7字符串 = string_Conversion_B(BigConfig_AIN8, 300)
        Monitor_string.AIN8传感器8字符串 = string_Conversion_B(BigConfig_AIN8, 344)
    End Sub


    ''' <summary>
    ''' Decodes the 20 bytes in registers N to N+9 back into text, reading the layout
    ''' string_Conversion_A writes. Plain bytes become characters through Chr, and codes from 0xFA00
    ''' up name a glyph by its index across StrWord, OtherStrWord and LabelStrWord. Such a code may
    ''' straddle two registers.
    ''' </summary>
    Function string_Conversion_B(ByVal RWcon As BigConfig, ByVal N As Short, Optional ByVal FromIndataValue As Boolean = False) As String


        Dim W1, i As Byte
        Dim ByteInt1 As UInt16 = 0
        Dim ByteInt2 As UInt16 = 0
        Dim str1 As String
        Dim Int1 As UInt16
        str1 = ""
        W1 = 0
        ' Walks exactly 10 registers. ByteInt2 carries a glyph lead byte from one register into
        ' the next, with 0 meaning none is pending.
        Do
            If FromIndataValue Then
                Int1 = RWcon.ConfigList(N + W1).IndataValue
            Else
                Int1 = RWcon.ConfigList(N + W1).ModValue
            End If
            ' Byte-swaps the register so that its low byte, which holds the first character byte,
            ' becomes the high byte of ByteInt1. For example, register 0x4241 gives 0x4142, which
            ' is read as 'A' then 'B'.
            ByteInt1 = ((Int1 And 255) * 256 + (Int1 >> 8))
            If ByteInt2 = 0 Then
                ' A first byte of 250 (0xFA) or more makes the whole register one glyph code, with
                ' index = (first byte − 250) × 256 + second byte. For example, register 0x0AFA
                ' gives ByteInt1 0xFA0A and index 10, the 11th character of StrWord when StrWord
                ' is longer than that.
                If ByteInt1 >= 64000 Then
                    Int1 = ((ByteInt1 >> 8) - 250) * 256 + (ByteInt1 And 255)
                    ' An index past all three tables is shown as two spaces, and Trim drops these
                    ' if they fall at either end.
                    If Int1 >= Len(ZK.StrWord) + Len(ZK.OtherStrWord) + Len(ZK.LabelStrWord) Then
                        str1 = str1 & "  "
                    ElseIf Int1 >= Len(ZK.StrWord) + Len(ZK.OtherStrWord) Then
                        Int1 -= Len(ZK.StrWord) + Len(ZK.OtherStrWord)
                        str1 = str1 & Mid(ZK.LabelStrWord, Int1 + 1, 1)
                    ElseIf Int1 >= Len(ZK.StrWord) Then
                        Int1 -= Len(ZK.StrWord)
                        str1 = str1 & Mid(ZK.OtherStrWord, Int1 + 1, 1)
                    Else
                        str1 = str1 & Mid(ZK.StrWord, Int1 + 1, 1)
                    End If
                Else
                    ' A plain byte is converted with Chr, so values of 128 to 249 are read through
                    ' the system ANSI code page.
                    str1 = str1 & Chr(ByteInt1 >> 8)
                    If ((ByteInt1 And 255)) >= 250 Then '中文的第二个汉字，和结束符号如00 00 不在第一个位置上
                        ' A second byte of 250 or more is a glyph lead, and the low byte of its
                        ' index is the first byte of the next register.
                        ByteInt2 = ByteInt1 And 255
                    Else '两个汉字
                        str1 = str1 & Chr(ByteInt1 And 255)
                        ByteInt2 = 0
                    End If
                End If

            Else
                ' Completes a glyph split across registers. For example, register 0xFA41 yields
                ' 'A' plus lead 0xFA, and a following register with low byte 0x0A completes index
                ' 10. Here an index past LabelStrWord makes Mid return an empty string rather than
                ' two spaces.
                Int1 = ((ByteInt2 - 250) * 256 + (ByteInt1 >> 8))
                If Int1 >= Len(ZK.StrWord) + Len(ZK.OtherStrWord) Then
                    Int1 -= Len(ZK.StrWord) + Len(ZK.OtherStrWord)
                    str1 = str1 & Mid(ZK.LabelStrWord, Int1 + 1, 1)
                ElseIf Int1 >= Len(ZK.StrWord) Then
                    Int1 -= Len(ZK.StrWord)
                    str1 = str1 & Mid(ZK.OtherStrWord, Int1 + 1, 1)
                Else
                    str1 = str1 & Mid(ZK.StrWord, Int1 + 1, 1)
                End If
                If ((ByteInt1 And 255)) >= 250 Then '中文的第二个汉字，和结束符号如00 00 不在第一个位置上
                    ByteInt2 = ByteInt1 And 255
                Else '两个汉字
                    str1 = str1 & Chr(ByteInt1 And 255)
                    ByteInt2 = 0
                End If
            End If
            W1 += 1
        Loop Until W1 > 9
        ' Removes leading and trailing spaces, including the padding string_Conversion_A adds.
        Return Trim(str1)

    End Function
    Function hasNewWord() As Boolean

    End Function
    ''' <summary>
    ''' Encodes every Config_string field back into IndataValue at the offsets Get_Config_string
    ''' reads. Each field first goes through WriteZiku with LabelStr True so that any unseen
    ''' character is appended to LabelStrWord before string_Conversion_A looks it up; a character
    ''' still missing from the tables would be stored as two spaces.
    ''' </summary>
    Public Sub Set_Config_string_Position()
        ' ZK.ByteNum starts empty and collects the characters newly added by the WriteZiku calls
        ' below.
        ZK.ByteNum = ""

        WriteZiku(Config_string.传感器1字符串, True)
        string_Conversion_A(Config_string.传感器1字符串, BigConfig_Sensor, 34)

        WriteZiku(Config_string.传感器2字符串, True)
        string_Conversion_A(Config_string.传感器2字符串, BigConfig_Sensor, 86)

        WriteZiku(Config_string.传感器3字符串, True)
        string_Conversion_A(Config_string.传感器3字符串, BigConfig_Sensor, 130)

        WriteZiku(Config_string.传感器4字符串, True)
        string_Conversion_A(Config_string.传感器4字符串, BigConfig_Sensor, 174)

        WriteZiku(Config_string.传感器5字符串, True)
        string_Conversion_A(Config_string.传感器5字符串, BigConfig_Sensor, 218)

        WriteZiku(Config_string.传感器6字符串, True)
        string_Conversion_A(Config_string.传感器6字符串, BigConfig_Sensor, 262)

        WriteZiku(Config_string.传感器7字符串, True)
        string_Conversion_A(Config_string.传感器7字符串, BigConfig_Sensor, 306)

        WriteZiku(Config_string.传感器8字符串, True)
        string_Conversion_A(Config_string.传感器8字符串, BigConfig_Sensor, 350)

        WriteZiku(Config_string.传感器9字符串, True)
        string_Conversion_A(Config_string.传感器9字符串, BigConfig_Sensor, 394)

        WriteZiku(Config_string.传感器10字符串, True)
        string_Conversion_A(Config_string.传感器10字符串, BigConfig_Sensor, 438)

        WriteZiku(Config_string.开关量输入口1显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口1显示字符串, BigConfig_Input, 5)

        WriteZiku(Config_string.开关量输入口2显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口2显示字符串, BigConfig_Input, 20)

        WriteZiku(Config_string.开关量输入口3显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口3显示字符串, BigConfig_Input, 35)

        WriteZiku(Config_string.开关量输入口4显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口4显示字符串, BigConfig_Input, 50)

        WriteZiku(Config_string.开关量输入口5显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口5显示字符串, BigConfig_Input, 65)

        WriteZiku(Config_string.开关量输入口6显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口6显示字符串, BigConfig_Input, 80)


        WriteZiku(Config_string.维护8标签, True)
        string_Conversion_A(Config_string.维护8标签, BigConfig_Maintain, 174)

        WriteZiku(Config_string.维护9标签, True)
        string_Conversion_A(Config_string.维护9标签, BigConfig_Maintain, 197)

        WriteZiku(Config_string.维护10标签, True)
        string_Conversion_A(Config_string.维护10标签, BigConfig_Maintain, 220)

        WriteZiku(Config_string.AIN8传感器1字符串, True)
        string_Conversion_A(Config_string.AIN8传感器1字符串, BigConfig_AIN8, 36)

        WriteZiku(Config_string.AIN8传感器2字符串, True)
        string_Conversion_A(Config_string.AIN8传感器2字符串, BigConfig_AIN8, 80)

        WriteZiku(Config_string.AIN8传感器3字符串, True)
        string_Conversion_A(Config_string.AIN8传感器3字符串, BigConfig_AIN8, 124)

        WriteZiku(Config_string.AIN8传感器4字符串, True)
        string_Conversion_A(Config_string.AIN8传感器4字符串, BigConfig_AIN8, 168)

        WriteZiku(Config_string.AIN8传感器5字符串, True)
        string_Conversion_A(Config_string.AIN8传感器5字符串, BigConfig_AIN8, 212)

        WriteZiku(Config_string.AIN8传感器6字符串, True)
        string_Conversion_A(Config_string.AIN8传感器6字符串, BigConfig_AIN8, 256)

        WriteZiku(Config_string.AIN8传感器7字符串, True)
        string_Conversion_A(Config_string.AIN8传感器7字符串, BigConfig_AIN8, 300)

        WriteZiku(Config_string.AIN8传感器8字符串, True)
        string_Conversion_A(Config_string.AIN8传感器8字符串, BigConfig_AIN8, 344)

    End Sub

    ''' <summary>
    ''' Scans DataGridstr over 22 byte slots, where a wide character takes two and slots past the
    ''' text count as spaces. It registers each unseen character with code 0xF7 or more in a glyph
    ''' table and, unless LabelStr is set, appends a hex code per character to ZK.MenuString.
    ''' </summary>
    Public Sub WriteZiKu(ByVal DataGridstr As String, Optional ByVal LabelStr As Boolean = False)

        Dim ZK1 As Integer = 1
        Dim i As Integer = 1
        Dim str1 As String
        Do
            ' Past the end of the text the slot holds a space, so short strings still pad out to
            ' 22 slots.
            If Len(DataGridstr) < ZK1 Then
                str1 = " "
            Else
                str1 = Mid(DataGridstr, ZK1, 1)
                ZK1 += 1
            End If
            ' A character counts as wide when its Asc is negative or its UTF-16 code is 0x80 or
            ' more. Only codes of 0xF7 or more whose Asc isn't 0x80 go on to the glyph tables.
            If Asc(str1) < 0 Or AscW(str1) >= &H80 Then '是汉字
                If Not (Asc(str1) = &H80 Or AscW(str1) < &HF7) Then
                    ' A two-byte character can't start in slot 22, the last one, so it becomes a
                    ' space there. The extra increment accounts for a wide character's second
                    ' byte.
                    If i = 22 Then str1 = " "
                    i += 1
                    ' Once the four tables together hold more than 681 characters, scanning stops,
                    ' and the rest of this string adds neither table entries nor MenuString codes.
                    If Len(ZK.StrWord) + Len(ZK.OtherStrWord) + Len(ZK.OtherStrAsc) + Len(ZK.LabelStrWord) > 512 + 168 + 1 Then Exit Do
                    ' Only characters absent from all four tables are added, so each character
                    ' appears once across them and keeps a fixed index.
                    If InStr(ZK.StrWord, str1) = 0 And InStr(ZK.OtherStrWord, str1) = 0 And InStr(ZK.OtherStrAsc, str1) = 0 And InStr(ZK.LabelStrWord, str1) = 0 Then
                        If Not LabelStr Then
                            ZK.OtherStrWord &= str1
                            ' Adding 65536 forces five hex digits, and Mid drops the leading 1 to
                            ' leave a zero-padded four-digit UTF-16 code. For example, 0x4E2D
                            ' gives '14E2D' and then '4E2D', and 0xF7 gives '00F7'.
                            ZK.OtherStrWordUcode &= Mid(Hex(AscW(str1) + 65536), 2, 4)

                            ZK.ByteNum &= str1
                            ZK.ZK_Num_OHZ += 1
                        ElseIf InStr(ZK.LabelStrWord, str1) = 0 Then
                            ZK.LabelStrWord &= str1
                            ZK.LabelStrWordUcode &= Mid(Hex(AscW(str1) + 65536), 2, 4)

                            ZK.ByteNum &= str1
                            ZK.ZK_Num_Label += 1
                        End If
                        ' WriteChinese tells WriteFlashZK that the glyph bitmaps must be rebuilt
                        ' and written.
                        ZK.WriteChinese = True
                    End If
                End If
            End If
            ' A tabled character adds four hex digits, 0xFA00 plus its table index, and any other
            ' character adds Hex(Asc). For example, the first StrWord character gives 'FA00' and a
            ' space gives '20'.
            If Not LabelStr Then
                If InStr(ZK.StrWord, str1) > 0 Then
                    ZK.MenuString &= Hex(InStr(ZK.StrWord, str1) + 64000 - 1)
                ElseIf InStr(ZK.OtherStrWord, str1) > 0 Then
                    ' OtherStrWord indexes continue after StrWord, the same order
                    ' string_Conversion_A and string_Conversion_B use.
                    ZK.MenuString &= Hex(InStr(ZK.OtherStrWord, str1) + 64000 + Len(ZK.StrWord) - 1)
                ElseIf InStr(ZK.OtherStrAsc, str1) > 0 Then
                    ZK.MenuString &= Hex(InStr(ZK.OtherStrAsc, str1) + 64000 + Len(ZK.StrWord) + Len(ZK.OtherStrAsc) - 1)
                ElseIf InStr(ZK.LabelStrWord, str1) > 0 Then
                    ' LabelStrWord indexes follow those of StrWord and OtherStrWord.
                    ZK.MenuString &= Hex(InStr(ZK.LabelStrWord, str1) + 64000 + Len(ZK.StrWord) + Len(ZK.OtherStrWord) - 1)
                Else
                    ZK.MenuString &= Hex(Asc(str1))
                End If
            End If

            i += 1
        Loop Until i > 22


    End Sub
    ''' <summary>
    ''' Packs inString into the ten IndataValue registers N to N+9, two bytes per register with the
    ''' first byte in the low half, as string_Conversion_B expects. A plain character takes one byte
    ''' from Asc. A character with code 0xFA or more, or with negative Asc, takes a two-byte glyph
    ''' code from its zero-based position in StrWord, then OtherStrWord, then LabelStrWord, or two
    ''' spaces if it isn't found.
    ''' </summary>
    Public Sub string_Conversion_A(ByVal inString As String, ByVal RWcon As BigConfig, ByVal N As UInt16)

        Dim W1 As Int16
        Dim j As Int16
        Dim k, ByteInt1, ByteInt2 As UInt16
        Dim WordInt1 As Int16
        Dim str1 As String
        ' &H1FF can't be a byte value, so it marks an empty slot. Int1 holds the pending low byte,
        ' and Int2 and Int3 hold the bytes of the current character.
        Dim Int1 As UInt16 = &H1FF
        Dim Int2 As UInt16 = &H1FF
        Dim Int3 As UInt16 = &H1FF
        inString = Mid(inString & "                     ", 1, 20) '补齐20个,不够用空格代替，多余的中文20个字节，舍弃后面的字
        If Len(inString) > 0 Then
            For WordInt1 = 1 To Len(inString)
                str1 = Mid(inString, WordInt1, 1)
                If AscW(str1) >= &HFA Or Asc(str1) < 0 Then
                    j += 1
                    ' The nested checks turn a miss in one table into a lookup in the next. After
                    ' Len(StrWord) is added, a result equal to that offset means InStr returned 0.
                    Int2 = InStr(ZK.StrWord, str1)
                    If Int2 = 0 Then
                        Int2 = InStr(ZK.OtherStrWord, str1) + Len(ZK.StrWord)
                        If Int2 = Len(ZK.StrWord) Then
                            Int2 = InStr(ZK.LabelStrWord, str1) + Len(ZK.StrWord) + Len(ZK.OtherStrWord)
                            If Int2 = Len(ZK.StrWord) + Len(ZK.OtherStrWord) Then
                                Int2 = 0
                            End If
                        End If
                    End If
                    If Int2 = 0 Then
                        Int2 = &H20
                        Int3 = &H20
                    Else
                        ' Splits the zero-based index into a lead byte and a low byte. For
                        ' example, index 10 gives 0xFA and 0x0A, and index 300 gives 0xFB and
                        ' 0x2C.
                        Int2 -= 1
                        Int3 = Int2 Mod 256
                        Int2 = &HFA + Int2 \ 256
                    End If
                Else
                    Int2 = Asc(str1)
                    Int3 = &H1FF
                End If
                If Int1 = &H1FF Then ' 本字是第一个字节
                    ' With no pending byte, the character's first byte becomes the register's low
                    ' byte, and its second byte, if any, moves up to be written.
                    Int1 = Int2
                    Int2 = Int3
                    Int3 = &H1FF
                End If
                ' Writes once two bytes are ready. For example, 'A' then 'B' writes 0x4241, and a
                ' glyph of index 10 at the start of a register writes 0x0AFA. 'A' followed by that
                ' glyph writes 0xFA41 and carries 0x0A into the next register's low byte.
                If Int2 <> &H1FF Then
                    ' In register N+9 a lead byte of 0xFA or more would need a following register,
                    ' so it becomes a space.
                    If k = 9 Then
                        If Int2 >= &HFA Then Int2 = &H20
                    End If
                    RWcon.ConfigList(N + k).IndataValue = (Int2 << 8) + Int1
                    ' Writing register N+9 ends the method. The 20 padded characters give at least
                    ' 20 bytes, so this point is always reached, and later characters are dropped.
                    If k >= 9 Then
                        Exit Sub
                    End If
                    ' Int3, the second byte of a glyph, carries over as the low byte of the next
                    ' register.
                    Int1 = Int3
                    Int2 = &H1FF
                    Int3 = &H1FF
                    k += 1
                End If
            Next
            If Int1 = &H1FF Then Int1 = &H20
            Int2 = &H20
            Int3 = &H20
            For W1 = WordInt1 + j To 20 Step 1
                If (W1 + j - 1) Mod 2 = &H1 Then
                    RWcon.ConfigList(N + k).IndataValue = (Int2 << 8) + Int1
                    k += 1
                    Int1 = &H20

                End If
            Next
        Else
            For W1 = 0 To 9 Step 1
                RWcon.ConfigList(N + W1).IndataValue = 32 + &H2000
            Next
        End If

    End Sub
    ''' <summary>
    ''' Sends function 0x09 frames, which carry a length field, or 0x0A frames, which carry data
    ''' from the hex string ByteNum, to StartAddr in chunks and waits for a reply after each. For
    ''' 0x0A, DataLeng is the length of ByteNum in hex characters, two per byte. Common.Com_Hold is
    ''' set during the exchange, and Common.ComData_Err ends up the opposite of the returned result.
    ''' </summary>
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt64, ByVal DataLeng As UInt16, Optional ByVal ByteNum As String = "0", Optional ByVal startProgressBar As Integer = -1, Optional ByVal endProgressBar As Integer = -1) As Boolean
        debugPrint("#######字库操作")
        Dim SendByte() As Byte
        Dim i, ByteLeng, Byteoffset, ComTimeout1, StartWord, LastWord, SendLenght As UInt16
        Dim bRet As Boolean = False
        Dim startWait As Byte = 3
        Dim maxWait As Byte = 3
        Dim Start_Lenght, ByteSend As UInt16
        Dim TotalWord, BtWd, stepAdd As Short
        debugPrint("ReadWriteZiKu功能码" & FunNum & "起始地址" & vbTab & StartAddr & "长度" & DataLeng & "内容" & ByteNum)
        ReDim SendByte(0)
        StartWord = 0
        Start_Lenght = 0
        Byteoffset = 0
        ByteSend = DataLeng
        ' Any runtime error jumps to SendEnd, which reaches the common exit with bRet False.
        On Error GoTo SendEnd
        Common.Com_Hold = True
        ' ComTimeout1 is the chunk size in hex characters, so one frame carries 52 data bytes over
        ' USB and 26 over serial.
        If Common.ComStyle = Common._ComType.USB Then
            ComTimeout1 = 104
        Else
            ComTimeout1 = 52
        End If
        If startProgressBar <> -1 Then
            ' Counts chunks for the progress bar. For example, 120 hex characters over serial
            ' gives Ceiling(120 / 52) = 3.
            TotalWord = IIf(DataLeng <= ComTimeout1, 1, Math.Ceiling(DataLeng / ComTimeout1))
            stepAdd = 1
            BtWd = 1
        End If
        While True
            If Common.ComStyle = Common._ComType.USB Then
                ' Over USB the address byte is replaced by a rolling code that runs from 1 to 255
                ' and then wraps back to 1.
                If Common.YzCode = &HFF Then Common.YzCode = 0
                Common.YzCode += 1
                Addr = Common.YzCode
            End If
            If DataLeng > ComTimeout1 Then
                ByteLeng = ComTimeout1
            Else
                ByteLeng = DataLeng
            End If

            bRet = False
            ' A pending Common.Com_Err aborts the transfer before the next chunk is sent, leaving
            ' the result False.
            If Common.Com_Err Then GoTo SendEnd
            If FunNum = &H9 Then
                ' The 0x09 frame is the address, the function, a 4-byte big-endian StartAddr and a
                ' 2-byte length, then the CRC low and high bytes over the first 8 bytes. The
                ' callers here pass 0, 1 or 2 as the length, which their inline comments tie to
                ' unlock, erase and lock.
                ReDim SendByte(9)
                SendByte(0) = Addr
                SendByte(1) = FunNum
                SendByte(2) = StartAddr >> 24
                SendByte(3) = (StartAddr >> 16) And &HFF
                SendByte(4) = (StartAddr >> 8) And &HFF
                SendByte(5) = StartAddr And &HFF
                SendByte(6) = ByteLeng >> 8
                SendByte(7) = ByteLeng And &HFF
                ' Calc_CRC accumulates into the shared CRCH and CRCL, so both must be seeded with
                ' 0xFF before each frame.
                CRCH = &HFF : CRCL = &HFF
                For StartWord = 0 To 7
                    Calc_CRC(SendByte(StartWord))
                Next StartWord
                SendByte(8) = CRCL : SendByte(9) = CRCH
            ElseIf FunNum = &HA Then
                ' The 0x0A frame is 7 header bytes, then ByteLeng \ 2 data bytes parsed from
                ' ByteNum hex pairs, then 2 CRC bytes, and its address advances by the bytes
                ' already sent. For example, 120 hex characters over serial go as 26 bytes at
                ' StartAddr, 26 at StartAddr + 26 and 8 at StartAddr + 52.
                ReDim SendByte(7 + ByteLeng \ 2 + 1)
                SendByte(0) = Addr
                SendByte(1) = FunNum
                SendByte(2) = (StartAddr + LastWord \ 2) >> 24
                SendByte(3) = ((StartAddr + LastWord \ 2) >> 16) And &HFF
                SendByte(4) = ((StartAddr + LastWord \ 2) >> 8) And &HFF
                SendByte(5) = (StartAddr + LastWord \ 2) And &HFF
                SendByte(6) = ByteLeng \ 2
                If ByteLeng = 0 Then
                    SendByte(7) = "&h" & ByteNum.Substring(2 * LastWord, 2)
                ElseIf ByteLeng \ 2 >= 1 Then
                    For StartWord = 0 To ByteLeng \ 2 - 1
                        ' LastWord counts the hex characters already sent, so it is the string
                        ' offset of this chunk's first pair.
                        SendByte(7 + StartWord) = "&h" & ByteNum.Substring(2 * StartWord + LastWord, 2)
                    Next StartWord
                End If
                CRCH = &HFF : CRCL = &HFF
                For StartWord = 0 To 6 + ByteLeng \ 2
                    Calc_CRC(SendByte(StartWord))
                Next StartWord
                SendByte(7 + ByteLeng \ 2) = CRCL : SendByte(8 + ByteLeng \ 2) = CRCH
            End If
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKu" & IIf(Common.USB_Com, "USB", "COM") & "发送数据" & vbTab & ByteArray2HexString(SendByte))
            If Common.ComStyle = Common._ComType.USB Then
                ' A zero return from WriteReport counts as a failed send.
                If USB_HID_ACC7100.WriteReport(SendByte) = 0 Then
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKuUSB发送数据失败")
                    GoTo SendEnd
                End If
            Else
                ' Both buffers are cleared before the write so that a stale reply can't satisfy
                ' the length check below.
                With Common.COM
                    .WriteTimeout = 2000
                    .ReadTimeout = 2000
                    .DiscardOutBuffer()
                    .DiscardInBuffer()
                    .Write(SendByte, 0, SendByte.Length)
                End With
            End If

            ' The buffer is reused for the reply: 10 bytes for 0x09 and 9 for 0x0A.
            ReDim SendByte(9)
            If FunNum = &HA Then ReDim SendByte(7 + ByteLeng \ 2 + 1 + 1)
            If FunNum = &HA Then ReDim SendByte(8)
            If Common.ComStyle = Common._ComType.USB Then
                ' ReadReport is polled until it returns True or Tmr_Rxd_Flag is raised, with
                ' Tmr_Rxd armed at 300 ms. DoEvents keeps the message loop running during the
                ' wait.
                Tmr_Rxd_Flag = False
                Tmr_Rxd.Interval = 300
                Tmr_Rxd.Enabled = True
                Do Until Tmr_Rxd_Flag
                    If USB_HID_ACC7100.ReadReport(SendByte) Then
                        Exit Do
                    Else
                        If Tmr_Rxd_Flag Then Exit Do
                        Application.DoEvents()
                    End If
                Loop
                Tmr_Rxd.Enabled = False
            Else
                Tmr_Rxd_Flag = False
                Common.COM.DiscardInBuffer()
                Tmr_Rxd.Interval = 1000
                Tmr_Rxd.Enabled = True
                Do Until Tmr_Rxd_Flag
                    ' Serial waits, bounded by the 1000 ms timer, for exactly the reply length,
                    ' and a reply of any other size counts as a failure.
                    If Common.COM.BytesToRead = SendByte.Length Then
                        Exit Do
                    Else
                        Application.DoEvents()
                    End If
                Loop
                Tmr_Rxd.Enabled = False

                If Common.COM.BytesToRead = SendByte.Length Then
                    Common.COM.Read(SendByte, 0, SendByte.Length)
                    Common.COM.DiscardInBuffer()
                Else
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "数据失败Com口没有回数据")
                    GoTo SendEnd
                End If
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKu收到数据" & vbTab & ByteArray2HexString(SendByte))
            End If
            If startProgressBar <> -1 Then
                ' After chunk c of TotalWord, progress is start + floor(c × (end − start) /
                ' TotalWord). For example, with 0 to 100 and three chunks it steps to 33, 66 and
                ' 100.
                Common.ProgressBar.Value = startProgressBar + Math.Floor(((LastWord \ ComTimeout1 + 1) * (endProgressBar - startProgressBar)) / TotalWord)
            End If
            ' The chunk with DataLeng no larger than the chunk size is the last. Otherwise the
            ' offset advances and the remaining length shrinks by one chunk.
            If DataLeng <= ComTimeout1 Then
                Exit While
            End If
            LastWord += ComTimeout1
            DataLeng -= ComTimeout1

        End While

        bRet = True
' Common exit for both success and error paths: it records the outcome and releases Com_Hold.
_1:
        If Not bRet Then
            Common.ComData_Err = True
        Else
            Common.ComData_Err = False
        End If
        Common.Com_Hold = False
        Return bRet

SendEnd:
        GoTo _1
    End Function
    ''' <summary>
    ''' Unlocks and then erases the glyph region at 0x8004000 with function 0x09 lengths 0 and 1,
    ''' and WriteFlashZK later writes and locks the same address. A failed step sets WorkNum to 0
    ''' and skips the rest, so the progress bar is shown only after both steps succeed.
    ''' </summary>
    Public Sub ClrFlashZK()
        Dim b_ret As Boolean

        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ClrFlashZK解锁Chinese_Addr &H8004000  ")
        ' b_ret negates the transfer result, so True means failure.
        b_ret = Not ReadWriteZiKu(Common.ModAddr, &H9, &H8004000, 0) '解锁
        If b_ret Then WorkNum = 0 : Return
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ClrFlashZK擦除Chinese_Addr &H8004000  ")
        b_ret = Not ReadWriteZiKu(Common.ModAddr, &H9, &H8004000, 1) '擦除字库
        If b_ret Then WorkNum = 0 : Return
        Common.ProgressBar.Visible = True

    End Sub
    Public Sub WriteFlashZK(Optional ByVal startProgressBar As Integer = -1, Optional ByVal endProgressBar As Integer = -1)
        Dim k, iLen1, iLen2, iLen3 As UInt16
        Dim b_ret As Boolean
        If ZK.WriteChinese Then
            ' The bitmaps are concatenated in the table order StrWord, OtherStrWord, LabelStrWord,
            ' each taking 48 hex characters (24 bytes). Glyph index k therefore starts at byte 24
            ' × k from 0x8004000, so index 10 starts at byte 240.
            ZK.ByteNum = ""
            For k = 1 To Len(ZK.StrWord)
                ZK.ByteNum &= GetZiku(AscW(Mid(ZK.StrWord, k, 1)))
            Next
            For k = 1 To Len(ZK.OtherStrWord)
                ZK.ByteNum &= GetZiku(AscW(Mid(ZK.OtherStrWord, k, 1)))
            Next
            For k = 1 To Len(ZK.LabelStrWord)
                ZK.ByteNum &= GetZiku(AscW(Mid(ZK.LabelStrWord, k, 1)))
            Next

            ' WritingZK is True only while the bitmap write runs, and it is reset on failure too.
            ZK.WritingZK = True
            b_ret = Not ReadWriteZiKu(Common.ModAddr, 10, &H8004000, Len(ZK.ByteNum), ZK.ByteNum, startProgressBar, endProgressBar)
            ' On failure WriteChineseFail is set and the lock step is skipped.
            If b_ret Then MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, ModName) : ZK.WriteChineseFail = True : ZK.WritingZK = False : WorkNum = 0 : Return
            ZK.WritingZK = False
            b_ret = Not ReadWriteZiKu(Common.ModAddr, &H9, &H8004000, 2) '锁住  Chinese_Addr 
            If b_ret Then WorkNum = 0 : Return
        ElseIf ZK.WriteOther Then
            b_ret = Not ReadWriteZiKu(Common.ModAddr, 10, &H803E800, Len(ZK.ByteNum), ZK.ByteNum, startProgressBar, endProgressBar)
            If b_ret Then MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, ModName) : WorkNum = 0 : Return
            b_ret = Not ReadWriteZiKu(Common.ModAddr, &H9, &H803E800, 2) '锁住  PublicString_Addr 
            If b_ret Then WorkNum = 0 : Return
        End If
        ' ByteNum is cleared only on the success path, and the early returns leave it as it was.
        ZK.ByteNum = ""
    End Sub
    ''' <summary>
    ''' Writes the table that pairs each glyph index with its UTF-16 code, starting with a 6-byte
    ''' header of counts at 20000 + 2. The four-hex-digit codes then follow in table order from
    ''' 20000 + 8.
    ''' </summary>
    Public Sub WriteUcode(Optional ByVal startProgressBar As Integer = -1, Optional ByVal endProgressBar As Integer = -1)
        Dim OffsetAddress As UInt16
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "StrWordWriteUcode: " & ZK.StrWord.Length & vbTab & ZK.StrWord)
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "LabelStrWordWriteUcode: " & ZK.LabelStrWord.Length & vbTab & ZK.LabelStrWord)
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "OtherStrWordWriteUcode: " & ZK.OtherStrWord.Length & vbTab & ZK.OtherStrWord)
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "OtherStrAscWriteUcode: " & ZK.OtherStrAsc.Length & vbTab & ZK.OtherStrAsc)

        ' Builds three four-digit hex counts for OtherStrWord, OtherStrAsc and LabelStrWord. For
        ' example, lengths 3, 0 and 5 give '000300000005'.
        ZK.ByteNum = Mid(Hex(Len(ZK.OtherStrWord) + 65536), 2, 4) & Mid(Hex(Len(ZK.OtherStrAsc) + 65536), 2, 4) & Mid(Hex(Len(ZK.LabelStrWord) + 65536), 2, 4)
        If ZK.WStrWordUcodeFlag Then
            OffsetAddress = 2
            ReadWriteData(0, &H6, 10000 * 2, Len(ZK.StrWord), 0, -1, 100)
        Else
            OffsetAddress = 2
        End If
        If Not ReadWriteZiKu(Common.ModAddr, &HA, 20000 + OffsetAddress, ZK.ByteNum.Length, ZK.ByteNum) Then
            MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, ModName) : WorkNum = 0 : Return
        End If
        ' With WStrWordUcodeFlag set, all three code lists are written from offset 8. Otherwise
        ' StrWord's entries are left in place and writing starts after them at 2 bytes per code,
        ' so 100 StrWord characters give offset 208.
        If ZK.WStrWordUcodeFlag Then
            ZK.ByteNum = ZK.StrWordUcode & ZK.OtherStrWordUcode & ZK.LabelStrWordUcode
            OffsetAddress = 8
        Else
            ZK.ByteNum = ZK.OtherStrWordUcode & ZK.LabelStrWordUcode
            OffsetAddress = Len(ZK.StrWord) * 2 + 8
        End If
        If Len(ZK.ByteNum) > 0 Then
            If Not ReadWriteZiKu(Common.ModAddr, &HA, 20000 + OffsetAddress, ZK.ByteNum.Length, ZK.ByteNum) Then
                MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, ModName) : WorkNum = 0 : Return
            End If
        End If
        ' Reached only when each write succeeds. A failure returns with WorkNum 0 and leaves the
        ' flag unchanged.
        ZK.WStrWordUcodeFlag = False
        ComCmd.ReadUcode = True
    End Sub
    ''' <summary>
    ''' Writes ZK.MenuString, built by WriteZiKu, to 0x800C000 by unlocking, erasing and then
    ''' writing. The first failure sets WorkNum to 0 and returns. The completion message appears
    ''' only when ZK.WritingLang is set.
    ''' </summary>
    Public Sub WriteFlashString(Optional ByVal startProgressBar As Integer = -1, Optional ByVal endProgressBar As Integer = -1)
        Dim AddrOffseet, iLen1 As Integer
        Common.ProgressBar.Visible = True
        iLen1 = Len(ZK.ByteNum) / 2 / 2048
        ' ReadWriteZiKu reads its hex pairs from ByteNum, so MenuString is copied into it.
        ZK.ByteNum = ZK.MenuString
        If Not ReadWriteZiKu(Common.ModAddr, &H9, &H800C000, 0) Then WorkNum = 0 : Return '解锁MenuStr开始地址
        If Not ReadWriteZiKu(Common.ModAddr, &H9, &H800C000, 1) Then WorkNum = 0 : Return '擦除MenuStr开始地址
        Common.ProgressBar.Value = 50
        If Not ReadWriteZiKu(Common.ModAddr, 10, &H800C000, Len(ZK.ByteNum), ZK.ByteNum, startProgressBar, endProgressBar) Then MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, ModName) : WorkNum = 0 : Return
        Common.ProgressBar.Value = 100
        Common.ProgressBar.Visible = False
        If ZK.WritingLang Then
            Common.ProgressBar.Value = 100
            MsgBox(Info(ParaSet_ACC7100.info_Text.模块配置写入完成), MsgBoxStyle.Information, ModName)
            ZK.WritingLang = False
        End If
        ZK.WritingLang = False
        ZK.ByteNum = ""
    End Sub
    ''' <summary>
    ''' Returns the 24-byte bitmap for UTF-16 code StrUcode as 48 hex characters, read at 24 bytes
    ''' per character from a font file in the startup folder. Codes below 0x3000, a missing file or
    ''' an offset past the file's end give 48 zeros, and a missing file also shows a message. The
    ''' whole file is read on every call.
    ''' </summary>
    Public Function GetZiku(ByVal StrUcode As UInt16) As String
        Dim ZiKuBytes(), NewBytes() As Byte
        Dim FileName As String
        Dim OldBytes(23) As Byte
        Dim j As Integer = 0
        Dim Offset As UInt32
        Dim i As Byte
        Dim FileLength As Long
        Dim sb As New StringBuilder
        Dim IsKorean As Boolean = False
        Dim fs As FileStream
        Dim Row1, Row2, Row3, Row4 As Integer
        Dim EmptyZiku As String = New String("0"c, 48)
        If StrUcode < &H3000 Then Return EmptyZiku
        ' Hangul syllables 0xAC00 to 0xD7AF come from their own file and are passed through
        ' unchanged. Other codes index the main file from 0x3000, so 0x4E00 is read at byte
        ' (0x4E00 − 0x3000) × 24 = 184320.
        If StrUcode >= &HAC00 And StrUcode <= &HD7AF Then '韩文
            FileName = Application.StartupPath & "\hzk12f-AC00-D7AF.dat"
            Offset = (StrUcode - &HAC00) * 24
            IsKorean = True
        Else
            Offset = (StrUcode - &H3000) * 24
            FileName = Application.StartupPath & "\hzk12f.dat"
            IsKorean = False
        End If
        If File.Exists(FileName) Then
            fs = New FileStream(FileName, FileMode.Open, FileAccess.Read)
            FileLength = fs.Length
            ReDim ZiKuBytes(FileLength - 1)
            fs.Read(ZiKuBytes, 0, ZiKuBytes.Length)
            fs.Close()
            If Offset >= ZiKuBytes.Length Then Return EmptyZiku
        Else
            MsgBox(Info(ParaSet_ACC7100.info_Text.缺少字库文件_请与厂家联系), MsgBoxStyle.Information, ModName)
            Return EmptyZiku
        End If
        ReDim NewBytes(23)
        For j = 0 To 23
            OldBytes(j) = ZiKuBytes(Offset + j)
        Next
        If IsKorean Then
            For i = 0 To 23
                If Len(Hex(OldBytes(i))) = 1 Then
                    sb.Append("0" & Hex(OldBytes(i)))
                ElseIf Len(Hex(OldBytes(i))) = 2 Then
                    sb.Append(Hex(OldBytes(i)))
                End If
            Next
        Else
            ' Other glyphs are reordered from rows to columns. The source has 12 rows of two
            ' bytes, where the even byte holds 8 pixels and the odd byte 4 more in its high bits.
            ' Output bytes 0 to 11 are the 12 columns of rows 0 to 5 with row r at bit r + 2, and
            ' bytes 12 to 23 are the same columns for rows 6 to 11 with row r at bit r − 6.
            For i = 0 To 7
                NewBytes(i) = 0
                For Row1 = 0 To 5
                    ' Rows are shifted in from 5 down to 0, so row 0 lands in bit 0 before the ×
                    ' 4. For example, with only the top-left pixel set (OldBytes(0) = 0x80),
                    ' NewBytes(0) is 0x04 and the result is '04' followed by 46 zeros.
                    NewBytes(i) = NewBytes(i) * 2 + (OldBytes((5 - Row1) * 2) And 2 ^ (7 - i)) / 2 ^ (7 - i)
                Next
                NewBytes(i) = NewBytes(i) * 4
            Next
            For i = 8 To 11
                NewBytes(i) = 0
                For Row2 = 0 To 5
                    NewBytes(i) = NewBytes(i) * 2 + (OldBytes((5 - Row2) * 2 + 1) And 2 ^ (15 - i)) / 2 ^ (15 - i)
                Next
                NewBytes(i) = NewBytes(i) * 4
            Next
            For i = 12 To 19
                NewBytes(i) = 0
                For Row3 = 0 To 5
                    ' (3 − Row3) × 2 + 16 walks the even bytes of rows 11 down to 6, and this half
                    ' has no × 4.
                    NewBytes(i) = NewBytes(i) * 2 + (OldBytes((3 - Row3) * 2 + 16) And 2 ^ (19 - i)) / 2 ^ (19 - i)
                Next
            Next
            For i = 20 To 23
                NewBytes(i) = 0
                For Row4 = 0 To 5
                    NewBytes(i) = NewBytes(i) * 2 + (OldBytes((3 - Row4) * 2 + 17) And 2 ^ (27 - i)) / 2 ^ (27 - i)
                Next
            Next
            ' Each byte becomes exactly two zero-padded hex digits, giving 48 characters in all.
            For i = 0 To 23
                If Len(Hex(NewBytes(i))) = 1 Then
                    sb.Append("0" & Hex(NewBytes(i)))
                ElseIf Len(Hex(NewBytes(i))) = 2 Then
                    sb.Append(Hex(NewBytes(i)))
                End If
            Next
        End If
        debugPrint(StrUcode & "    " & sb.ToString & IIf(IsKorean, "韩文################", ""))
        Return sb.ToString
    End Function
End Module
