' Drives register and picture transfers to a device over a serial port or USB HID link, and holds
' shared helpers for the user interface. ReadWriteData sends 8-byte register requests, checks the
' CRC of each reply and unpacks it into InData or RealTimeData. ReadWritePic streams hexadecimal
' data in packets of up to 48 bytes, and the device must acknowledge each one with a fixed byte
' pattern. Both poll Tmr_Rxd_Flag, which the Tmr_Rxd handler sets, to bound each wait, and both
' report through Com_Hold and ComData_Err. ReadEventlog, ClearEvent, the password readers and
' WritePicture are built on these two routines and also drive ProgressBar. The remaining helpers
' choose text by Language, format durations, convert 16-bit values and size or fill controls.
Option Strict Off
Option Explicit On

Imports System.IO.Ports
Imports NorleNix.Common

Module Common_ACC1700
    '事件日志读取完成
    Public Event ReadOverEvent() '定义事件
    ''' <summary>
    ''' Raised only after both clearing writes in ClearEvent have been acknowledged.
    ''' </summary>
    Public Event Clear_Event() '事件清除完成
    '读取事件记录
    '清除事件记录

    '读保护
    Public Enum ReadPWResult
        通讯失败 = 0
        密码正确 = 1
        密码错误 = 2
    End Enum

    '功能 读写数据：代码复用 定时发送和外部发送
    '参数列表 options
    Public Function ReadWriteData(ByVal Addr As Byte, _
                                        ByVal FunNum As Byte, _
                                        ByVal StartAddr As UInt16, _
                                        ByVal DataLeng As UInt16, _
                                        Optional ByVal ByteNum As UInt16 = 0) As Boolean

        ' Splits a register transfer into chunks and sends an 8-byte request for each one. It then
        ' waits for a reply of ByteNum bytes and checks the reply's CRC, retrying failed replies.
        ' Function 1 replies are copied byte by byte into RealTimeData. Other replies are packed
        ' as big-endian words into InData, starting at the chunk's word offset. The result is
        ' chkOK from the last attempt, and ComData_Err mirrors it.
        Dim j As Integer
        Dim SendData() As Byte

        ' Timestamps carry milliseconds so that each request can be paired with its reply in the
        ' debug log.
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + " ReadWriteData功能码" & FunNum & "起始地址" & vbTab & StartAddr & "长度" & DataLeng, False)

        Dim BaseAddr As UInt16
        Dim DataLengTemp As UInt16
        Dim MaxMum As UInt16
        Dim ReadComCheck As UInt16
        Dim retryNum As Short
        Dim DataLengValidate_AckFrame As Byte
        Dim chkOK As Boolean

        ' ReadComCheck is the word offset of the current chunk. It shifts both the start register
        ' that is sent and the InData slots that are written.
        ReadComCheck = 0
        BaseAddr = 0
        ' Set once per call, so the three attempts are shared by all chunks instead of being
        ' renewed for each one.
        retryNum = 3
        DataLengValidate_AckFrame = 3

        MaxMum = 120 '一次最大帧数
        ' Any runtime error jumps to label 200, where ComData_Err is set from chkOK and Com_Hold
        ' is cleared.
        On Error GoTo 200
        ' Com_Hold stays True while the exchange runs and is cleared at label 200.
        Com_Hold = True

        Do
            ' Over USB the address byte is replaced by YzCode, a counter that goes from 255 back
            ' to 1. A chunk is also limited to 93 registers there instead of 120.
            If USB_Com Then
                MaxMum = 93
                If YzCode = &HFF Then
                    YzCode = 0
                End If

                YzCode = YzCode + 1
                Addr = YzCode
            Else
                MaxMum = 120 'COM口一次最大读取帧数
            End If

            ' Only function 3 reads are split. For example, 250 registers over COM go out as 120,
            ' 120 and 10, with ReadComCheck at 0, 120 and 240.
            If (DataLeng > MaxMum) And (FunNum = &H3) Then  '上位机函数最大读取的帧数
                DataLengTemp = MaxMum
            Else
                DataLengTemp = DataLeng
            End If

            Do '强制回传校验
                '发送
                chkOK = False

                ' Com_Err is checked before every send, so a link already marked as failed ends
                ' the call without transmitting.
                If Com_Err = True Then
                    GoTo 200
                End If
                ' When ByteNum is 0, the expected reply length is derived here. A ByteNum passed
                ' by the caller skips this and only sets the payload size and start. BaseAddr is
                ' the payload byte count, and DataLengValidate_AckFrame is the payload's offset in
                ' the reply.
                If ByteNum = 0 Then
                    If (FunNum = &H1) Then
                        ' Function 1 packs eight items per byte. For example, 20 items give 20\8 =
                        ' 2, plus 1 for the remainder, plus 5 framing bytes, which makes ByteNum 8
                        ' and BaseAddr 3.
                        If (DataLengTemp <= &H8) Then
                            ByteNum = &H6
                        ElseIf (DataLengTemp > &H8) And (DataLengTemp <= &H10) Then
                            ByteNum = &H7
                        Else
                            ByteNum = (DataLengTemp \ &H8) + IIf(DataLengTemp Mod 8 <> 0, 1, 0) + 5
                        End If
                        BaseAddr = ByteNum - &H5
                        DataLengValidate_AckFrame = &H3
                    ElseIf (FunNum = &H3) Or (FunNum = &H4) Then
                        ' Each register takes two bytes, plus address, function, count and two CRC
                        ' bytes. Reading 2 registers therefore expects 9 bytes, with BaseAddr 4
                        ' and the payload starting at byte 3.
                        ByteNum = (DataLengTemp * 2) + &H5
                        BaseAddr = ByteNum - &H5
                        DataLengValidate_AckFrame = &H3
                    ElseIf (FunNum = &H5) Then
                        ' Functions 5 and 6 expect an 8-byte echo whose two value bytes sit at
                        ' offset 4, so BaseAddr 2 yields exactly one word in InData(0).
                        ByteNum = &H8
                        DataLengValidate_AckFrame = &H4
                        BaseAddr = ByteNum - &H6
                    ElseIf (FunNum = &H6) Then
                        ByteNum = &H8
                        DataLengValidate_AckFrame = &H4
                        BaseAddr = ByteNum - &H6
                    End If
                Else
                    ' With a length passed by the caller, function &HC replies use a 4-byte frame
                    ' with the payload from byte 2. Every other code uses the 5-byte frame with
                    ' the payload from byte 3.
                    If FunNum = &HC Then
                        BaseAddr = ByteNum - 4
                        DataLengValidate_AckFrame = &H2
                    Else
                        BaseAddr = ByteNum - &H5
                        DataLengValidate_AckFrame = &H3
                    End If
                End If

                ' The request holds address, function, start register high and low, count high and
                ' low, then the CRC low and high bytes. Calc_CRC builds the CRC in CRCL and CRCH,
                ' each starting from &HFF.
                ReDim SendData(7)
                '发送头部数据
                SendData(0) = Addr
                SendData(1) = FunNum
                ' The chunk offset is added before the address is split, so the second
                ' 120-register chunk of a read from 10002 asks for register 10122.
                SendData(2) = (StartAddr + ReadComCheck) \ &H100 And &HFF
                SendData(3) = (StartAddr + ReadComCheck) And &HFF
                ' For functions 5 and 6 these two bytes carry DataLeng itself as the value
                ' written, which is how ClearEvent sends 0.
                SendData(4) = DataLengTemp \ &H100 And &HFF
                SendData(5) = DataLengTemp And &HFF


                '计算CRC校验位
                CRCH = &HFF
                CRCL = &HFF
                Calc_CRC(SendData(0))
                Calc_CRC(SendData(1))
                Calc_CRC(SendData(2))
                Calc_CRC(SendData(3))
                Calc_CRC(SendData(4))
                Calc_CRC(SendData(5))
                SendData(6) = CRCL
                SendData(7) = CRCH

                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + _
                           "ReadWriteData" & IIf(USB_Com, "USB", "COM") & "发送数据" & vbTab & ByteArray2HexString(SendData), False)
                If USB_Com Then
                    ' A failed USB write is retried once after 5 ms. A second failure ends the
                    ' call at label 200 with chkOK False.
                    Dim writeOK As Boolean = USB_HID_ACC1700.WriteReport(SendData)
                    If writeOK = False Then
                        System.Threading.Thread.Sleep(5)
                        writeOK = USB_HID_ACC1700.WriteReport(SendData)
                        If writeOK = False Then
                            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ReadWriteDataUSB发送数据失败", False)
                            GoTo 200
                        End If
                    End If
                Else
                    ' Both buffers are emptied before writing, so that leftover bytes cannot count
                    ' toward the exact reply length awaited below.
                    COM.WriteTimeout = 1000
                    COM.ReadTimeout = 2000
                    COM.DiscardOutBuffer()
                    COM.DiscardInBuffer()
                    COM.Write(SendData, 0, 8)
                End If

                ' ByteNum is still 0 here only when the function code is none of 1, 3, 4, 5 or 6
                ' and the caller gave no length. The frame is sent and False is returned without
                ' reading and without passing label 200, so Com_Hold is not cleared.
                If ByteNum = 0 Then Return chkOK

                ' The request buffer is reused as the reply buffer, sized to the expected reply.
                ' ReDim zeroes it, so an unread reply compares zeros against the CRC.
                ReDim SendData(ByteNum - 1)

                ' The flag must be cleared before the timer starts, otherwise a True left from an
                ' earlier wait would end this one at once.
                Tmr_Rxd_Flag = False

                Tmr_Rxd.Interval = 2000
                Tmr_Rxd.Enabled = True

                If USB_Com Then
                    ' Polls until a report is read or the 2-second timer fires. DoEvents keeps the
                    ' form pumping messages in the meantime.
                    Do While Tmr_Rxd_Flag = False
                        Dim readOK As Boolean = USB_HID_ACC1700.ReadReport(SendData)
                        If readOK = True Then Exit Do
                        System.Windows.Forms.Application.DoEvents()
                    Loop

                    Tmr_Rxd.Enabled = False

                Else
                    ' COM waits for exactly ByteNum bytes. Any other count never ends the loop
                    ' early, so the timer decides, and the buffer is only read on an exact match.
                    Do While Tmr_Rxd_Flag = False
                        If COM.BytesToRead = ByteNum Then Exit Do
                        System.Windows.Forms.Application.DoEvents()
                    Loop

                    Tmr_Rxd.Enabled = False

                    If COM.BytesToRead = ByteNum Then
                        COM.Read(SendData, 0, ByteNum)
                    End If
                End If

                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ReadWriteData收到数据" & vbTab & ByteArray2HexString(SendData), False)


                '计算CRC校验位
                CRCH = &HFF
                CRCL = &HFF
                ' The CRC is recomputed over everything except the last two bytes, then compared
                ' with them below, low byte first.
                For j = 0 To ByteNum - 1 - 2
                    Calc_CRC(SendData(j))
                    System.Windows.Forms.Application.DoEvents()
                Next j


                ' ReDim Preserve grows InData to cover this chunk's words and keeps earlier
                ' chunks. For 250 registers over COM the upper bound becomes 119, then 239, then
                ' 249.
                ReDim Preserve InData(BaseAddr / 2 - 1 + ReadComCheck)


                If SendData(ByteNum - 2) = CRCL And SendData(ByteNum - 1) = CRCH Then
                    If FunNum = 1 Then
                        For j = 0 To BaseAddr - 1
                            ' RealTimeData is filled from index 0. Function 1 is never split into
                            ' chunks, so no offset is needed.
                            RealTimeData(j) = SendData(j + DataLengValidate_AckFrame)
                        Next j
                    Else
                        ' Each register is rebuilt high byte first. For example, payload bytes
                        ' &H12 then &H34 give &H1234 in InData.
                        For j = 0 To BaseAddr - 1 Step 2
                            InData(j / 2 + ReadComCheck) = SendData(j + DataLengValidate_AckFrame)
                            InData(j / 2 + ReadComCheck) = (InData(j / 2 + ReadComCheck) << 8) + SendData(j + 1 + DataLengValidate_AckFrame)
                        Next j
                    End If

                    ' chkOK becomes True only after the payload has been stored, so a caller that
                    ' sees True can read InData or RealTimeData straight away.
                    chkOK = True
                End If

                If chkOK = True Then
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "校验成功", False)
                Else
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "校验失败#######################################################################################################################", False)
                End If
                ' A failed check uses up one retry and resends the same chunk. When the retries
                ' run out, the call ends at label 200 with chkOK False.
                If chkOK = False Then
                    retryNum = retryNum - 1
                    If retryNum > 0 Then
                        '重新读取
                    Else
                        GoTo 200
                    End If
                Else
                    Exit Do
                End If
            Loop

            ' More work remains only for codes that can span chunks, because 1, 5 and 6 always
            ' finish after one exchange. ByteNum is reset so that the next chunk's reply length is
            ' derived from that chunk's own size.
            If (DataLeng > MaxMum) And (FunNum <> 1) And (FunNum <> 5) And (FunNum <> 6) Then
                ReadComCheck = ReadComCheck + MaxMum  'COM一次读取的帧数大于MaxMum帧，又不是功能码1，5，6的时候，按MaxMum帧数读取
                DataLeng = DataLeng - MaxMum
                ByteNum = 0
                '如果是回复帧，第一位是地址码，第二位是功能码，第三位是数据个数
            Else
                Exit Do '传输完成，跳出循环
            End If
        Loop
200:
        ' ComData_Err reports the outcome to the rest of the program. It is True after a failed
        ' chunk, exhausted retries, a send failure or a runtime error.
        If chkOK = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False

        ReadWriteData = chkOK
    End Function

    '功能 读写数据：处理回复帧
    '参数列表 options
    Public Function ReadWritePic(ByVal Addr As Byte, _
                                        ByVal FunNum As Byte, _
                                        ByVal StartAddr As UInt64, _
                                        ByVal DataLeng As Int32, _
                                        Optional ByVal ByteNum As String = "0", _
                                        Optional startProgressBar As Integer = -1, Optional endProgressBar As Integer = -1) As Boolean
        ' Sends picture memory commands in packets of at most 48 bytes. Function 9 sends a 10-byte
        ' frame carrying a 32-bit address and a 16-bit value. Function 10 sends the address, a
        ' byte count and that many bytes parsed from the hexadecimal string ByteNum. Each packet
        ' needs an 11-byte reply whose bytes 6 to 8 are 2, &H55 and &HAA; the reply CRC is not
        ' checked. When startProgressBar is given, progress is spread between the two bar values.
        debugPrint("#######开机界面操作", False)

        Dim j, x As UInt16
        Dim TAddr, MaxMum, ReadComCheck, DataLengTemp As UInt16
        Dim SendData() As Byte

        Dim ProBarAdd As Int16

        Dim chkOK As Boolean
        Dim retryNum, DataLengValidate_AckFrame As Byte

        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ReadWritePic功能码" & FunNum & "起始地址" & vbTab & StartAddr & "长度" & DataLeng & "内容" & ByteNum, False)

        ReDim SendData(0)

        TAddr = 0

        ' As in ReadWriteData, the three attempts are shared by all packets of one call.
        retryNum = 3 '重发次数
        DataLengValidate_AckFrame = 3 '回复帧数据位
        Dim DataLengCopy As Integer
        ReadComCheck = 0

        DataLengCopy = DataLeng
        ' Errors, including a non-hexadecimal pair of characters in ByteNum, jump to label 100 and
        ' end the call with chkOK False.
        On Error GoTo 100
        Com_Hold = True

        ' MaxMum counts bytes here, not registers.
        MaxMum = 48  '回复帧数据位

        If startProgressBar <> -1 Then
            ' ProBarAdd is the number of packets. For example, 100 bytes give Ceiling(100/48) = 3.
            ProBarAdd = IIf(DataLeng <= MaxMum, 1, System.Math.Ceiling(DataLeng / MaxMum))
        End If

        Do
            ' Over USB the address byte becomes the YzCode counter, which is shared with
            ' ReadWriteData.
            If USB_Com Then
                If YzCode = &HFF Then
                    YzCode = 0
                End If

                YzCode = YzCode + 1
                Addr = YzCode
            End If

            If DataLeng > MaxMum Then  '每包48个字节
                DataLengTemp = MaxMum
            Else
                DataLengTemp = DataLeng
            End If

            Do While True
                chkOK = False
                If Com_Err = True Then
                    GoTo 100
                End If
                If FunNum = 9 Then
                    ReDim SendData(9)
                    SendData(0) = Addr
                    SendData(1) = FunNum
                    ' The address is sent big-endian in four bytes. ReadComCheck is a byte offset
                    ' here and advances by 48 for each packet.
                    SendData(2) = ((StartAddr + ReadComCheck) >> 24)
                    SendData(3) = ((StartAddr + ReadComCheck) >> 16) And &HFF
                    SendData(4) = ((StartAddr + ReadComCheck) >> 8) And &HFF
                    SendData(5) = (StartAddr + ReadComCheck) And &HFF
                    ' For function 9, DataLengTemp goes out in bytes 6 and 7. WritePicture passes
                    ' 0, 1 or 2 here.
                    SendData(6) = DataLengTemp >> 8 And &HFF
                    SendData(7) = DataLengTemp And &HFF

                    CRCH = &HFF
                    CRCL = &HFF
                    '计算CRC校验位
                    For j = 0 To 7
                        Calc_CRC(SendData(j))
                    Next j
                    SendData(8) = CRCL
                    SendData(9) = CRCH
                ElseIf FunNum = 10 Then

                    ' A function 10 frame has 9 bytes of overhead plus the data: address,
                    ' function, four address bytes, count, data, CRC low and CRC high. For
                    ' example, 48 data bytes give a 57-byte frame.
                    ReDim SendData(8 + DataLengTemp)
                    SendData(0) = Addr
                    SendData(1) = FunNum
                    SendData(2) = ((StartAddr + ReadComCheck) >> 24)
                    SendData(3) = ((StartAddr + ReadComCheck) >> 16) And &HFF
                    SendData(4) = ((StartAddr + ReadComCheck) >> 8) And &HFF
                    SendData(5) = (StartAddr + ReadComCheck) And &HFF
                    SendData(6) = DataLengTemp
                    If DataLengTemp = 0 Then
                        SendData(7) = CByte("&h" & ByteNum.Substring(ReadComCheck * 2, 2))
                    ElseIf DataLengTemp >= 1 Then
                        ' Each data byte comes from two hexadecimal characters starting at
                        ' ReadComCheck*2, so the second packet begins at character 96.
                        For x = 0 To DataLengTemp - 1
                            SendData(7 + x) = CByte("&h" & ByteNum.Substring(x * 2 + ReadComCheck * 2, 2))
                        Next
                    End If

                    CRCH = &HFF
                    CRCL = &HFF
                    '计算CRC校验位
                    For j = 0 To 8 + DataLengTemp - 2
                        Calc_CRC(SendData(j))
                    Next j
                    SendData(7 + DataLengTemp) = CRCL
                    SendData(8 + DataLengTemp) = CRCH

                End If
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ReadWritePic发送数据" & vbTab & ByteArray2HexString(SendData), False)
                If USB_Com Then
                    Dim writeOK As Boolean = USB_HID_ACC1700.WriteReport(SendData)
                    If writeOK = False Then
                        GoTo 100
                    End If
                Else
                    COM.WriteTimeout = 1000
                    COM.ReadTimeout = 2000
                    COM.DiscardOutBuffer()
                    COM.DiscardInBuffer()

                    ' The full frame length is written, because function 9 and function 10 frames
                    ' differ in size.
                    COM.Write(SendData, 0, SendData.Length) '添加上帧长度
                End If

                ' Replies are always read into an 11-byte zeroed buffer, and COM waits for exactly
                ' 11 bytes.
                ReDim SendData(10)
                Tmr_Rxd_Flag = False

                ' Each packet gets a 1-second reply window, half the window used by ReadWriteData.
                Tmr_Rxd.Interval = 1000
                Tmr_Rxd.Enabled = True

                If USB_Com Then
                    Do While Tmr_Rxd_Flag = False
                        Dim readOK As Boolean = USB_HID_ACC1700.ReadReport(SendData)
                        If readOK = True Then Exit Do
                        If Tmr_Rxd_Flag = True Then
                            Exit Do
                        End If
                        System.Windows.Forms.Application.DoEvents()
                    Loop
                    Tmr_Rxd.Enabled = False
                Else
                    Do While Tmr_Rxd_Flag = False
                        If COM.BytesToRead = SendData.Length Then Exit Do
                        System.Windows.Forms.Application.DoEvents()
                    Loop
                    Tmr_Rxd.Enabled = False

                    If COM.BytesToRead = SendData.Length Then
                        COM.Read(SendData, 0, SendData.Length)
                    End If
                End If

                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ReadWriteData收到数据" & vbTab & ByteArray2HexString(SendData), False)


                '计算CRC校验位
                CRCH = &HFF
                CRCL = &HFF

                ' Acceptance depends only on these three bytes. A COM reply that never arrives
                ' leaves the buffer zeroed, fails this test and uses up a retry.
                If SendData(6) = &H2 And SendData(7) = &H55 And SendData(8) = &HAA Then
                    chkOK = True
                Else
                    chkOK = False
                End If

                If Not chkOK Then
                    retryNum = retryNum - 1
                    If retryNum > 0 Then
                    Else
                        GoTo 100
                    End If
                Else
                    Exit Do
                End If
            Loop

            If startProgressBar <> -1 Then
                ' Packet k, which is ReadComCheck\48 + 1, moves the bar to start +
                ' floor(k*(end-start)/ProBarAdd). From 10 to 90 with 3 packets, the bar reads 36,
                ' then 63, then 90.
                ProgressBar.Value = startProgressBar + Math.Floor(((ReadComCheck \ MaxMum + 1) * (endProgressBar - startProgressBar)) / ProBarAdd)
            End If

            ' DataLeng shrinks by 48 per packet, and the final shorter packet ends the loop. For
            ' example, 100 bytes go out as 48, 48 and 4.
            If DataLeng > MaxMum Then
                ReadComCheck = ReadComCheck + MaxMum  'COM一次读取的帧数大于MaxMum帧，按MaxMum帧数读取
                DataLeng = DataLeng - MaxMum
            Else
                Exit Do '传输完成，跳出循环
            End If
        Loop

100:    If chkOK = False Then
            ' The outcome is reported through ComData_Err, and Com_Hold is released before
            ' returning.
            ComData_Err = True
            ComData_Err = True
        Else
            ComData_Err = False
            ComData_Err = False
        End If

        Com_Hold = False

        ReadWritePic = chkOK
    End Function

    ''' <summary>
    ''' System.Timers.Timer raises Elapsed on a worker thread. The handler only sets the flag that
    ''' the polling loops read, and it stops the timer so that it fires once per wait.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New System.Timers.Timer
    Public Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Tmr_Rxd.Elapsed
        ' Any wait loop that watches Tmr_Rxd_Flag exits on its next pass after this is set.
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub
    '信息
    Public Function Info(ByVal inftxt As info_Text) As String
        ' A write-failure message is also logged. Language then selects the Simplified Chinese
        ' table, the Traditional Chinese table or, for any other value, the English table.
        If inftxt = info_Text.写入数据失败 Then
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "写配置失败##############################################", False)
        End If
        If Language = _Language.简体中文 Then
            Return info_Text_C(inftxt)
        ElseIf Language = _Language.繁体中文 Then
            Return info_Text_TW(inftxt)
        Else
            Return info_Text_E(inftxt)
        End If
    End Function

    Public Sub AddComboItem(ByRef Combo As ComboBox, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        ' Items are replaced, not appended. Any Language value other than the two Chinese ones
        ' selects Str_E.
        Combo.Items.Clear()

        If Language = _Language.简体中文 Then
            Combo.Items.AddRange(Str_C)
        ElseIf Language = _Language.繁体中文 Then
            Combo.Items.AddRange(Str_TW)
        Else
            Combo.Items.AddRange(Str_E)
        End If
    End Sub

    '把秒数转化为时分秒
    Public Function DisTime(ByVal Sec As UInt32, Optional ByVal multiple As Decimal = 1) As String
        ' Scales Sec by multiple and, below one day, prints only the nonzero smaller units. For
        ' example, 45 gives "45s", 125 gives "2min 5s", 3660 gives "1h 1min " and 3605 gives "1h
        ' 5s". From one day up, all four units print, so 90061 gives "1d 1h 1min 1s". A fractional
        ' multiple can leave decimal seconds; 5 with 0.5 gives "2.5s".
        Dim Sec_Temp As Decimal

        Select Case multiple * Sec
            Case Is < 60 '0-59
                Sec_Temp = multiple * Sec
                DisTime = Sec_Temp & "s"
            Case Is < 3600 '60-3599
                Sec_Temp = multiple * Sec
                If (Sec_Temp Mod 60) = 0 Then
                    DisTime = Int(Sec_Temp) \ 60 & "min "
                Else
                    DisTime = Int(Sec_Temp) \ 60 & "min " & (Sec_Temp Mod 60) & "s"
                End If
            Case Is < 86400 '3600-86399
                Sec_Temp = multiple * Sec
                If ((Int(Sec_Temp Mod 3600) \ 60) = 0) Then
                    If (Sec_Temp Mod 3600) Mod 60 = 0 Then
                        DisTime = Int(Sec_Temp) \ 3600 & "h "
                    Else
                        DisTime = Int(Sec_Temp) \ 3600 & "h " & ((Sec_Temp Mod 3600) Mod 60) & "s"
                    End If
                Else
                    If (Sec_Temp Mod 3600) Mod 60 = 0 Then
                        DisTime = Int(Sec_Temp) \ 3600 & "h " & (Int(Sec_Temp Mod 3600) \ 60) & "min "
                    Else
                        DisTime = Int(Sec_Temp) \ 3600 & "h " & (Int(Sec_Temp Mod 3600) \ 60) & "min " & ((Sec_Temp Mod 3600) Mod 60) & "s"
                    End If
                End If
            Case Else
                Sec_Temp = multiple * Sec
                DisTime = Int(Sec_Temp) \ 86400 & "d " & (Int(Sec_Temp Mod 86400) \ 3600) & "h " & Int((Sec_Temp Mod 86400) Mod 3600) \ 60 & "min " & ((Sec_Temp Mod 86400) Mod 3600) Mod 60 & "s"
        End Select
    End Function

    Public Function SetStartValue(ByVal num As UInt16, ByVal selected As Boolean)
        ' Maps a state number to its counterpart depending on the flag. When selected, 0 becomes
        ' 2, 3 becomes 5 and 6 becomes 4. When not selected, 1 and 2 become 0, 4 becomes 6 and 5
        ' becomes 3. Other values pass through unchanged, and with no declared type the result
        ' comes back as Object.
        If selected = True Then
            Select Case num
                Case 0
                    SetStartValue = 2
                Case 3
                    SetStartValue = 5
                Case 6
                    SetStartValue = 4
                Case Else
                    SetStartValue = num
            End Select
        Else
            Select Case num
                Case 1
                    SetStartValue = 0
                Case 2
                    SetStartValue = 0
                Case 4
                    SetStartValue = 6
                Case 5
                    SetStartValue = 3
                Case Else
                    SetStartValue = num
            End Select
        End If
    End Function


    '读事件日志
    '形式：2002-2-2 22:22:22
    Public Function ReadEventlog() As Boolean
        ' Reads two registers at 10000, holding the record count and the newest-record index. It
        ' then reads five registers per record from 10002, decodes each record into EventRecord
        ' and reorders the array. ProgressBar steps through 40, 60, 85 and 95.
        Dim Str_DisplayTemp As String
        Dim EventSum As Short
        Dim NewestIndex As Short

        Try
            ProgressBar.Value = 40
            ' ReadWriteData packs the two words into InData(0) and InData(1).
            If ReadWriteData(ModAddr, &H3, 10000, 2) = False Then
                ReadEventlog = False
                Exit Function
            End If

            ProgressBar.Value = 60

            EventSum = InData(0)
            NewestIndex = InData(1)

            ' A count of zero leaves a zero-length array and counts as success. ReadOverEvent
            ' still fires from Finally.
            If EventSum = 0 Then
                ReDim EventRecord(-1)
                ReadEventlog = True
                Exit Function
            Else
                ReDim EventRecord(EventSum - 1)
            End If

            ' One call fetches every record, and ReadWriteData splits it as needed. For example,
            ' 30 records (150 registers) over COM arrive as 120 plus 30 in one continuous InData.
            If ReadWriteData(ModAddr, &H3, 10002, EventSum * 5) = False Then
                ReadEventlog = False
                Exit Function
            End If

            ProgressBar.Value = 85
            '过滤程序未定义的事件记录
            '初始化用户自定义事件记录数组
            InitUserCustomStringInArray()
            Dim j As Short
            j = 0
            ' Each record is five words. Word 0 holds the type in its high byte and the text index
            ' in its low byte; word 1 holds year and month; word 2 day and hour; word 3 minute and
            ' second; word 4 the value. j advances only for records that were decoded.
            For i As Short = 0 To EventSum * 5 - 1 Step 5
                '事件记录模块地址+序号+年月
                '时分秒+事件信息
                Select Case InData(i) >> 8
                    Case 0  '关于开停机
                        EventRecord(j).EventType = Info(info_Text.开停机事件)
                        Str_DisplayTemp = GetLanString((InData(i) Mod 256), _
                                                       StartEvent_C, StartEvent_TW, StartEvent_E, "")
                    Case 1
                        EventRecord(j).EventType = Info(info_Text.停机报警事件)
                        Str_DisplayTemp = GetLanString((InData(i) Mod 256), _
                                                       ShutDown_C_real, ShutDown_TW_real, ShutDown_E_real, "")
                    Case Else
                        EventRecord(j).EventType = " "
                        Str_DisplayTemp = " "
                End Select

                ' An empty text from GetLanString stops decoding, and the records after it keep
                ' their default contents.
                If Len(Str_DisplayTemp) = 0 Then
                    Exit For
                End If
                EventRecord(j).EventItem = Str_DisplayTemp
                ' The year is stored as two digits after a fixed "20", and each field is
                ' zero-padded. For example, a word 2 low byte of 9 and a word 3 of &H1E05 give the
                ' time "09:30:05".
                EventRecord(j).EventDate = "20" & Right(Format((InData(i + 1) >> 8), "00"), 2) & "-" & Right(Format((InData(i + 1) Mod 256), "00"), 2) & "-" & Right(Format((InData(i + 2) >> 8), "00"), 2)
                EventRecord(j).EventTime = Format((InData(i + 2) Mod 256), "00") & ":" & Format((InData(i + 3) >> 8), "00") & ":" & Format((InData(i + 3) Mod 256), "00")
                If EventRecord(j).EventType = Info(info_Text.开停机事件) Then
                    EventRecord(j).EventValue = " "
                ElseIf EventRecord(j).EventType = Info(info_Text.停机报警事件) Then
                    ' Only shutdown entries whose index minus one is 0, 1, 16, 17, 20 or 21 carry
                    ' a value, and it is stored byte-swapped. For example, &H3412 becomes &H12*256
                    ' + &H34 = 4660.
                    Select Case (InData(i) Mod 256) - 1 '停机报警
                        Case 0, 1, 16, 17, 20, 21 '停机报警电阻值(0.1欧姆)
                            EventRecord(j).EventValue = (InData(i + 4) Mod 256) * 256 + (InData(i + 4) >> 8)
                        Case Else
                            EventRecord(j).EventValue = " "
                    End Select
                End If
                j = j + 1
            Next i
            ProgressBar.Value = 95

            ' Logs with fewer than 99 records are reversed as a whole. From 99 records up the
            ' array is treated as a ring. With NewestIndex 10, items 0 to 9 and items 10 to the
            ' end are each reversed in place, and a NewestIndex of 0 reverses the whole array.
            If EventSum < 99 Then
                Array.Reverse(EventRecord)
            Else
                If (NewestIndex = 0) Then
                    Array.Reverse(EventRecord)
                Else
                    Array.Reverse(EventRecord, 0, NewestIndex)
                    Array.Reverse(EventRecord, NewestIndex, EventSum - NewestIndex)
                End If
            End If
            ReadEventlog = True
        Catch ex As Exception
            ' Any exception during reading or decoding returns False, leaving ProgressBar at its
            ' last value.
            ReadEventlog = False
        Finally
            RaiseEvent ReadOverEvent()
        End Try
    End Function

    '清除事件
    Public Function ClearEvent() As Boolean
        '清除事件记录
        If ReadWriteData(0, &H6, 10000, 0) = False Then
            ' Both steps use function 6 at address 0, writing 0 first to register 10000 and then
            ' to 10001. The value travels in the count field of the ReadWriteData frame. If either
            ' step fails, False is returned without raising Clear_Event.
            ClearEvent = False
            Exit Function
        End If
        '重新计算事件记录数
        If ReadWriteData(0, &H6, 10001, 0) = False Then
            ClearEvent = False
            Exit Function
        End If
        ' Reached only when both writes have been acknowledged.
        RaiseEvent Clear_Event()
        ClearEvent = True
    End Function


    '|读保护
    '|读密码
    Public Function ReadModulePassword() As ReadPWResult
        '读密码
        If ReadWriteData(ModAddr, &H3, Mod_Enum_ACC1700.Addr_Config_Module + 3, 1) = False Then
            ' A failed read of Addr_Config_Module + 3 returns 通讯失败 without showing any dialog.
            ReadModulePassword = ReadPWResult.通讯失败
            Exit Function
        End If
        ' A match with SoftPassword skips the prompt. Otherwise the InPW dialog decides: OK means
        ' 密码正确, and any other close means 密码错误.
        ContrPassword = InData(0)

        '判断密码是否正确,密码正确则往下执行，不正确则弹出对话框输密码
        If ContrPassword <> SoftPassword Then
            Dim Para As New InPW
            If Para.ShowDialog = DialogResult.OK Then
                ReadModulePassword = ReadPWResult.密码正确
            Else
                ReadModulePassword = ReadPWResult.密码错误
            End If
        Else
            ReadModulePassword = ReadPWResult.密码正确
        End If
    End Function

    Public Function ReadModulePassword_YM() As ReadPWResult
        ' 一级密码和原密码跟软件中的密码只要一样就可以更改，弹出更改界面
        If ReadWriteData(ModAddr, &H3, Mod_Enum_ACC1700.Addr_Config_Module + 18, 1) = False Then
            ' The value read from Addr_Config_Module + 18 is always handed to InPW with YMFlag
            ' set, so the dialog decides the result rather than a comparison here.
            ReadModulePassword_YM = ReadPWResult.通讯失败
            Exit Function
        Else
            Dim YM_Para As New InPW
            YM_Para.YMFlag = True
            YM_Para.YMPwd = InData(0)

            If YM_Para.ShowDialog = DialogResult.OK Then
                ReadModulePassword_YM = ReadPWResult.密码正确
            Else
                ReadModulePassword_YM = ReadPWResult.密码错误
            End If
        End If
    End Function

    '----------位图写入，写入完成返回true-----------
    Public Function WritePicture(Optional ByVal startBar As Integer = -1, _
                             Optional ByVal stopBar As Integer = -1) As Boolean
        ' Turns PicData1700 into one hexadecimal string, row by row with two digits per byte, then
        ' runs a fixed sequence. The sequence is function 9 with values 0 and 1, a 2-second pause,
        ' the data via function 10, and function 9 with value 2. Any failing step returns False at
        ' once.
        Dim i As Integer
        ProgressBar.Value = 10

        Dim j As Integer
        '转换为16进制字符串
        Dim Pic_Conten As String = ""
        ' For example, a 1024-byte image becomes 2048 characters. Len/2 then passes 1024 bytes,
        ' and ReadWritePic sends them as 22 packets.
        For i = 0 To NorleNix.PicDefine.PicData1700.GetLength(0) - 1
            For j = 0 To NorleNix.PicDefine.PicData1700.GetLength(1) - 1
                Pic_Conten = Pic_Conten & (Right("0" & Hex(NorleNix.PicDefine.PicData1700(i, j)), 2))
            Next
        Next

        '再次进行写数据的操作
        '写数据头3个字地址 1700PC中，第7\8\9个字节的值
        '写数据 地址
        '写数据头的长度

        If ReadWritePic(ModAddr, 9, &H803E800, 0) = False Then Return False
        If ReadWritePic(ModAddr, 9, &H803E800, 1) = False Then Return False
        System.Threading.Thread.Sleep(2000)
        ' Only this step moves the progress bar, between startBar and stopBar.
        If ReadWritePic(ModAddr, 10, &H803E800, Len(Pic_Conten) / 2, Pic_Conten, startBar, stopBar) = False Then Return False
        If ReadWritePic(ModAddr, 9, &H803E800, 2, "0") = False Then Return False

        ProgressBar.Value = 100
        WritePicture = True

    End Function
    '-------end------

    '功能 限制字符长度
    '参数列表 options
    '无返回值"
    '键盘事件:查找最大能输入的位数
    Public Sub ChkTxtMaxByte(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20)
        ' Cuts sender.Text to the longest prefix whose Encoding.Default byte count fits MaxByte,
        ' then restores the caret position. For example, with MaxByte 20 on a code page using two
        ' bytes per Chinese character, "ab" plus ten such characters (22 bytes) is cut to 11
        ' characters (20 bytes). sender is late-bound and must expose Text and SelectionStart.
        Dim selstart As Integer
        Dim i, k As Integer
        With System.Text.Encoding.Default
            If .GetBytes(sender.Text).Length > MaxByte Then
                '光标位置
                selstart = sender.SelectionStart
                For i = Int(MaxByte / 2) To MaxByte
                    k = System.Text.Encoding.Default.GetBytes(Left(sender.Text, i)).Length
                    If k = MaxByte Then
                        sender.Text = Left(sender.Text, i)
                        sender.SelectionStart = selstart
                        Exit For
                    ElseIf k > MaxByte Then
                        sender.Text = Left(sender.Text, i - 1)
                        sender.SelectionStart = selstart
                        Exit For
                    End If
                Next
            End If
        End With
    End Sub

    '功能 数据有效性验证
    '参数列表 options
    Public Function GetsNumber(ByVal str As String)
        ' Keeps only ASCII digits by appending each one as text and converting the result back to
        ' Integer. For example, "a1b23" builds 1, then 12, then 123. No digits gives 0, and too
        ' many digits for Integer raise an overflow. With no declared type, the result comes back
        ' as Object.
        Dim nNum As Integer        '数字
        For i As Integer = 1 To Len(str)
            Dim sTemp As String = Mid(str, i, 1)

            If Asc(sTemp) <= 57 And Asc(sTemp) >= 48 Then
                nNum = nNum & Val(sTemp)
            End If
        Next
        Return nNum
    End Function

    ''' <summary>
    ''' 功能码6,单个字写入，用这个函数将正数转化为补码
    ''' </summary>
    ''' <param name="Data">正数</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Cint16(ByVal Data As UInt16) As Int16
        ' Reads the 16-bit pattern as signed: &HFFFF gives -1 and &H8000 gives -32768.
        If Data >= &H8000 Then
            Cint16 = Data - &H10000
        Else
            Cint16 = Data
        End If
    End Function

    Public Function Cuint16(ByVal Data As Int16) As UInt16
        ' The inverse of Cint16: -1 gives 65535.
        If Data < 0 Then
            Cuint16 = &H10000 + Data
        Else
            Cuint16 = Data
        End If
    End Function

    Public Sub SetCombobox_DroplistWidth(ByVal Com As ComboBox)
        ' Widens the drop-down to the widest measured item, adding a scroll bar width when there
        ' are more items than MaxDropDownItems. It never narrows below the current DropDownWidth.
        Dim maxWidth As Short, scrollBarWidth As Integer
        maxWidth = Com.DropDownWidth
        Dim temp As Short = 0
        Dim objFont As Font
        objFont = Com.Font
        Dim objGraphics As Graphics = Com.CreateGraphics()
        scrollBarWidth = IIf(Com.Items.Count > Com.MaxDropDownItems, System.Windows.Forms.SystemInformation.VerticalScrollBarWidth, 0)
        Try
            Dim obj As [String]
            ' Each item is converted to String. An item that cannot convert throws, and the Catch
            ' then keeps the width reached so far.
            For Each obj In Com.Items
                If obj IsNot Nothing Then
                    Dim vTemp As Single = objGraphics.MeasureString(obj.ToString().Trim(), objFont).Width
                    temp = CShort(vTemp + scrollBarWidth)
                    If maxWidth < temp Then
                        maxWidth = temp
                    End If
                End If
            Next
            Com.DropDownWidth = maxWidth
        Catch e As Exception
            Com.DropDownWidth = maxWidth
        End Try

    End Sub

    '功能 数据显示
    '参数列表 options
    Public Function BitDataN(ByVal D As UInt16, ByVal d1 As UInt16) As Boolean
        ' Tests bit (d1 And &HF) of D, so only the low four bits of d1 count. For example, D =
        ' &H0005 with d1 = 2 or 18 gives True.
        BitDataN = IIf((D >> (d1 And &HF) And &H1) = &H1, True, False)
    End Function

    '功能 数字显示
    '参数列表 options
    '无返回值"
    '
    Public Sub DigitalDisplayN(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        ' Shows the closed-switch image when the bit is set and the open-switch image otherwise.
        If BitDataN(Bit, bit1) = True Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub

    '功能 数字闪烁显示
    '参数列表 options
    '无返回值"
    '
    Public Sub LedDisplayN1(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        ' A set bit shows the lit LED image, and a clear bit shows Green_Ulight.
        If BitDataN(Bit, bit1) = True Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub

    Public Function GetDisplayStr(ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String, ByVal Index As Integer)
        ' Only the length of Str_C is checked, so the other two arrays need at least as many
        ' items. An index past the end of Str_C returns "******".
        If Index > Str_C.Length - 1 Then
            Return "******"
        Else
            If Language = _Language.简体中文 Then
                Return Str_C(Index)
            ElseIf Language = _Language.繁体中文 Then
                Return Str_TW(Index)
            Else
                Return Str_E(Index)
            End If
        End If
    End Function

    '功能 显示调试信息
    '参数类型：Byte[],表示要发送的数据，请注意发送数据数组的赋初值，
    '参数说明：txt_Message.Text参考。
    '返回类型：String,
    '返回值说明：将秒发送的数据转换成30 31 32形式的字符串
    Public Function ByteArray2HexString(ByVal data() As Byte) As String
        ' Each byte becomes a space plus two uppercase hexadecimal digits, so &H30, &H31, &HA give
        ' " 30 31 0A". Nothing or an empty array yields no characters.
        Dim str As String = ""
        Dim hexStr As String = ""
        If data IsNot Nothing AndAlso data.Length > 0 Then
            For Each b As Byte In data
                hexStr = Hex(b)
                If hexStr.Length = 1 Then
                    hexStr = "0" + hexStr
                End If
                str += " " + hexStr
            Next b
        End If
        Return str
    End Function

    Public Sub InitUserCustomStringInArray()
        ' Reloads Monitor_string, then copies the base ShutDown, Warn and Indicate tables into the
        ' *_real tables, so label overrides never touch the base arrays. A label that is blank
        ' after trimming leaves the default text in place.
        Get_Monitor_string()


        ' Clone makes new arrays on every call, so overrides from an earlier call do not carry
        ' over once a label is cleared.
        ShutDown_C_real = CType(ShutDown_C.Clone(), String())
        ShutDown_TW_real = CType(ShutDown_TW.Clone(), String())
        ShutDown_E_real = CType(ShutDown_E.Clone(), String())

        Warn_C_real = CType(Warn_C.Clone(), String())
        Warn_TW_real = CType(Warn_TW.Clone(), String())
        Warn_E_real = CType(Warn_E.Clone(), String())

        Indicate_C_real = CType(Indicate_C.Clone(), String())
        Indicate_TW_real = CType(Indicate_TW.Clone(), String())
        Indicate_E_real = CType(Indicate_E.Clone(), String())


        '传感器标签
        If (Trim(Monitor_string.传感器1字符串) <> "") Then
            ShutDown_C_real(24) = Monitor_string.传感器1字符串 + "开路" '"传感器1开路"
            ShutDown_C_real(25) = Monitor_string.传感器1字符串 + "高" '"传感器1高"
            ShutDown_C_real(26) = Monitor_string.传感器1字符串 + "低" '"传感器1低"

            ShutDown_TW_real(24) = Monitor_string.传感器1字符串 + "開路" '"传感器1開路"
            ShutDown_TW_real(25) = Monitor_string.传感器1字符串 + "高" '"传感器1高"
            ShutDown_TW_real(26) = Monitor_string.传感器1字符串 + "低" '"传感器1低"

            ShutDown_E_real(24) = Monitor_string.传感器1字符串 + "Open" '"传感器1Open"
            ShutDown_E_real(25) = Monitor_string.传感器1字符串 + "High" '"传感器1High"
            ShutDown_E_real(26) = Monitor_string.传感器1字符串 + "Low" '"传感器1Low"

            Warn_C_real(24) = Monitor_string.传感器1字符串 + "开路" '"传感器1开路"
            Warn_C_real(25) = Monitor_string.传感器1字符串 + "高" '"传感器1高"
            Warn_C_real(26) = Monitor_string.传感器1字符串 + "低" '"传感器1低"
            Warn_TW_real(24) = Monitor_string.传感器1字符串 + "開路" '"传感器1開路"
            Warn_TW_real(25) = Monitor_string.传感器1字符串 + "高" '"传感器1高"
            Warn_TW_real(26) = Monitor_string.传感器1字符串 + "低" '"传感器1低"

            Warn_E_real(24) = Monitor_string.传感器1字符串 + "Open" '"传感器1Open"
            Warn_E_real(25) = Monitor_string.传感器1字符串 + "High" '"传感器1High"
            Warn_E_real(26) = Monitor_string.传感器1字符串 + "Low" '"传感器1Low"

        End If
        If (Trim(Monitor_string.传感器2字符串) <> "") Then

            ShutDown_C_real(28) = Monitor_string.传感器2字符串 + "开路" '"传感器2开路"
            ShutDown_C_real(29) = Monitor_string.传感器2字符串 + "高" '"传感器2高"
            ShutDown_C_real(30) = Monitor_string.传感器2字符串 + "低" '"传感器2低"
            ShutDown_TW_real(28) = Monitor_string.传感器2字符串 + "開路" '"传感器2開路"
            ShutDown_TW_real(29) = Monitor_string.传感器2字符串 + "高" '"传感器2高"
            ShutDown_TW_real(30) = Monitor_string.传感器2字符串 + "低" '"传感器2低"
            ShutDown_E_real(28) = Monitor_string.传感器2字符串 + "Open" '"传感器2Open"
            ShutDown_E_real(29) = Monitor_string.传感器2字符串 + "High" '"传感器2High"
            ShutDown_E_real(30) = Monitor_string.传感器2字符串 + "Low" '"传感器2Low"

            Warn_C_real(28) = Monitor_string.传感器2字符串 + "开路" '"传感器2开路"
            Warn_C_real(29) = Monitor_string.传感器2字符串 + "高" '"传感器2高"
            Warn_C_real(30) = Monitor_string.传感器2字符串 + "低" '"传感器2低"
            Warn_TW_real(28) = Monitor_string.传感器2字符串 + "開路" '"传感器2開路"
            Warn_TW_real(29) = Monitor_string.传感器2字符串 + "高" '"传感器2高"
            Warn_TW_real(30) = Monitor_string.传感器2字符串 + "低" '"传感器2低"
            Warn_E_real(28) = Monitor_string.传感器2字符串 + "Open" '"传感器2Open"
            Warn_E_real(29) = Monitor_string.传感器2字符串 + "High" '"传感器2High"
            Warn_E_real(30) = Monitor_string.传感器2字符串 + "Low" '"传感器2Low"

        End If
        If (Trim(Monitor_string.传感器3字符串) <> "") Then

            ShutDown_C_real(32) = Monitor_string.传感器3字符串 + "开路" '"传感器3开路"
            ShutDown_C_real(33) = Monitor_string.传感器3字符串 + "高" '"传感器3高"
            ShutDown_C_real(34) = Monitor_string.传感器3字符串 + "低" '"传感器3低"
            ShutDown_TW_real(32) = Monitor_string.传感器3字符串 + "開路" '"传感器3開路"
            ShutDown_TW_real(33) = Monitor_string.传感器3字符串 + "高" '"传感器3高"
            ShutDown_TW_real(34) = Monitor_string.传感器3字符串 + "低" '"传感器3低"
            ShutDown_E_real(32) = Monitor_string.传感器3字符串 + "Open" '"传感器3Open"
            ShutDown_E_real(33) = Monitor_string.传感器3字符串 + "High" '"传感器3High"
            ShutDown_E_real(34) = Monitor_string.传感器3字符串 + "Low" '"传感器3Low"

            Warn_C_real(32) = Monitor_string.传感器3字符串 + "开路" '"传感器3开路"
            Warn_C_real(33) = Monitor_string.传感器3字符串 + "高" '"传感器3高"
            Warn_C_real(34) = Monitor_string.传感器3字符串 + "低" '"传感器3低"
            Warn_TW_real(32) = Monitor_string.传感器3字符串 + "開路" '"传感器3開路"
            Warn_TW_real(33) = Monitor_string.传感器3字符串 + "高" '"传感器3高"
            Warn_TW_real(34) = Monitor_string.传感器3字符串 + "低" '"传感器3低"
            Warn_E_real(32) = Monitor_string.传感器3字符串 + "Open" '"传感器3Open"
            Warn_E_real(33) = Monitor_string.传感器3字符串 + "High" '"传感器3High"
            Warn_E_real(34) = Monitor_string.传感器3字符串 + "Low" '"传感器3Low"

        End If
        If (Trim(Monitor_string.传感器4字符串) <> "") Then

            ShutDown_C_real(36) = Monitor_string.传感器4字符串 + "开路" '"传感器4开路"
            ShutDown_C_real(37) = Monitor_string.传感器4字符串 + "高" '"传感器4高"
            ShutDown_C_real(38) = Monitor_string.传感器4字符串 + "低" '"传感器4低"
            ShutDown_TW_real(36) = Monitor_string.传感器4字符串 + "開路" '"传感器4開路"
            ShutDown_TW_real(37) = Monitor_string.传感器4字符串 + "高" '"传感器4高"
            ShutDown_TW_real(38) = Monitor_string.传感器4字符串 + "低" '"传感器4低"
            ShutDown_E_real(36) = Monitor_string.传感器4字符串 + "Open" '"传感器4Open"
            ShutDown_E_real(37) = Monitor_string.传感器4字符串 + "High" '"传感器4High"
            ShutDown_E_real(38) = Monitor_string.传感器4字符串 + "Low" '"传感器4Low"

            Warn_C_real(36) = Monitor_string.传感器4字符串 + "开路" '"传感器4开路"
            Warn_C_real(37) = Monitor_string.传感器4字符串 + "高" '"传感器4高"
            Warn_C_real(38) = Monitor_string.传感器4字符串 + "低" '"传感器4低"
            Warn_TW_real(36) = Monitor_string.传感器4字符串 + "開路" '"传感器4開路"
            Warn_TW_real(37) = Monitor_string.传感器4字符串 + "高" '"传感器4高"
            Warn_TW_real(38) = Monitor_string.传感器4字符串 + "低" '"传感器4低"
            Warn_E_real(36) = Monitor_string.传感器4字符串 + "Open" '"传感器4Open"
            Warn_E_real(37) = Monitor_string.传感器4字符串 + "High" '"传感器4High"
            Warn_E_real(38) = Monitor_string.传感器4字符串 + "Low" '"传感器4Low"

        End If
        If (Trim(Monitor_string.传感器5字符串) <> "") Then

            ShutDown_C_real(40) = Monitor_string.传感器5字符串 + "开路" '"传感器5开路"
            ShutDown_C_real(41) = Monitor_string.传感器5字符串 + "高" '"传感器5高"
            ShutDown_C_real(42) = Monitor_string.传感器5字符串 + "低" '"传感器5低"

            ShutDown_TW_real(40) = Monitor_string.传感器5字符串 + "開路" '"传感器5開路"
            ShutDown_TW_real(41) = Monitor_string.传感器5字符串 + "高" '"传感器5高"
            ShutDown_TW_real(42) = Monitor_string.传感器5字符串 + "低" '"传感器5低"

            ShutDown_E_real(40) = Monitor_string.传感器5字符串 + "Open" '"传感器5Open"
            ShutDown_E_real(41) = Monitor_string.传感器5字符串 + "High" '"传感器5High"
            ShutDown_E_real(42) = Monitor_string.传感器5字符串 + "Low" '"传感器5Low"

            Warn_C_real(40) = Monitor_string.传感器5字符串 + "开路" '"传感器5开路"
            Warn_C_real(41) = Monitor_string.传感器5字符串 + "高" '"传感器5高"
            Warn_C_real(42) = Monitor_string.传感器5字符串 + "低" '"传感器5低"

            Warn_TW_real(40) = Monitor_string.传感器5字符串 + "開路" '"传感器5開路"
            Warn_TW_real(41) = Monitor_string.传感器5字符串 + "高" '"传感器5高"
            Warn_TW_real(42) = Monitor_string.传感器5字符串 + "低" '"传感器5低"

            Warn_E_real(40) = Monitor_string.传感器5字符串 + "Open" '"传感器5Open"
            Warn_E_real(41) = Monitor_string.传感器5字符串 + "High" '"传感器5High"
            Warn_E_real(42) = Monitor_string.传感器5字符串 + "Low" '"传感器5Low"

        End If

        '开关量输入标签
        If (Trim(Monitor_string.开关量输入口1显示字符串) <> "") Then
            ShutDown_C_real(64) = Monitor_string.开关量输入口1显示字符串 '"开关量输入1"
            ShutDown_TW_real(64) = Monitor_string.开关量输入口1显示字符串 '"开关量輸入1"
            ShutDown_E_real(64) = Monitor_string.开关量输入口1显示字符串 '"Switch Input1"
            Warn_C_real(64) = Monitor_string.开关量输入口1显示字符串 '"开关量输入1"
            Warn_TW_real(64) = Monitor_string.开关量输入口1显示字符串 '"开关量輸入1"
            Warn_E_real(64) = Monitor_string.开关量输入口1显示字符串 '"Switch Input1"

            Indicate_C_real(32) = Monitor_string.开关量输入口1显示字符串 '"开关量输入1"
            Indicate_TW_real(32) = Monitor_string.开关量输入口1显示字符串 '"开关量輸入1"
            Indicate_E_real(32) = Monitor_string.开关量输入口1显示字符串 '"Switch Input1"
        End If
        If (Trim(Monitor_string.开关量输入口2显示字符串) <> "") Then
            ShutDown_C_real(65) = Monitor_string.开关量输入口2显示字符串
            ShutDown_TW_real(65) = Monitor_string.开关量输入口2显示字符串
            ShutDown_E_real(65) = Monitor_string.开关量输入口2显示字符串
            Warn_C_real(65) = Monitor_string.开关量输入口2显示字符串
            Warn_TW_real(65) = Monitor_string.开关量输入口2显示字符串
            Warn_E_real(65) = Monitor_string.开关量输入口2显示字符串

            Indicate_C_real(33) = Monitor_string.开关量输入口2显示字符串
            Indicate_TW_real(33) = Monitor_string.开关量输入口2显示字符串
            Indicate_E_real(33) = Monitor_string.开关量输入口2显示字符串
        End If
        If (Trim(Monitor_string.开关量输入口3显示字符串) <> "") Then
            ShutDown_C_real(66) = Monitor_string.开关量输入口3显示字符串
            ShutDown_TW_real(66) = Monitor_string.开关量输入口3显示字符串
            ShutDown_E_real(66) = Monitor_string.开关量输入口3显示字符串
            Warn_C_real(66) = Monitor_string.开关量输入口3显示字符串
            Warn_TW_real(66) = Monitor_string.开关量输入口3显示字符串
            Warn_E_real(66) = Monitor_string.开关量输入口3显示字符串

            Indicate_C_real(34) = Monitor_string.开关量输入口3显示字符串
            Indicate_TW_real(34) = Monitor_string.开关量输入口3显示字符串
            Indicate_E_real(34) = Monitor_string.开关量输入口3显示字符串
        End If
        If (Trim(Monitor_string.开关量输入口4显示字符串) <> "") Then
            ShutDown_C_real(67) = Monitor_string.开关量输入口4显示字符串
            ShutDown_TW_real(67) = Monitor_string.开关量输入口4显示字符串
            ShutDown_E_real(67) = Monitor_string.开关量输入口4显示字符串
            Warn_C_real(67) = Monitor_string.开关量输入口4显示字符串
            Warn_TW_real(67) = Monitor_string.开关量输入口4显示字符串
            Warn_E_real(67) = Monitor_string.开关量输入口4显示字符串

            Indicate_C_real(35) = Monitor_string.开关量输入口4显示字符串
            Indicate_TW_real(35) = Monitor_string.开关量输入口4显示字符串
            Indicate_E_real(35) = Monitor_string.开关量输入口4显示字符串
        End If
        If (Trim(Monitor_string.开关量输入口5显示字符串) <> "") Then
            ShutDown_C_real(68) = Monitor_string.开关量输入口5显示字符串
            ShutDown_TW_real(68) = Monitor_string.开关量输入口5显示字符串
            ShutDown_E_real(68) = Monitor_string.开关量输入口5显示字符串
            Warn_C_real(68) = Monitor_string.开关量输入口5显示字符串
            Warn_TW_real(68) = Monitor_string.开关量输入口5显示字符串
            Warn_E_real(68) = Monitor_string.开关量输入口5显示字符串

            Indicate_C_real(36) = Monitor_string.开关量输入口5显示字符串
            Indicate_TW_real(36) = Monitor_string.开关量输入口5显示字符串
            Indicate_E_real(36) = Monitor_string.开关量输入口5显示字符串
        End If
        '维护计数器
        If (Trim(Monitor_string.维护8标签) <> "") Then
            ShutDown_C_real(87) = Monitor_string.维护8标签
            ShutDown_TW_real(87) = Monitor_string.维护8标签
            ShutDown_E_real(87) = Monitor_string.维护8标签
            Warn_C_real(87) = Monitor_string.维护8标签
            Warn_TW_real(87) = Monitor_string.维护8标签
            Warn_E_real(87) = Monitor_string.维护8标签
            Indicate_C_real(55) = Monitor_string.维护8标签
            Indicate_TW_real(55) = Monitor_string.维护8标签
            Indicate_E_real(55) = Monitor_string.维护8标签
        End If
        If (Trim(Monitor_string.维护9标签) <> "") Then
            ShutDown_C_real(88) = Monitor_string.维护9标签
            ShutDown_TW_real(88) = Monitor_string.维护9标签
            ShutDown_E_real(88) = Monitor_string.维护9标签
            Warn_C_real(88) = Monitor_string.维护9标签
            Warn_TW_real(88) = Monitor_string.维护9标签
            Warn_E_real(88) = Monitor_string.维护9标签
            Indicate_C_real(56) = Monitor_string.维护9标签
            Indicate_TW_real(56) = Monitor_string.维护9标签
            Indicate_E_real(56) = Monitor_string.维护9标签
        End If
        If (Trim(Monitor_string.维护10标签) <> "") Then
            ShutDown_C_real(89) = Monitor_string.维护10标签
            ShutDown_TW_real(89) = Monitor_string.维护10标签
            ShutDown_E_real(89) = Monitor_string.维护10标签
            Warn_C_real(89) = Monitor_string.维护10标签
            Warn_TW_real(89) = Monitor_string.维护10标签
            Warn_E_real(89) = Monitor_string.维护10标签
            Indicate_C_real(57) = Monitor_string.维护10标签
            Indicate_TW_real(57) = Monitor_string.维护10标签
            Indicate_E_real(57) = Monitor_string.维护10标签
        End If


    End Sub

End Module
