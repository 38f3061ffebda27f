' Reads a multi-event log from a device through ReadWriteData and turns it into display strings
' held in the module's public arrays. ReadMoreEventlog_Big reads a two-word header at
' MoreEventAddr, then four words per event, giving each event a type text, a date, a time and its
' own base address; it reorders the array and raises ReadMoreOverEvent_Big however it ends.
' ReadMoreEventlog_Small takes one of those stored addresses and fills 60 rows of readings.
' ClearMoreEvent writes 0 to both header words. Every call leaves its words in the shared InData
' buffer, which the caller must decode before the next call.
Imports NorleNix
Imports NorleNix.Common
Module Mod_MoreEvent
    Public selectID As Integer
    Public Event ReadMoreOverEvent_Big()
    Public Event Clear_MoreEvent()

    Public Structure _MoreEventRecord_Big
        Dim EventType As String
        Dim EventDate As String
        Dim EventTime As String
        Dim MoreEvent_SmallAddr As UInteger    '小事件地址
    End Structure

    Public Structure _MoreEventRecord_Small
        Dim 转速 As String
        Dim 水温 As String
        Dim 排压 As String
        Dim 排温 As String
        Dim 油压 As String
        Dim 燃油位 As String
        Dim 电池 As String
        Dim 加载 As String
    End Structure

    Public Enum enum_MoreEventRecord_Big
        事件 = 0
        年月 = 1
        日时 = 2
        分秒 = 3
        总数
    End Enum

    Public Enum enum_MoreEventRecord_Small
        转速 = 0
        水温 = 1
        排压 = 2
        排温 = 3
        油压 = 4
        燃油位 = 5
        电池 = 6
        加载 = 7
        保留1 = 8
        保留2 = 9
        保留3 = 10
        总数
    End Enum

    Public MoreEventRecord_SmallAddr As UInteger
    Public Const MoreEventAddr As UInteger = 30000
    Public MoreEventRecord_Big() As _MoreEventRecord_Big
    Public MoreEventRecord_Small() As _MoreEventRecord_Small

    ''' <summary>
    ''' For event class 0, the low byte of the event word indexes these tables, so a low byte of 3
    ''' gives "Remote Start".
    ''' </summary>
    Public MoreEvent_C() As String = {"手动开机", "手动停机", _
    "自动停机", "远程开机", "调度开机", _
    "保留", "远程停机", "保留", "保留"}
    Public MoreEvent_TW() As String = {"手動開機", "手動停機", _
    "自動停機", "遠程開機", "調度開機", _
    "保留", "遠程停機", "保留", "保留"}
    Public MoreEvent_E() As String = {"Manual Start", "Manual Stop", _
    "Auto Stop", "Remote Start", "Scheduled Run", _
    "Reserved", "Remote Stop", "Reserved", "Reserved"}

    Public Display_Item_C() As String = {"转速", _
    "水温", "排气压力", "排气温度", "油压", "燃油位", "电池电压", "加载"}
    Public Display_Item_TW() As String = {"轉速", _
 "水溫", "排氣壓力", "排氣溫度", "油壓", "燃油位", "電池電壓", "加載"}
    Public Display_Item_E() As String = {"Speed", _
  "Temp.", "Discharge Pressure", "Discharge Temp", "Oil Press", "Fuel Level", "Battery", "Load"}

    ''' <summary>
    ''' Index 0 is a blank entry, so a load event with low byte 0 shows as a space.
    ''' </summary>
    Public LoadEvent_C() As String = {" ", "加载", "卸载"}
    Public LoadEvent_TW() As String = {" ", "加載", "卸載"}
    Public LoadEvent_E() As String = {" ", "Load", "UnLoad"}

    Public LoadEvent28_C() As String = {" ", "加载", "加载1", "加载2", "加载3", "卸载"}
    Public LoadEvent28_TW() As String = {" ", "加載", "加載1", "加載2", "加載3", "卸載"}
    Public LoadEvent28_E() As String = {" ", "Load", "Load1", "Load2", "Load3", "UnLoad"}

    Public Function ReadMoreEventlog_Big() As Boolean
        Dim AllData As UInt16
        Dim data1 As UInt16, data2 As UInt16, data3 As UInt16
        Dim i, n As Int16
        ' Each event occupies 664 words, so event i starts at 30002 + 664 * i; for i = 2 that is
        ' 31330.
        Dim addrDelta As Int32 = 332 * 2
        Dim circularDepth As Int16

        InitUserCustomStringInArray()
        Try
            ProgressBar.Value = 20
            If Not ReadWriteData(ModAddr, 3, MoreEventAddr, 2) Then Return False
            ProgressBar.Value = 40
            ' Header word 0 is the number of stored events and word 1 is the position used for
            ' reordering below.
            circularDepth = InData(0)
            n = InData(1)
            ' With no events the array is emptied and True returned, and the Finally block still
            ' raises the completion event.
            If circularDepth = 0 Then
                ReDim MoreEventRecord_Big(-1)
                Return True
            End If

            ReDim MoreEventRecord_Big(circularDepth - 1)
            For i = 0 To circularDepth - 1
                If Not ReadWriteData(ModAddr, 3, MoreEventAddr + 2 + addrDelta * i, 4) Then Return False

                ' The bar runs from 40 to 95 by integer division; with 10 events the first pass
                ' sets 45 and the last sets 95.
                ProgressBar.Value = 40 + CInt(i + 1) * 55 \ circularDepth
                AllData = InData(0)
                ' The high byte picks the text table and the low byte the entry, so &H0203 gives
                ' class 2, entry 3.
                data1 = AllData >> 8                                         '事件类型
                data2 = AllData Mod 256
                Select Case data1
                    Case 0
                        MoreEventRecord_Big(i).EventType = GetDisplayStr(MoreEvent_C, MoreEvent_TW, MoreEvent_E, data2)
                    Case 1                                                  '停机事件
                        MoreEventRecord_Big(i).EventType = GetDisplayStr(ShutDown_C_real, ShutDown_TW_real, ShutDown_E_real, data2)
                    Case 2                                                  '加载事件
                        ' A value of 28 or more in RealTimeData(66) selects the six-entry table
                        ' with Load1 to Load3; otherwise the three-entry table is used.
                        If RealTimeData(66) >= 28 Then
                            '加载/卸载
                            MoreEventRecord_Big(i).EventType = GetDisplayStr(LoadEvent28_C, LoadEvent28_TW, LoadEvent28_E, data2)
                        Else
                            MoreEventRecord_Big(i).EventType = GetDisplayStr(LoadEvent_C, LoadEvent_TW, LoadEvent_E, data2)
                        End If
                    Case 3
                        MoreEventRecord_Big(i).EventType = GetDisplayStr(Warn_C_real, Warn_TW, Warn_E, data2)
                    Case Else
                        MoreEventRecord_Big(i).EventType = " "
                End Select

                ' Word 1 holds the year in its low byte and the month in its high byte, and word 2
                ' holds the day in its low byte; Right keeps two digits, and "20" is prefixed to
                ' the year.
                MoreEventRecord_Big(i).EventDate = "20" & Right(Format(InData(1) Mod 256, "00"), 2) & "-" & Right(Format(InData(1) >> 8, "00"), 2) & "-" & Right(Format(InData(2) Mod 256, "00"), 2)
                ' The hour is the high byte of word 2, the minute the low byte of word 3 and the
                ' second its high byte.
                MoreEventRecord_Big(i).EventTime = Format(InData(2) >> 8, "00") & ":" & Format(InData(3) Mod 256, "00") & ":" & Format(InData(3) >> 8, "00")
                ' ReadMoreEventlog_Small adds 4 to this address to skip the four header words just
                ' decoded.
                MoreEventRecord_Big(i).MoreEvent_SmallAddr = MoreEventAddr + 2 + addrDelta * i
            Next

            ProgressBar.Value = 95
            ' Fewer than 5 events, or a position word of 0, reverses the whole array. Otherwise
            ' each segment is reversed alone: with 6 events and n = 2, a0..a5 becomes a1 a0 a5 a4
            ' a3 a2.
            If circularDepth < 5 Then
                Array.Reverse(MoreEventRecord_Big)
            Else

                If n = 0 Then
                    Array.Reverse(MoreEventRecord_Big)
                Else
                    Array.Reverse(MoreEventRecord_Big, 0, n)
                    Array.Reverse(MoreEventRecord_Big, n, circularDepth - n)
                End If
            End If
            Return True
        Catch ex As Exception
            Return False
        Finally
            ' Raised on success, on an early False return and on an exception alike, so listeners
            ' must not treat it as success.
            RaiseEvent ReadMoreOverEvent_Big()
        End Try
    End Function

    Public Function ReadMoreEventlog_Small(ByVal startAddr As UInt32) As Boolean
        Dim i As Int16
        Dim eachFrameQuantity As Int32 = 11
        Dim m As Int32
        Try
            ' Reads 60 frames of 11 words, 660 words, which fits within the 664-word event block
            ' after its 4 header words.
            If Not ReadWriteData(ModAddr, 3, CUShort(startAddr + 4), CUShort(eachFrameQuantity * 60), , 0, 90) Then Return False

            ReDim MoreEventRecord_Small(59)
            For i = 0 To 59
                ' Each frame is 11 words; only the first 8 are mapped, and the last three are the
                ' reserved slots of enum_MoreEventRecord_Small.
                m = i * 11
                MoreEventRecord_Small(i).转速 = IIf(InData(m + 0) <> &HFFFF, InData(m + 0), 0)
                MoreEventRecord_Small(i).水温 = IIf(InData(m + 1) <> &HFFFF, Common.Cint16(InData(m + 1)) / 1, 0)
                MoreEventRecord_Small(i).排压 = IIf(InData(m + 2) <> &HFFFF, InData(m + 2), 0)
                MoreEventRecord_Small(i).排温 = IIf(InData(m + 3) <> &HFFFF, Common.Cint16(InData(m + 3)) / 1, 0)
                MoreEventRecord_Small(i).油压 = IIf(InData(m + 4) <> &HFFFF, InData(m + 4), 0)
                MoreEventRecord_Small(i).燃油位 = IIf(InData(m + 5) <> &HFFFF, InData(m + 5), 0)
                MoreEventRecord_Small(i).电池 = Format(IIf(InData(m + 6) <> &HFFFF, InData(m + 6), 0) / 10, "0.0")
                MoreEventRecord_Small(i).加载 = Format(IIf(InData(m + 7) <> &HFFFF, InData(m + 7), 0), "0")

                ' These lines assign every field again, so their results are the ones kept: a word
                ' of &H7FFF or &H7FFE becomes 0, and any other word is kept as read.
                MoreEventRecord_Small(i).转速 = IIf(InData(m + 0) = &H7FFF Or InData(m + 0) = &H7FFE, 0, InData(m + 0))
                ' The temperatures go through Common.Cint16 and are formatted with no decimals.
                MoreEventRecord_Small(i).水温 = Format(IIf(InData(m + 1) = &H7FFF Or InData(m + 1) = &H7FFE, 0, Common.Cint16(InData(m + 1)) / 1), "0")
                MoreEventRecord_Small(i).排压 = IIf(InData(m + 2) = &H7FFF Or InData(m + 2) = &H7FFE, 0, InData(m + 2))
                MoreEventRecord_Small(i).排温 = Format(IIf(InData(m + 3) = &H7FFF Or InData(m + 3) = &H7FFE, 0, Common.Cint16(InData(m + 3)) / 1), "0")
                MoreEventRecord_Small(i).油压 = IIf(InData(m + 4) = &H7FFF Or InData(m + 4) = &H7FFE, 0, InData(m + 4))
                MoreEventRecord_Small(i).燃油位 = IIf(InData(m + 5) = &H7FFF Or InData(m + 5) = &H7FFE, 0, InData(m + 5))
                ' The battery word is in tenths, so 245 is stored as "24.5".
                MoreEventRecord_Small(i).电池 = Format(IIf(InData(m + 6) = &H7FFF Or InData(m + 6) = &H7FFE, 0, InData(m + 6)) / 10, "0.0")
                MoreEventRecord_Small(i).加载 = Format(IIf(InData(m + 7) = &H7FFF Or InData(m + 7) = &H7FFE, 0, InData(m + 7)), "0")
            Next
            ProgressBar.Value = 100
            Return True
        Catch ex As Exception
            Return False
        Finally
        End Try
    End Function

    Public Function ClearMoreEvent() As Boolean
        ' Both header words are set to 0. The event is raised only if both writes succeed, and
        ' with no Try an exception here reaches the caller.
        If Not ReadWriteData(0, 6, MoreEventAddr, 0) Then Return False
        If Not ReadWriteData(0, 6, MoreEventAddr + 1, 0) Then Return False
        RaiseEvent Clear_MoreEvent()
        Return True
    End Function
End Module
