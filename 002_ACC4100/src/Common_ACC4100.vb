' Exchanges CRC-checked request and reply frames with the device and offers shared UI helpers for
' the ACC4100 screens. ReadWriteData and ReadWritePic build each frame and send it over either the
' USB HID report channel or the serial port, as chosen by globalRef.USB_Com. They then wait on the
' Tmr_Rxd timer while pumping the message loop, and verify the reply CRC. ReadWriteData splits
' long reads into chunks and leaves the decoded words in the shared InData array (or raw bytes in
' RealTimeData); ReadEventlog and the password readers then interpret those words. Com_Hold stays
' true during a transfer, globalRef.Com_Err aborts it, and ComData_Err records the final outcome.
' The remaining helpers pick Simplified Chinese, Traditional Chinese or English text, format
' durations and bits, and rebuild the *_real alarm-name arrays before event records are resolved
' against them.
Imports System.Threading
Imports System.Text
Imports globalRef = NorleNix.Common
Imports NorleNix.Common

''' <summary>
''' A module, so its members act as shared globals: the receive timer, its flag and the InData
''' buffer are reused by every transfer, and Com_Hold is held true while one runs.
''' </summary>
Module Common_ACC4100
#Region "公共函数"
    ''' <summary>
    ''' Outcome of ReadModulePassword and ReadModulePassword_YM; 通讯失败 is returned when the register
    ''' read fails, and the other two follow the password comparison or the InPW dialog.
    ''' </summary>
    Public Enum ReadPWResult
        通讯失败
        密码正确
        密码错误
    End Enum
    ''' <summary>
    ''' 读写寄存器数据
    ''' </summary>
    ''' <param name="Addr">设备地址</param>
    ''' <param name="FunNum">功能码</param>
    ''' <param name="StartAddr">寄存器起始地址</param>
    ''' <param name="DataLeng">寄存器长度</param>
    ''' <param name="ByteNum">数据长度</param>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, _
                                  ByVal StartAddr As UShort, _
                                  ByVal DataLeng As UShort, Optional ByVal ByteNum As UShort = 0) As Boolean


        ' Sends one request frame per chunk and waits for a reply of ByteNum bytes. On success it
        ' leaves 16-bit register values in InData (from index 0, chunk after chunk) or, for
        ' function 1, raw bytes in RealTimeData, and returns True. ByteNum may be left at 0 so it
        ' is derived from FunNum; StartPosition is the count of payload bytes in the reply and
        ' SumRecByte the index of its first payload byte.
        Dim SendByte() As Byte
        Dim i, StartPosition, j, x As UShort
        Dim ret As Boolean
        Dim Max_ByteNum As UShort
        ' RetryNum is set once here and only decremented on a bad reply, so the three attempts are
        ' shared by every chunk of one call, not granted per chunk.
        Dim RetryNum As Short = 3
        Dim SumRecByte As Byte
        globalRef.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & " ReadWriteData功能码" & FunNum & "起始地址" & vbTab & CStr(StartAddr) & "长度" & CStr(DataLeng), False)
        ' x is the register offset of the current chunk from StartAddr and also the first InData
        ' index that chunk fills.
        x = 0
        '填充数据
        StartPosition = 0
        SumRecByte = 3
        ' Any runtime error jumps to the shared exit, which reports the last value of ret and
        ' releases Com_Hold.
        On Error GoTo ReadWriteData_Error
        ' Com_Hold stays true for the whole transfer, across all chunks and retries, and is
        ' cleared only at the exit labels.
        globalRef.Com_Hold = True

TryReadInfo:
        ' USB replies are limited to 93 registers per chunk and serial ones to 120. On USB the
        ' address byte is replaced by a rolling YzCode that runs 1..255: a code of 255 is reset to
        ' 0 and then incremented to 1.
        If globalRef.USB_Com Then
            Max_ByteNum = 93
            If globalRef.YzCode >= 255 Then
                globalRef.YzCode = 0
            End If
            globalRef.YzCode += 1
            Addr = globalRef.YzCode
        Else
            Max_ByteNum = 120
        End If

        ' Only function 3 is capped per chunk; e.g. a serial read of 250 registers sends j = 120,
        ' then 120, then 10.
        If DataLeng > Max_ByteNum And FunNum = 3 Then
            j = Max_ByteNum
        Else
            j = DataLeng
        End If

        ' The Do ... Loop While False body runs once per chunk; retries re-enter it through
        ' TryReadInfo1, which keeps the same address byte and chunk, while the next chunk
        ' re-enters at TryReadInfo.
        Do
TryReadInfo1:
            ret = False '初始为False
            ' Checked on every attempt so an error flagged elsewhere also stops the retries.
            If globalRef.Com_Err Then
                GoTo ReadWriteData_Error
            End If
            ' Derives the expected reply length as 3 header bytes (address, function, byte count)
            ' plus the payload plus 2 CRC bytes.
            If ByteNum = 0 Then
                '不填写则按以下约定（3.读保持寄存器 4.读输入寄存器 0x0F 0x10不填写）
                If FunNum = 1 Then '读线圈
                    ' Coil replies carry one byte per 8 coils, e.g. j = 20 gives 20 \ 8 + 1 + 5 =
                    ' 8 bytes, so StartPosition is 3.
                    If j <= 8 Then
                        ByteNum = 6
                    Else
                        If j > 8 And j <= 16 Then
                            ByteNum = 7
                        Else
                            ByteNum = j \ 8 + IIf((j Mod 8) <> 0, 1, 0) + 5
                        End If
                    End If
                    StartPosition = ByteNum - 5
                    SumRecByte = 3
                Else
                    If FunNum = 3 Or FunNum = 4 Then
                        ' Register reads return two bytes per register, e.g. j = 10 gives ByteNum
                        ' 25 with 20 payload bytes starting at index 3.
                        ByteNum = j * 2 + 5
                        StartPosition = ByteNum - 5
                        SumRecByte = 3
                    Else
                        ' Single writes expect an 8-byte reply whose bytes 4 and 5 hold the 16-bit
                        ' value, hence StartPosition 2 and offset 4.
                        If FunNum = 5 Then '写单个线圈
                            ByteNum = 8
                            StartPosition = ByteNum - 6
                            SumRecByte = 4
                        Else
                            If FunNum = 6 Then
                                ByteNum = 8
                                StartPosition = ByteNum - 6
                                SumRecByte = 4
                            End If
                        End If
                    End If
                End If
            Else
                ' With a caller-supplied length, function &HC replies are read with a 2-byte
                ' header and all others with the usual 3-byte header.
                If FunNum = &HC Then
                    StartPosition = ByteNum - 4
                    SumRecByte = 2
                Else
                    StartPosition = ByteNum - 5
                    SumRecByte = 3
                End If
            End If
            ' Request frame: address, function, start register StartAddr + x (high byte first),
            ' count j, then the CRC low byte before the high byte, as in Modbus RTU. For functions
            ' 5 and 6 these count bytes carry DataLeng itself, which is how ClearEvent sends 0.
            ReDim SendByte(7)
            SendByte(0) = Addr
            SendByte(1) = FunNum
            SendByte(2) = (StartAddr + x) >> 8
            SendByte(3) = (StartAddr + x) And &HFF

            SendByte(4) = j >> 8
            SendByte(5) = j And &HFF
            ' Calc_CRC is fed one byte at a time and the result is read back from CRCL and CRCH,
            ' so both are reset to &HFF before each frame.
            CRCH = &HFF
            CRCL = &HFF
            Calc_CRC(SendByte(0))
            Calc_CRC(SendByte(1))
            Calc_CRC(SendByte(2))
            Calc_CRC(SendByte(3))
            Calc_CRC(SendByte(4))
            Calc_CRC(SendByte(5))
            SendByte(6) = CRCL
            SendByte(7) = CRCH
            globalRef.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ReadWriteData" + IIf(globalRef.USB_Com, "USB", "COM") + "发送数据" + vbTab + ByteArray2HexString(SendByte), False)
            If globalRef.USB_Com Then
                ' A failed USB write (0 returned) gets one repeat after 5 ms before the transfer
                ' is abandoned.
                If USB_HID_ACC4100.WriteReport(SendByte) = 0 Then
                    Thread.Sleep(5)
                    If USB_HID_ACC4100.WriteReport(SendByte) = 0 Then
                        globalRef.debugPrint((Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ReadWriteDataUSB发送数据失败"), False)
                        GoTo ReadWriteData_Error
                    End If
                End If
            Else
                globalRef.COM.WriteTimeout = 1000
                globalRef.COM.ReadTimeout = 2000
                ' Stale bytes are discarded before writing so the byte count checked below belongs
                ' to this request only.
                globalRef.COM.DiscardOutBuffer()
                globalRef.COM.DiscardInBuffer()
                globalRef.COM.Write(SendByte, 0, 8)
            End If
            ' When no reply length could be derived (a function other than 1, 3, 4, 5 or 6 and no
            ' ByteNum), the frame is sent without waiting for a reply and the result is False.
            If ByteNum = 0 Then
                Return ret
            End If
            ' The send buffer is reused as the receive buffer, sized to the expected reply.
            ReDim SendByte(ByteNum - 1)
            ' Tmr_Rxd_Tick sets Tmr_Rxd_Flag after 2 s; until then the loops below poll and call
            ' DoEvents so the window keeps processing messages.
            Tmr_Rxd_Flag = False
            Tmr_Rxd.Interval = 2000
            Tmr_Rxd.Enabled = True
            If globalRef.USB_Com Then
                While Not Tmr_Rxd_Flag
                    If USB_HID_ACC4100.ReadReport(SendByte) Then
                        Exit While
                    End If
                    Application.DoEvents()
                End While
                Tmr_Rxd.Enabled = False
            Else
                While Not Tmr_Rxd_Flag
                    ' The serial path waits until exactly ByteNum bytes are queued; a shorter or
                    ' longer reply is not read here.
                    If globalRef.COM.BytesToRead = ByteNum Then
                        Exit While
                    End If
                    Application.DoEvents()
                End While
                Tmr_Rxd.Enabled = False
                If globalRef.COM.BytesToRead = ByteNum Then
                    globalRef.COM.Read(SendByte, 0, ByteNum)
                End If
            End If

            globalRef.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ReadWriteData收到数据" + vbTab + ByteArray2HexString(SendByte), False)

            ' The CRC is computed over every byte but the last two and then compared with them,
            ' low byte first.
            CRCH = &HFF
            CRCL = &HFF
            For i = 0 To ByteNum - 3
                Calc_CRC(SendByte(i)) '计算收到数据的CRC;
                Application.DoEvents()
            Next

            ' InData grows to hold everything up to this chunk while keeping earlier chunks.
            ' StartPosition / 2 is the chunk's register count, so for the third chunk of a
            ' 250-register serial read the upper bound becomes 10 - 1 + 240 = 249, i.e. 250
            ' entries.
            ReDim Preserve InData(StartPosition / 2 - 1 + x)
            If SendByte(ByteNum - 2) = CRCL And SendByte(ByteNum - 1) = CRCH Then

                ' Function 1 bytes go unchanged into RealTimeData from index 0; other replies are
                ' joined big-endian, e.g. bytes &H01 &H2C become 300.
                If FunNum = 1 Then
                    For i = 0 To StartPosition - 1
                        RealTimeData(i) = SendByte(i + SumRecByte)
                    Next
                Else
                    For i = 0 To StartPosition - 1 Step 2
                        InData(i \ 2 + x) = CUShort(SendByte(i + SumRecByte))
                        InData(i \ 2 + x) = (InData(i \ 2 + x) << 8) + SendByte(i + SumRecByte + 1)
                    Next
                End If
                ret = True
            End If

            If ret Then
                globalRef.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "校验成功", False)
            Else
                globalRef.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "校验失败#######################################################################################################################", False)
            End If
            ' A bad reply repeats the same chunk while attempts remain; otherwise the call ends
            ' with ret False.
            If ret = False Then
                RetryNum -= 1
                If RetryNum > 0 Then
                    GoTo TryReadInfo1
                Else
                    GoTo ReadWriteData_Error
                End If

            End If
            Exit Do
        Loop While False
        ' Moves to the next chunk: x advances by the chunk size and ByteNum is cleared so the next
        ' reply length is derived again from the new j.
        If DataLeng > Max_ByteNum And FunNum <> 1 And FunNum <> 5 And FunNum <> 6 Then
            x += Max_ByteNum
            DataLeng -= Max_ByteNum
            ByteNum = 0
            GoTo TryReadInfo
        Else
            GoTo ReadWriteData_End
        End If
' Both labels share one exit: ComData_Err mirrors the outcome for display, and Com_Hold is
' released.
ReadWriteData_Error:
ReadWriteData_End:
        If ret = False Then
            '为显示通讯异常化
            globalRef.ComData_Err = True
        Else
            globalRef.ComData_Err = False
        End If
        globalRef.Com_Hold = False
        Return ret
    End Function

    ''' <summary>
    '''图片写
    ''' </summary>
    ''' <param name="Addr">设备地址</param>
    ''' <param name="FunNum">功能码</param>
    ''' <param name="StartAddr">寄存器起始地址</param>
    ''' <param name="DataLeng">寄存器长度</param>
    ''' <param name="ByteNum">数据包长度</param>
    Public Function ReadWritePic(ByVal Addr As Byte, ByVal FunNum As Byte,
    ByVal StartAddr As ULong,
    ByVal DataLeng As Integer, Optional ByVal ByteNum As String = "0") As Boolean
        ' Sends start-up picture frames as USB HID reports. Function 9 is an 8-byte control frame
        ' carrying DataLeng in its count field; function &HA carries up to 52 data bytes per
        ' frame, taken from the hex string ByteNum. Each reply is read into a buffer the size of
        ' the request, and its last two bytes are checked as the CRC.
        Dim SendByte() As Byte
        Dim x As UShort
        Dim ret As Boolean
        Dim SumRecByte, RetryNum As Byte
        Dim Max_ByteNum As UShort
        Dim StartPosition, End_ByteNum As Byte
        Dim TmpDataLeng As Integer
        Dim i, j As UShort
        globalRef.debugPrint("#######开机界面操作", False)
        globalRef.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & " ReadWritePic功能码" & FunNum & "起始地址" & vbTab &
        CStr(StartAddr) & "长度" & CStr(DataLeng) & "内容" & ByteNum, False)
        '填充数据
        ReDim SendByte(0)
        ' x counts the data bytes already sent and is also the offset field of each function &HA
        ' frame.
        x = 0
        SumRecByte = 3
        ' As in ReadWriteData, the three attempts are shared by all chunks of one call.
        RetryNum = 3
        Max_ByteNum = 0
        StartPosition = 0
        End_ByteNum = 0
        TmpDataLeng = DataLeng
        On Error GoTo ReadWritePic_Error
        Com_Hold = True
TryReadInfo:
        ' When a picture write is flagged, the bar advances 4 per frame and wraps to 2 once it
        ' reaches 97, e.g. 96 becomes 100 and 100 becomes 2.
        If globalRef.ComCmd.WritePicture Then
            If globalRef.ProgressBar.Value < 97 Then
                globalRef.ProgressBar.Value += 4
            Else
                globalRef.ProgressBar.Value = 2
            End If
        End If
        ' Every frame, retries included, gets a fresh YzCode in 1..255 as its address byte.
        If globalRef.YzCode >= 255 Then globalRef.YzCode = 0
        globalRef.YzCode += 1

        Addr = globalRef.YzCode

        ' Chunks carry at most &H34 (52) bytes, so a 120-byte picture goes out as 52, 52 and 16
        ' bytes at offsets 0, 52 and 104.
        Max_ByteNum = &H34
        If DataLeng > Max_ByteNum Then
            j = Max_ByteNum
        Else
            j = DataLeng
        End If
        Do
            ret = False '初始为False
            If globalRef.Com_Err Then GoTo ReadWritePic_Error
            ' Function 9 frame: address, function, StartAddr + x, count j, CRC low, CRC high.
            If FunNum = 9 Then
                ReDim SendByte(7)
                SendByte(0) = Addr
                SendByte(1) = FunNum
                SendByte(2) = (StartAddr + x) >> 8
                SendByte(3) = (StartAddr + x) And &HFF
                SendByte(4) = j >> 8
                SendByte(5) = j And &HFF
                CRCH = &HFF
                CRCL = &HFF
                For i = 0 To 5
                    Calc_CRC(SendByte(i))
                Next
                SendByte(6) = CRCL
                SendByte(7) = CRCH
            Else
                ' A function &HA frame is 7 + j bytes: address, function, offset x (high, low),
                ' count j, j data bytes, CRC low, CRC high.
                If FunNum = &HA Then
                    ReDim SendByte(5 + j + 1)
                    SendByte(0) = Addr
                    SendByte(1) = FunNum
                    SendByte(2) = x >> 8
                    SendByte(3) = x And &HFF
                    SendByte(4) = j
                    If j = 0 Then
                        SendByte(5) = "&h" + ByteNum.Substring(2 * x, 2)
                    Else
                        If j >= 1 Then
                            ' Each data byte is two hex characters of ByteNum parsed through the
                            ' "&h" prefix, starting at character 2 * x, so the chunk data stays
                            ' aligned with its byte offset.
                            For i = 0 To j - 1
                                SendByte(5 + i) = "&h" + ByteNum.Substring(2 * i + x * 2, 2)
                            Next
                        End If
                    End If
                    CRCH = &HFF
                    CRCL = &HFF
                    ' The CRC covers bytes 0 to 4 + j, everything before the two CRC bytes.
                    For i = 0 To 6 + j - 2
                        Calc_CRC(SendByte(i))
                    Next
                    SendByte(5 + j) = CRCL
                    SendByte(6 + j) = CRCH
                End If
            End If

            globalRef.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ReadWritePic发送数据" + vbTab + ByteArray2HexString(SendByte), False)
            ' The frame goes out as a USB HID report, and a return of 0 ends the call as a
            ' failure.
            If globalRef.USB_Com Then
                If USB_HID_ACC4100.WriteReport(SendByte) = 0 Then GoTo ReadWritePic_Error
            Else
            End If
            ' The buffer is recreated at the request length to receive the reply.
            If FunNum = &H9 Then
                ReDim SendByte(7)
            Else
                If FunNum = &HA Then
                    ReDim SendByte(5 + j + 1)
                End If
            End If

            ' Replies get up to 5 s here, against 2 s in ReadWriteData.
            Tmr_Rxd_Flag = False
            Tmr_Rxd.Interval = 5000
            Tmr_Rxd.Enabled = True
            While Not Tmr_Rxd_Flag
                If USB_HID_ACC4100.ReadReport(SendByte) Then
                    Exit While
                End If
                If Tmr_Rxd_Flag Then Exit While
                Application.DoEvents()
            End While
            Tmr_Rxd.Enabled = False


            ' The reply CRC covers every byte but the last two and is compared low byte first.
            CRCH = &HFF
            CRCL = &HFF
            For i = 0 To SendByte.Length - 3
                Calc_CRC(SendByte(i)) '计算收到数据的CRC;
                Application.DoEvents()
            Next
            If SendByte(SendByte.Length - 2) = CRCL And SendByte(SendByte.Length - 1) = CRCH Then
                ret = True
            End If
            ' A retry goes back to TryReadInfo, which advances the progress bar and takes a new
            ' YzCode before rebuilding the frame.
            If ret = False Then
                RetryNum -= 1
                If RetryNum > 0 Then

                    GoTo TryReadInfo
                Else
                    GoTo ReadWritePic_Error
                End If

            End If
            Exit Do
        Loop While False
        ' DataLeng counts the bytes still to send, and each pass removes one full chunk.
        If DataLeng > Max_ByteNum Then
            x += Max_ByteNum
            DataLeng -= Max_ByteNum
            GoTo TryReadInfo
        End If
' One exit serves success, exhausted retries and runtime errors: ComData_Err reflects ret and
' Com_Hold is released.
ReadWritePic_Error:
        If ret = False Then
            '为显示通讯异常化
            globalRef.ComData_Err = True
            globalRef.ComData_Err = True
        Else
            globalRef.ComData_Err = False
            globalRef.ComData_Err = False
        End If
        Com_Hold = False
        Return ret
    End Function

    ''' <summary>
    ''' 时间定时器
    ''' </summary>
    Public WithEvents Tmr_Rxd As New Timers.Timer
    ''' <summary>
    ''' 时间函数
    ''' </summary>
    Public Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Elapsed
        ' Elapsed may run on a thread-pool thread, so the handler only sets the flag the polling
        ' loops watch and disarms the timer so each arming signals once.
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub

    ''' <summary>
    ''' 获取弹出窗体的信息
    ''' </summary>
    Public Function Info(ByVal inftxt As ParaSet_ACC4100.info_Text) As String
        ' Requests for the write-failure text are also logged, so every shown write failure leaves
        ' a trace in the debug output.
        If inftxt = ParaSet_ACC4100.info_Text.写入数据失败 Then
            globalRef.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "写配置失败##############################################", False)
        End If

        ' Any language other than the two Chinese variants falls back to the English table.
        If globalRef.Language = globalRef._Language.简体中文 Then
            Return ParaSet_ACC4100.info_Text_C(inftxt)
        ElseIf globalRef.Language = globalRef._Language.繁体中文 Then
            Return ParaSet_ACC4100.info_Text_TW(inftxt)
        Else
            Return ParaSet_ACC4100.info_Text_E(inftxt)
        End If
    End Function

    ''' <summary>
    ''' 处理combobox
    ''' </summary>
    Public Sub AddComboItem(ByRef Combo As ComboBox, ByVal Str_C() As String, _
                             ByVal Str_TW() As String, ByVal Str_E() As String)

        ' The list is cleared first, so repeated calls replace the items rather than add to them;
        ' any other language gets Str_E.
        Combo.Items.Clear()
        If globalRef.Language = globalRef._Language.简体中文 Then
            Combo.Items.AddRange(Str_C)
        ElseIf globalRef.Language = globalRef._Language.繁体中文 Then
            Combo.Items.AddRange(Str_TW)
        Else
            Combo.Items.AddRange(Str_E)
        End If
    End Sub
    ''' <summary>
    ''' 获取时间
    ''' </summary>
    Public Function DisTime(ByVal Sec As UInt32, Optional ByVal multiple As Decimal = 1) As String
        ' Sec is scaled by multiple first, so a fractional multiple can give fractional seconds,
        ' e.g. 3 × 0.5 gives "1.5s". Below a day, zero parts are dropped: 3600 gives "1h ", 3725
        ' gives "1h 2min 5s".
        Dim _Sec As Decimal = multiple * Sec
        If _Sec < 60 Then
            Return _Sec & "s"
        Else
            If _Sec < 3600 Then
                If _Sec Mod 60 = 0 Then
                    Return CLng(Int(_Sec)) \ 60 & "min "
                Else
                    Return CLng(Int(_Sec)) \ 60 & "min " & _Sec Mod 60 & "s"
                End If
            Else
                If _Sec < 86400 Then
                    If CLng(Int(_Sec Mod 3600)) \ 60 = 0 Then
                        If (_Sec Mod 3600) Mod 60 = 0 Then
                            Return CLng(Int(_Sec)) \ 3600 & "h "
                        Else
                            Return CLng(Int(_Sec)) \ 3600 & "h" & " " & (_Sec Mod 3600) Mod 60 & "s"
                        End If
                    Else
                        If (_Sec Mod 3600) Mod 60 = 0 Then
                            Return CLng(Int(_Sec)) \ 3600 & "h " & CLng(Int(_Sec Mod 3600)) \ 60 & "min "
                        Else
                            Return CLng(Int(_Sec)) \ 3600 & "h " & CLng(Int(_Sec Mod 3600)) \ 60 & "min " & (_Sec Mod 3600) Mod 60 & "s"
                        End If
                    End If
                Else
                    ' From a day upward every part is printed, zeros included, e.g. 86400 gives
                    ' "1d 0h 0min 0s" and 90061 gives "1d 1h 1min 1s".
                    Return CLng(Int(_Sec)) \ 86400 & "d" & " " & CLng(Int(_Sec Mod 86400)) \ 3600 & "h " & CLng(Int((_Sec Mod 86400) Mod 3600)) \ 60 & "min" & " " & ((_Sec Mod 86400) Mod 3600) Mod 60 & "s"
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' 设置最小值范围
    ''' </summary>
    Public Function SetStartValue(ByVal num As UShort, ByVal selected As Boolean)
        ' No return type is declared, so callers receive an Object. With selected set, 0, 3 and 6
        ' map to 2, 5 and 4. Otherwise the case is chosen on num - 1, so num 1 or 2 gives 0, 4
        ' gives 6 and 5 gives 3. Every other num, including 0 when unselected (num - 1 is -1 as an
        ' Integer), is returned unchanged.
        If selected Then
            Select Case num
                Case 0
                    Return 2
                Case 3
                    Return 5
                Case 6
                    Return 4
                Case Else
                    Return num
            End Select
        Else
            Select Case num - 1
                Case 0
                    Return 0
                Case 1
                    Return 0
                Case 3
                    Return 6
                Case 4
                    Return 3
                Case Else
                    Return num
            End Select
        End If
    End Function
    ''' <summary>
    ''' 读取事件记录
    ''' </summary>
    Public Function ReadEventlog() As Boolean
        ' Reads the header pair at &H2710 (the record count, then a second word kept in tmp), then
        ' 5 registers per record from &H2712. It decodes each record into EventRecord and finally
        ' reverses the order. Progress goes 40, 60, 85, 95, and ReadOverEvent is raised from
        ' Finally on every exit, early returns included.
        Dim i, j As Short
        Dim Result As Boolean
        j = 0
        Dim ReadOk As Boolean
        Dim num, tmp As Short
        Dim ex As Exception

        Dim index As Short
        Dim TmpStr As String

        Dim EventTmp As Byte
        Try

            globalRef.ProgressBar.Value = 40
            If ReadWriteData(ModAddr, &H3, &H2710, 2, 0) = False Then
                Return False
            End If
            globalRef.ProgressBar.Value = 60
            num = InData(0)
            tmp = InData(1)
            ' A count of 0 leaves EventRecord as an empty array and still counts as success.
            If num = 0 Then
                ReDim EventRecord(-1)
                Return True
            End If
            ReDim EventRecord(num - 1)
            ' 5 * num registers can exceed one request; ReadWriteData splits them into chunks and
            ' appends them in InData.
            ReadOk = ReadWriteData(ModAddr, &H3, &H2712, 5 * num, 0)

            If Not ReadOk Then
                Return False
            End If
            globalRef.ProgressBar.Value = 85
            ' The *_real name arrays are rebuilt before lookup so that custom sensor and input
            ' names appear in the records.
            InitUserCustomStringInArray()

            j = 0
            ' Each record is 5 words: the high byte of word 0 selects the kind (0 or 1) and its
            ' low byte is passed to GetLanString with the matching arrays. Words 1 to 3 hold date
            ' and time bytes, and word 4 holds the value.
            For i = 0 To (num * 5) - 1 Step 5

                Select Case (InData(i) >> 8)
                    Case &H0
                        EventRecord(j).EventType = Info(ParaSet_ACC4100.info_Text.开停机事件)
                        TmpStr = globalRef.GetLanString(InData(i) Mod 256, ParaSet_ACC4100.StartEvent_C, ParaSet_ACC4100.StartEvent_TW, ParaSet_ACC4100.StartEvent_E, "")
                    Case &H1
                        EventRecord(j).EventType = Info(ParaSet_ACC4100.info_Text.停机报警事件)
                        TmpStr = globalRef.GetLanString(InData(i) Mod 256, ParaSet_ACC4100.ShutDown_C_real, ParaSet_ACC4100.ShutDown_TW_real, ParaSet_ACC4100.ShutDown_E_real, "")
                    Case Else
                        EventRecord(j).EventType = " "
                        TmpStr = " "
                End Select
                ' An empty text stops decoding, and the remaining entries of EventRecord keep
                ' their default values.
                If Len(TmpStr) = 0 Then Exit For
                EventRecord(j).EventItem = TmpStr
                ' Each date byte is printed as two decimal digits, and Right(..., 2) keeps only
                ' the last two digits before the "20" prefix.
                EventRecord(j).EventDate = "20" & Microsoft.VisualBasic.Right(Format(InData(i + 1) >> 8, "00"), 2) & "-" _
                & Microsoft.VisualBasic.Right(Format(InData(i + 1) Mod 256, "00"), 2) & "-" _
                & Microsoft.VisualBasic.Right(Format(InData(i + 2) >> 8, "00"), 2)
                EventRecord(j).EventTime = Format(InData(i + 2) Mod 256, "00") _
                & ":" & Format(InData(i + 3) >> 8, "00") & ":" & Format(InData(i + 3) Mod 256, "00")
                If EventRecord(j).EventType = Info(ParaSet_ACC4100.info_Text.开停机事件) Then
                    EventRecord(j).EventValue = " "
                ElseIf EventRecord(j).EventType = Info(ParaSet_ACC4100.info_Text.停机报警事件) Then
                    ' Only alarm codes whose low byte minus 1 is 0, 1, 24, 25, 28 or 29 carry a
                    ' value. Word 4 is stored low byte first, so &H3412 reads as &H12 * 256 + &H34
                    ' = 4660.
                    Select Case (InData(i) Mod 256 - 1)
                        Case 0, 1, 24, 25, 28, 29
                            EventRecord(j).EventValue = CStr((InData(i + 4) Mod 256) * 256 + (InData(i + 4) >> 8))
                        Case Else
                            EventRecord(j).EventValue = " "
                    End Select

                End If
                j += 1
            Next

            globalRef.ProgressBar.Value = 95
            ' With 99 records or more and a non-zero tmp, the runs 0..tmp-1 and tmp..num-1 are
            ' reversed separately, e.g. num 100 and tmp 30 reverse entries 0–29 and 30–99 in
            ' place. Otherwise the whole array is reversed.
            If num >= 99 Then
                If tmp = 0 Then
                    Array.Reverse(EventRecord)
                Else
                    Array.Reverse(EventRecord, 0, tmp)
                    Array.Reverse(EventRecord, tmp, num - tmp)
                End If
            Else
                Array.Reverse(EventRecord)
            End If

            Return True
        Catch ex
            Return False
        Finally
            RaiseEvent ReadOverEvent()
        End Try

    End Function
    ''' <summary>
    ''' 事件记录清空
    ''' </summary>
    Public Function ClearEvent() As Boolean

        ' Writes 0 with function 6 to registers &H2710 and &H2711, the DataLeng of 0 being what
        ' goes into the value bytes. Clear_Event is raised only when both writes succeed.
        If Not ReadWriteData(0, 6, &H2710, 0, 0) Then
            Return False
        End If
        If Not ReadWriteData(0, 6, &H2711, 0, 0) Then
            Return False
        End If

        RaiseEvent Clear_Event()
        Return True
    End Function
    ''' <summary>
    ''' Reads one register at Addr_Config_Module + 3 into ContrPassword. If it matches SoftPassword
    ''' no prompt appears; otherwise the InPW dialog decides, with OK giving 密码正确 and anything else
    ''' 密码错误.
    ''' </summary>
    Public Function ReadModulePassword() As ReadPWResult

        If Not ReadWriteData(ModAddr, 3, Mod_Enum_ACC4100.Addr_Config_Module + 3, 1, 0) Then
            Return ReadPWResult.通讯失败
        Else
            ContrPassword = InData(0)
            If ContrPassword <> SoftPassword Then
                Dim InPwForm As New InPW
                If InPwForm.ShowDialog = DialogResult.OK Then
                    Return ReadPWResult.密码正确
                Else
                    Return ReadPWResult.密码错误
                End If
            Else
                Return ReadPWResult.密码正确
            End If
        End If

    End Function
    ''' <summary>
    ''' Unlike ReadModulePassword, this always shows the InPW dialog, in its YMFlag mode, with the
    ''' value read from Addr_Config_Sensor + 392 handed over as YMPwd.
    ''' </summary>
    Public Function ReadModulePassword_YM() As ReadPWResult

        If Not ReadWriteData(ModAddr, 3, Mod_Enum_ACC4100.Addr_Config_Sensor + 392, 1, 0) Then
            Return ReadPWResult.通讯失败
        Else
            Dim InPwForm As New InPW
            InPwForm.YMFlag = True
            InPwForm.YMPwd = InData(0)
            If InPwForm.ShowDialog = DialogResult.OK Then
                Return ReadPWResult.密码正确
            Else
                Return ReadPWResult.密码错误
            End If

        End If

    End Function
    ''' <summary>
    ''' 写开机界面
    ''' </summary>
    Public Function WritePicture(Optional ByVal startBar As Integer = 0, Optional ByVal stopBar As Integer = 100) As Boolean
        ' The order is: control frames with 0 and then 1, then every PicDefine.PicData byte (the picture LoadFile decodes) row by row, then
        ' control frame 2. The first failure stops the sequence.
        globalRef.ProgressBar.Value = startBar
        If ReadWritePic(0, &H9, 0, 0, "0") = False Then
            Return False
        End If
        If ReadWritePic(0, &H9, 0, 1, "0") = False Then
            Return False
        End If
        Dim Sendstr As String
        Sendstr = ""
        Dim i, j As Integer
        ' Each PicData element becomes exactly two uppercase hex digits, e.g. 10 becomes "0A",
        ' which is the 2-character unit ReadWritePic parses back; Len(Sendstr) / 2 is therefore
        ' the byte count.
        For i = 0 To NorleNix.PicDefine.PicData.GetLength(0) - 1
            For j = 0 To NorleNix.PicDefine.PicData.GetLength(1) - 1
                Sendstr = Sendstr + Microsoft.VisualBasic.Right("0" + Hex(NorleNix.PicDefine.PicData(i, j)), 2)
            Next
        Next
        If ReadWritePic(0, &HA, 0, Len(Sendstr) / 2, Sendstr) = False Then
            Return False
        End If
        ' The bar is set directly after the data phase, since ReadWritePic may have moved it while
        ' sending.
        globalRef.ProgressBar.Value = 90
        If ReadWritePic(0, &H9, 0, 2, "0") = False Then
            Return False
        End If
        globalRef.ProgressBar.Value = stopBar
        Return True
    End Function
#End Region
    ''' <summary>
    ''' 检查最大字节的限制
    ''' </summary>
    Public Sub ChkTxtMaxByte(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20)
        ' Trims a text control so its byte length in Encoding.Default stays within MaxByte,
        ' restoring the caret position. It tries prefixes of MaxByte / 2 up to MaxByte characters.
        ' It keeps the first prefix whose size equals MaxByte, or one character less than the
        ' first prefix that exceeds it; e.g. with MaxByte 20 and two-byte characters, 11 such
        ' characters (22 bytes) are cut to 10. sender is late-bound and must expose Text and
        ' SelectionStart.
        Dim startindex As Integer, MyByte As Integer, clen As Integer
        If Encoding.Default.GetBytes(sender.Text).Length > MaxByte Then
            startindex = sender.SelectionStart
            For MyByte = Int(MaxByte / 2) To MaxByte
                clen = System.Text.Encoding.Default.GetBytes(Microsoft.VisualBasic.Left(sender.Text, MyByte)).Length
                If clen = MaxByte Then
                    sender.Text = Microsoft.VisualBasic.Left(sender.Text, MyByte)
                    sender.SelectionStart = startindex
                    Exit Sub
                ElseIf clen > MaxByte Then
                    sender.Text = Microsoft.VisualBasic.Left(sender.Text, MyByte - 1)
                    sender.SelectionStart = startindex
                    Exit Sub
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' 获取数字
    ''' </summary>
    Public Function GetsNumber(ByVal str As String)

        ' Keeps only ASCII codes 48 to 57 ('0' to '9') and joins them, e.g. "A1B23" gives 123. &=
        ' concatenates as text, and the result is converted back to Integer each time. A string
        ' without digits returns 0, and with no return type declared the result is an Object.
        Dim i, length As Integer
        Dim s As String
        Dim Getnum As Integer

        length = Len(str)
        For i = 1 To length
            s = Mid(str, i, 1)
            If Asc(s) <= 57 And Asc(s) >= 48 Then Getnum &= Val(s)
        Next i
        Return Getnum

    End Function
    ''' <summary>
    ''' 将unshort转换short
    ''' </summary>
    Public Function Cint16(ByVal Data As UInt16) As Int16
        ' Reinterprets the 16 bits as signed, e.g. &HFFFF becomes -1 and &H8000 becomes -32768.
        If Data >= &H8000 Then Return Data - &H10000
        Return Data
    End Function
    ''' <summary>
    ''' 将short转换unshort
    ''' </summary>
    Public Function Cuint16(ByVal Data As Int16) As UInt16
        ' Inverse of Cint16, e.g. -1 becomes &HFFFF (65535).
        If Data < 0 Then Return &H10000 + Data
        Return Data
    End Function
    ''' <summary>
    ''' 根据文本内容，自动适应DropdownList的宽度
    ''' </summary>
    ''' <param name="Com">要设置的目标CommboBox</param>
    Public Sub SetCombobox_DroplistWidth(ByVal Com As ComboBox)
        ' Widens the drop-down to the widest item as measured in the combo's font, plus the
        ' scroll-bar width when there are more items than MaxDropDownItems; it never narrows it.
        ' Items are read as String, so a non-string item raises an exception that the Catch
        ' absorbs by keeping the width found so far. The Graphics object is released in Finally.
        Dim Width As Int16 = CInt(Com.DropDownWidth)
        Dim flength As Int16 = 0
        Dim fFont As System.Drawing.Font = Com.Font
        Dim g As System.Drawing.Graphics = Com.CreateGraphics()
        Dim vertScrollBarWidth As Integer =
            CInt(IIf((Com.Items.Count > Com.MaxDropDownItems), System.Windows.Forms.SystemInformation.VerticalScrollBarWidth, 0))
        Try
            For Each Item As String In Com.Items
                If Item IsNot Nothing Then
                    Dim s As System.Drawing.SizeF = g.MeasureString(Item.ToString().Trim(), fFont)
                    flength = CInt((s.Width + vertScrollBarWidth))
                    If Width < flength Then Width = flength
                End If
            Next
            Com.DropDownWidth = Width
        Catch
            Com.DropDownWidth = Width
        Finally
            g.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' 判断bit1位是否为1，从0起始
    ''' </summary>
    Public Function BitDataN(ByVal D As UInt16, _
                             ByVal d1 As UInt16) As Boolean
        ' The bit index is masked to 0..15, e.g. D = 5 with d1 = 2 gives True, and d1 = 18 is
        ' treated as 2.
        Return IIf(((D >> (d1 And &HF)) And 1) = 1, True, False)
    End Function
    ''' <summary>
    ''' 根据Bit状态显示图片，合与断
    ''' </summary>
    ''' <param name="Pbox">显示的控件PictureBox</param>
    ''' <param name="Bit">显示的Bit位</param>
    Public Sub DigitalDisplayN(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        ' A set bit shows 开关_合 and a clear bit shows 开关_断.
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub
    ''' <summary>
    ''' 根据Bit状态显示LED灯的亮与暗
    ''' </summary>
    ''' <param name="Pbox">显示的控件</param>
    ''' <param name="Bit">Bit位</param>
    Public Sub LedDisplayN1(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        ' A set bit shows LED亮 and a clear bit shows Green_Ulight.
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.LED亮

        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub
    ''' <summary>
    ''' 取得语言之后的显示字符
    ''' </summary>
    Public Function GetDisplayStr(ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String, ByVal Index As Integer)
        ' Only Str_C's length is checked, so the three arrays need the same length; an index past
        ' it returns "******". No return type is declared, so the result is an Object.
        If Index > Str_C.Length - 1 Then
            Return "******"
        End If
        If globalRef.Language = globalRef._Language.简体中文 Then
            Return Str_C(Index)
        ElseIf globalRef.Language = globalRef._Language.繁体中文 Then
            Return Str_TW(Index)
        Else
            Return Str_E(Index)
        End If
    End Function
    ''' <summary>
    ''' Each byte becomes two uppercase hex digits preceded by a space, e.g. {&amp;H1, &amp;HAB}
    ''' gives " 01 AB", and an empty array gives an empty string. Used for the frame traces in
    ''' debugPrint.
    ''' </summary>
    Public Function ByteArray2HexString(ByVal data As Byte()) As String
        Dim TxtBuffer As String = ""
        Dim hexStr As String = ""
        Dim bvar As Byte

        If data IsNot Nothing And data.Length > 0 Then

            For Each bvar In data
                hexStr = Hex(bvar)
                If hexStr.Length = 1 Then
                    hexStr = "0" & hexStr
                End If
                TxtBuffer &= " " & hexStr
            Next
        End If
        Return TxtBuffer
    End Function

    ''' <summary>
    ''' 根据用户自定义的名称修改，配置菜单里面的名称
    ''' </summary>
    Public Sub InitUserCustomStringInArray()

        ' Rebuilds the *_real name arrays from the base arrays on each call, so earlier
        ' customisations do not linger; Clone gives new arrays and this method writes only into
        ' the copies. Then, in order, it applies custom sensor 5–8 names, digital input 1–5 names,
        ' maintenance 8–10 labels, and finally the entries chosen by sensor configuration. Each
        ' later step overwrites earlier ones at the same index.
        Get_Monitor_string()

        ParaSet_ACC4100.ShutDown_C_real = ParaSet_ACC4100.ShutDown_C.Clone
        ParaSet_ACC4100.ShutDown_TW_real = ParaSet_ACC4100.ShutDown_TW.Clone
        ParaSet_ACC4100.ShutDown_E_real = ParaSet_ACC4100.ShutDown_E.Clone

        ParaSet_ACC4100.Warn_C_real = ParaSet_ACC4100.Warn_C.Clone
        ParaSet_ACC4100.Warn_TW_real = ParaSet_ACC4100.Warn_TW.Clone
        ParaSet_ACC4100.Warn_E_real = ParaSet_ACC4100.Warn_E.Clone

        ParaSet_ACC4100.Indicate_C_real = ParaSet_ACC4100.Indicate_C.Clone
        ParaSet_ACC4100.Indicate_TW_real = ParaSet_ACC4100.Indicate_TW.Clone
        ParaSet_ACC4100.Indicate_E_real = ParaSet_ACC4100.Indicate_E.Clone

        ' Each custom sensor name fills three consecutive entries of the ShutDown and Warn arrays,
        ' with the open, high and low suffix in each language: sensor 5 at 40–42, 6 at 44–46, 7 at
        ' 48–50 and 8 at 52–54. Blank or whitespace-only names keep the built-in text.
        If Trim(Monitor_string.传感器5字符串) <> "" Then
            ParaSet_ACC4100.ShutDown_C_real(40) = Monitor_string.传感器5字符串 + "开路"
            ParaSet_ACC4100.ShutDown_C_real(41) = Monitor_string.传感器5字符串 + "高"
            ParaSet_ACC4100.ShutDown_C_real(42) = Monitor_string.传感器5字符串 + "低"

            ParaSet_ACC4100.ShutDown_TW_real(40) = Monitor_string.传感器5字符串 + "開路"
            ParaSet_ACC4100.ShutDown_TW_real(41) = Monitor_string.传感器5字符串 + "高"
            ParaSet_ACC4100.ShutDown_TW_real(42) = Monitor_string.传感器5字符串 + "低"

            ParaSet_ACC4100.ShutDown_E_real(40) = Monitor_string.传感器5字符串 + "Open"
            ParaSet_ACC4100.ShutDown_E_real(41) = Monitor_string.传感器5字符串 + "High"
            ParaSet_ACC4100.ShutDown_E_real(42) = Monitor_string.传感器5字符串 + "Low"


            ParaSet_ACC4100.Warn_C_real(40) = Monitor_string.传感器5字符串 + "开路"
            ParaSet_ACC4100.Warn_C_real(41) = Monitor_string.传感器5字符串 + "高"
            ParaSet_ACC4100.Warn_C_real(42) = Monitor_string.传感器5字符串 + "低"

            ParaSet_ACC4100.Warn_TW_real(40) = Monitor_string.传感器5字符串 + "開路"
            ParaSet_ACC4100.Warn_TW_real(41) = Monitor_string.传感器5字符串 + "高"
            ParaSet_ACC4100.Warn_TW_real(42) = Monitor_string.传感器5字符串 + "低"

            ParaSet_ACC4100.Warn_E_real(40) = Monitor_string.传感器5字符串 + "Open"
            ParaSet_ACC4100.Warn_E_real(41) = Monitor_string.传感器5字符串 + "High"
            ParaSet_ACC4100.Warn_E_real(42) = Monitor_string.传感器5字符串 + "Low"


        End If

        If Trim(Monitor_string.传感器6字符串) <> "" Then
            ParaSet_ACC4100.ShutDown_C_real(44) = Monitor_string.传感器6字符串 + "开路"
            ParaSet_ACC4100.ShutDown_C_real(45) = Monitor_string.传感器6字符串 + "高"
            ParaSet_ACC4100.ShutDown_C_real(46) = Monitor_string.传感器6字符串 + "低"

            ParaSet_ACC4100.ShutDown_TW_real(44) = Monitor_string.传感器6字符串 + "開路"
            ParaSet_ACC4100.ShutDown_TW_real(45) = Monitor_string.传感器6字符串 + "高"
            ParaSet_ACC4100.ShutDown_TW_real(46) = Monitor_string.传感器6字符串 + "低"

            ParaSet_ACC4100.ShutDown_E_real(44) = Monitor_string.传感器6字符串 + "Open"
            ParaSet_ACC4100.ShutDown_E_real(45) = Monitor_string.传感器6字符串 + "High"
            ParaSet_ACC4100.ShutDown_E_real(46) = Monitor_string.传感器6字符串 + "Low"


            ParaSet_ACC4100.Warn_C_real(44) = Monitor_string.传感器6字符串 + "开路"
            ParaSet_ACC4100.Warn_C_real(45) = Monitor_string.传感器6字符串 + "高"
            ParaSet_ACC4100.Warn_C_real(46) = Monitor_string.传感器6字符串 + "低"

            ParaSet_ACC4100.Warn_TW_real(44) = Monitor_string.传感器6字符串 + "開路"
            ParaSet_ACC4100.Warn_TW_real(45) = Monitor_string.传感器6字符串 + "高"
            ParaSet_ACC4100.Warn_TW_real(46) = Monitor_string.传感器6字符串 + "低"

            ParaSet_ACC4100.Warn_E_real(44) = Monitor_string.传感器6字符串 + "Open"
            ParaSet_ACC4100.Warn_E_real(45) = Monitor_string.传感器6字符串 + "High"
            ParaSet_ACC4100.Warn_E_real(46) = Monitor_string.传感器6字符串 + "Low"


        End If
        If Trim(Monitor_string.传感器7字符串) <> "" Then
            ParaSet_ACC4100.ShutDown_C_real(48) = Monitor_string.传感器7字符串 + "开路"
            ParaSet_ACC4100.ShutDown_C_real(49) = Monitor_string.传感器7字符串 + "高"
            ParaSet_ACC4100.ShutDown_C_real(50) = Monitor_string.传感器7字符串 + "低"

            ParaSet_ACC4100.ShutDown_TW_real(48) = Monitor_string.传感器7字符串 + "開路"
            ParaSet_ACC4100.ShutDown_TW_real(49) = Monitor_string.传感器7字符串 + "高"
            ParaSet_ACC4100.ShutDown_TW_real(50) = Monitor_string.传感器7字符串 + "低"

            ParaSet_ACC4100.ShutDown_E_real(48) = Monitor_string.传感器7字符串 + "Open"
            ParaSet_ACC4100.ShutDown_E_real(49) = Monitor_string.传感器7字符串 + "High"
            ParaSet_ACC4100.ShutDown_E_real(50) = Monitor_string.传感器7字符串 + "Low"


            ParaSet_ACC4100.Warn_C_real(48) = Monitor_string.传感器7字符串 + "开路"
            ParaSet_ACC4100.Warn_C_real(49) = Monitor_string.传感器7字符串 + "高"
            ParaSet_ACC4100.Warn_C_real(50) = Monitor_string.传感器7字符串 + "低"

            ParaSet_ACC4100.Warn_TW_real(48) = Monitor_string.传感器7字符串 + "開路"
            ParaSet_ACC4100.Warn_TW_real(49) = Monitor_string.传感器7字符串 + "高"
            ParaSet_ACC4100.Warn_TW_real(50) = Monitor_string.传感器7字符串 + "低"

            ParaSet_ACC4100.Warn_E_real(48) = Monitor_string.传感器7字符串 + "Open"
            ParaSet_ACC4100.Warn_E_real(49) = Monitor_string.传感器7字符串 + "High"
            ParaSet_ACC4100.Warn_E_real(50) = Monitor_string.传感器7字符串 + "Low"
        End If
        If Trim(Monitor_string.传感器8字符串) <> "" Then
            ParaSet_ACC4100.ShutDown_C_real(52) = Monitor_string.传感器8字符串 + "开路"
            ParaSet_ACC4100.ShutDown_C_real(53) = Monitor_string.传感器8字符串 + "高"
            ParaSet_ACC4100.ShutDown_C_real(54) = Monitor_string.传感器8字符串 + "低"

            ParaSet_ACC4100.ShutDown_TW_real(52) = Monitor_string.传感器8字符串 + "開路"
            ParaSet_ACC4100.ShutDown_TW_real(53) = Monitor_string.传感器8字符串 + "高"
            ParaSet_ACC4100.ShutDown_TW_real(54) = Monitor_string.传感器8字符串 + "低"

            ParaSet_ACC4100.ShutDown_E_real(52) = Monitor_string.传感器8字符串 + "Open"
            ParaSet_ACC4100.ShutDown_E_real(53) = Monitor_string.传感器8字符串 + "High"
            ParaSet_ACC4100.ShutDown_E_real(54) = Monitor_string.传感器8字符串 + "Low"


            ParaSet_ACC4100.Warn_C_real(52) = Monitor_string.传感器8字符串 + "开路"
            ParaSet_ACC4100.Warn_C_real(53) = Monitor_string.传感器8字符串 + "高"
            ParaSet_ACC4100.Warn_C_real(54) = Monitor_string.传感器8字符串 + "低"

            ParaSet_ACC4100.Warn_TW_real(52) = Monitor_string.传感器8字符串 + "開路"
            ParaSet_ACC4100.Warn_TW_real(53) = Monitor_string.传感器8字符串 + "高"
            ParaSet_ACC4100.Warn_TW_real(54) = Monitor_string.传感器8字符串 + "低"

            ParaSet_ACC4100.Warn_E_real(52) = Monitor_string.传感器8字符串 + "Open"
            ParaSet_ACC4100.Warn_E_real(53) = Monitor_string.传感器8字符串 + "High"
            ParaSet_ACC4100.Warn_E_real(54) = Monitor_string.传感器8字符串 + "Low"
        End If

        ' Digital input names are used as-is in all three languages: inputs 1–5 map to ShutDown
        ' and Warn entries 64–68 and Indicate entries 32–36.
        If Trim(Monitor_string.开关量输入口1显示字符串) <> "" Then
            ParaSet_ACC4100.ShutDown_C_real(64) = Monitor_string.开关量输入口1显示字符串
            ParaSet_ACC4100.ShutDown_TW_real(64) = Monitor_string.开关量输入口1显示字符串
            ParaSet_ACC4100.ShutDown_E_real(64) = Monitor_string.开关量输入口1显示字符串

            ParaSet_ACC4100.Warn_C_real(64) = Monitor_string.开关量输入口1显示字符串
            ParaSet_ACC4100.Warn_TW_real(64) = Monitor_string.开关量输入口1显示字符串
            ParaSet_ACC4100.Warn_E_real(64) = Monitor_string.开关量输入口1显示字符串

            ParaSet_ACC4100.Indicate_C_real(32) = Monitor_string.开关量输入口1显示字符串
            ParaSet_ACC4100.Indicate_TW_real(32) = Monitor_string.开关量输入口1显示字符串
            ParaSet_ACC4100.Indicate_E_real(32) = Monitor_string.开关量输入口1显示字符串
        End If
        If Trim(Monitor_string.开关量输入口2显示字符串) <> "" Then
            ParaSet_ACC4100.ShutDown_C_real(65) = Monitor_string.开关量输入口2显示字符串
            ParaSet_ACC4100.ShutDown_TW_real(65) = Monitor_string.开关量输入口2显示字符串
            ParaSet_ACC4100.ShutDown_E_real(65) = Monitor_string.开关量输入口2显示字符串

            ParaSet_ACC4100.Warn_C_real(65) = Monitor_string.开关量输入口2显示字符串
            ParaSet_ACC4100.Warn_TW_real(65) = Monitor_string.开关量输入口2显示字符串
            ParaSet_ACC4100.Warn_E_real(65) = Monitor_string.开关量输入口2显示字符串

            ParaSet_ACC4100.Indicate_C_real(33) = Monitor_string.开关量输入口2显示字符串
            ParaSet_ACC4100.Indicate_TW_real(33) = Monitor_string.开关量输入口2显示字符串
            ParaSet_ACC4100.Indicate_E_real(33) = Monitor_string.开关量输入口2显示字符串
        End If

        If Trim(Monitor_string.开关量输入口3显示字符串) <> "" Then
            ParaSet_ACC4100.ShutDown_C_real(66) = Monitor_string.开关量输入口3显示字符串
            ParaSet_ACC4100.ShutDown_TW_real(66) = Monitor_string.开关量输入口3显示字符串
            ParaSet_ACC4100.ShutDown_E_real(66) = Monitor_string.开关量输入口3显示字符串

            ParaSet_ACC4100.Warn_C_real(66) = Monitor_string.开关量输入口3显示字符串
            ParaSet_ACC4100.Warn_TW_real(66) = Monitor_string.开关量输入口3显示字符串
            ParaSet_ACC4100.Warn_E_real(66) = Monitor_string.开关量输入口3显示字符串

            ParaSet_ACC4100.Indicate_C_real(34) = Monitor_string.开关量输入口3显示字符串
            ParaSet_ACC4100.Indicate_TW_real(34) = Monitor_string.开关量输入口3显示字符串
            ParaSet_ACC4100.Indicate_E_real(34) = Monitor_string.开关量输入口3显示字符串
        End If
        If Trim(Monitor_string.开关量输入口4显示字符串) <> "" Then
            ParaSet_ACC4100.ShutDown_C_real(67) = Monitor_string.开关量输入口4显示字符串
            ParaSet_ACC4100.ShutDown_TW_real(67) = Monitor_string.开关量输入口4显示字符串
            ParaSet_ACC4100.ShutDown_E_real(67) = Monitor_string.开关量输入口4显示字符串

            ParaSet_ACC4100.Warn_C_real(67) = Monitor_string.开关量输入口4显示字符串
            ParaSet_ACC4100.Warn_TW_real(67) = Monitor_string.开关量输入口4显示字符串
            ParaSet_ACC4100.Warn_E_real(67) = Monitor_string.开关量输入口4显示字符串

            ParaSet_ACC4100.Indicate_C_real(35) = Monitor_string.开关量输入口4显示字符串
            ParaSet_ACC4100.Indicate_TW_real(35) = Monitor_string.开关量输入口4显示字符串
            ParaSet_ACC4100.Indicate_E_real(35) = Monitor_string.开关量输入口4显示字符串
        End If
        If Trim(Monitor_string.开关量输入口5显示字符串) <> "" Then
            ParaSet_ACC4100.ShutDown_C_real(68) = Monitor_string.开关量输入口5显示字符串
            ParaSet_ACC4100.ShutDown_TW_real(68) = Monitor_string.开关量输入口5显示字符串
            ParaSet_ACC4100.ShutDown_E_real(68) = Monitor_string.开关量输入口5显示字符串

            ParaSet_ACC4100.Warn_C_real(68) = Monitor_string.开关量输入口5显示字符串
            ParaSet_ACC4100.Warn_TW_real(68) = Monitor_string.开关量输入口5显示字符串
            ParaSet_ACC4100.Warn_E_real(68) = Monitor_string.开关量输入口5显示字符串

            ParaSet_ACC4100.Indicate_C_real(36) = Monitor_string.开关量输入口5显示字符串
            ParaSet_ACC4100.Indicate_TW_real(36) = Monitor_string.开关量输入口5显示字符串
            ParaSet_ACC4100.Indicate_E_real(36) = Monitor_string.开关量输入口5显示字符串
        End If


        ' Maintenance labels 8–10 map to ShutDown and Warn entries 87–89 and Indicate entries
        ' 55–57.
        If Trim(Monitor_string.维护8标签) <> "" Then
            ParaSet_ACC4100.ShutDown_C_real(87) = Monitor_string.维护8标签
            ParaSet_ACC4100.ShutDown_TW_real(87) = Monitor_string.维护8标签
            ParaSet_ACC4100.ShutDown_E_real(87) = Monitor_string.维护8标签

            ParaSet_ACC4100.Warn_C_real(87) = Monitor_string.维护8标签
            ParaSet_ACC4100.Warn_TW_real(87) = Monitor_string.维护8标签
            ParaSet_ACC4100.Warn_E_real(87) = Monitor_string.维护8标签

            ParaSet_ACC4100.Indicate_C_real(55) = Monitor_string.维护8标签
            ParaSet_ACC4100.Indicate_TW_real(55) = Monitor_string.维护8标签
            ParaSet_ACC4100.Indicate_E_real(55) = Monitor_string.维护8标签
        End If
        If Trim(Monitor_string.维护9标签) <> "" Then
            ParaSet_ACC4100.ShutDown_C_real(88) = Monitor_string.维护9标签
            ParaSet_ACC4100.ShutDown_TW_real(88) = Monitor_string.维护9标签
            ParaSet_ACC4100.ShutDown_E_real(88) = Monitor_string.维护9标签

            ParaSet_ACC4100.Warn_C_real(88) = Monitor_string.维护9标签
            ParaSet_ACC4100.Warn_TW_real(88) = Monitor_string.维护9标签
            ParaSet_ACC4100.Warn_E_real(88) = Monitor_string.维护9标签

            ParaSet_ACC4100.Indicate_C_real(56) = Monitor_string.维护9标签
            ParaSet_ACC4100.Indicate_TW_real(56) = Monitor_string.维护9标签
            ParaSet_ACC4100.Indicate_E_real(56) = Monitor_string.维护9标签
        End If
        If Trim(Monitor_string.维护10标签) <> "" Then
            ParaSet_ACC4100.ShutDown_C_real(89) = Monitor_string.维护10标签
            ParaSet_ACC4100.ShutDown_TW_real(89) = Monitor_string.维护10标签
            ParaSet_ACC4100.ShutDown_E_real(89) = Monitor_string.维护10标签

            ParaSet_ACC4100.Warn_C_real(89) = Monitor_string.维护10标签
            ParaSet_ACC4100.Warn_TW_real(89) = Monitor_string.维护10标签
            ParaSet_ACC4100.Warn_E_real(89) = Monitor_string.维护10标签

            ParaSet_ACC4100.Indicate_C_real(57) = Monitor_string.维护10标签
            ParaSet_ACC4100.Indicate_TW_real(57) = Monitor_string.维护10标签
            ParaSet_ACC4100.Indicate_E_real(57) = Monitor_string.维护10标签
        End If

        ' TmpMultiSel is a 1-based slot number. Slot n's settings start at ConfigList(184 + (n -
        ' 1) * 44) and its names at index 40 + (n - 1) * 4, so n = 2 checks ConfigList(228) and
        ' (229) and rewrites entries 44–46. This step runs only when
        ' BigConfig_Engine.ConfigList(0) is 0.
        Dim TmpMultiSel As UShort
        If BigConfig_Engine.ConfigList(0).ModValue = 0 Then
            TmpMultiSel = BigConfig_Sensor.ConfigList(360).ModValue
            If TmpMultiSel <> 0 Then
                ' The slot named by ConfigList(360) takes the texts at 24–26 when its mode value
                ' is 1 and the following setting is non-zero.
                If BigConfig_Sensor.ConfigList(184 + (TmpMultiSel - 1) * 44).ModValue = 1 Then
                    If BigConfig_Sensor.ConfigList(185 + (TmpMultiSel - 1) * 44).ModValue <> 0 Then
                        For i As Integer = 0 To 2
                            ParaSet_ACC4100.ShutDown_C_real(40 + i + (TmpMultiSel - 1) * 4) = ParaSet_ACC4100.ShutDown_C_real(24 + i)
                            ParaSet_ACC4100.ShutDown_TW_real(40 + i + (TmpMultiSel - 1) * 4) = ParaSet_ACC4100.ShutDown_TW_real(24 + i)
                            ParaSet_ACC4100.ShutDown_E_real(40 + i + (TmpMultiSel - 1) * 4) = ParaSet_ACC4100.ShutDown_E_real(24 + i)

                            ParaSet_ACC4100.Warn_C_real(40 + i + (TmpMultiSel - 1) * 4) = ParaSet_ACC4100.Warn_C_real(24 + i)
                            ParaSet_ACC4100.Warn_TW_real(40 + i + (TmpMultiSel - 1) * 4) = ParaSet_ACC4100.Warn_TW_real(24 + i)
                            ParaSet_ACC4100.Warn_E_real(40 + i + (TmpMultiSel - 1) * 4) = ParaSet_ACC4100.Warn_E_real(24 + i)

                        Next
                    End If
                End If
            End If
            ' The same rule applies to ConfigList(367), where mode value 2 copies the texts at
            ' 28–30.
            TmpMultiSel = BigConfig_Sensor.ConfigList(367).ModValue
            If TmpMultiSel <> 0 Then
                If BigConfig_Sensor.ConfigList(184 + (TmpMultiSel - 1) * 44).ModValue = 2 Then
                    If BigConfig_Sensor.ConfigList(185 + (TmpMultiSel - 1) * 44).ModValue <> 0 Then
                        For i As Integer = 0 To 2
                            ParaSet_ACC4100.ShutDown_C_real(40 + i + (TmpMultiSel - 1) * 4) = ParaSet_ACC4100.ShutDown_C_real(28 + i)
                            ParaSet_ACC4100.ShutDown_TW_real(40 + i + (TmpMultiSel - 1) * 4) = ParaSet_ACC4100.ShutDown_TW_real(28 + i)
                            ParaSet_ACC4100.ShutDown_E_real(40 + i + (TmpMultiSel - 1) * 4) = ParaSet_ACC4100.ShutDown_E_real(28 + i)

                            ParaSet_ACC4100.Warn_C_real(40 + i + (TmpMultiSel - 1) * 4) = ParaSet_ACC4100.Warn_C_real(28 + i)
                            ParaSet_ACC4100.Warn_TW_real(40 + i + (TmpMultiSel - 1) * 4) = ParaSet_ACC4100.Warn_TW_real(28 + i)
                            ParaSet_ACC4100.Warn_E_real(40 + i + (TmpMultiSel - 1) * 4) = ParaSet_ACC4100.Warn_E_real(28 + i)

                        Next
                    End If
                End If
            End If
        End If
        ' Runs whatever the engine setting: a slot from ConfigList(370) with mode value 3 and a
        ' non-zero following setting gets fixed 排气温度 texts, overriding any custom sensor name at
        ' those indices.
        TmpMultiSel = BigConfig_Sensor.ConfigList(370).ModValue
        If TmpMultiSel <> 0 Then '排气温度
            If BigConfig_Sensor.ConfigList(184 + (TmpMultiSel - 1) * 44).ModValue = 3 Then
                If BigConfig_Sensor.ConfigList(185 + (TmpMultiSel - 1) * 44).ModValue <> 0 Then
                    ParaSet_ACC4100.ShutDown_C_real(40 + (TmpMultiSel - 1) * 4) = "排气温度开路停机"
                    ParaSet_ACC4100.ShutDown_C_real(41 + (TmpMultiSel - 1) * 4) = "排气温度高报警停机"
                    ParaSet_ACC4100.ShutDown_C_real(42 + (TmpMultiSel - 1) * 4) = "排气温度低报警停机"

                    ParaSet_ACC4100.ShutDown_TW_real(40 + (TmpMultiSel - 1) * 4) = "排氣溫度開路停機"
                    ParaSet_ACC4100.ShutDown_TW_real(41 + (TmpMultiSel - 1) * 4) = "排氣溫度高報警停機"
                    ParaSet_ACC4100.ShutDown_TW_real(42 + (TmpMultiSel - 1) * 4) = "排氣溫度低報警停機"

                    ParaSet_ACC4100.ShutDown_E_real(40 + (TmpMultiSel - 1) * 4) = "DischargeTemp OpenShut"
                    ParaSet_ACC4100.ShutDown_E_real(41 + (TmpMultiSel - 1) * 4) = "HighDischargeTemp Shut"
                    ParaSet_ACC4100.ShutDown_E_real(42 + (TmpMultiSel - 1) * 4) = "Low DischargeTemp Shut"

                    ParaSet_ACC4100.Warn_C_real(40 + (TmpMultiSel - 1) * 4) = "排气温度开路警告"
                    ParaSet_ACC4100.Warn_C_real(41 + (TmpMultiSel - 1) * 4) = "排气温度高警告"
                    ParaSet_ACC4100.Warn_C_real(42 + (TmpMultiSel - 1) * 4) = "排气温度低警告"

                    ParaSet_ACC4100.Warn_TW_real(40 + (TmpMultiSel - 1) * 4) = "排氣溫度開路警告"
                    ParaSet_ACC4100.Warn_TW_real(41 + (TmpMultiSel - 1) * 4) = "排氣溫度高警告"
                    ParaSet_ACC4100.Warn_TW_real(42 + (TmpMultiSel - 1) * 4) = "排氣溫度低警告"

                    ParaSet_ACC4100.Warn_E_real(40 + (TmpMultiSel - 1) * 4) = "DischargeTemp OpenWarn"
                    ParaSet_ACC4100.Warn_E_real(41 + (TmpMultiSel - 1) * 4) = "HighDischargeTemp Warn"
                    ParaSet_ACC4100.Warn_E_real(42 + (TmpMultiSel - 1) * 4) = "Low DischargeTemp Warn"
                End If
            End If
        End If
    End Sub
#Region "delegate"
    ''' <summary>
    ''' Raised from ReadEventlog's Finally, whether or not the read succeeded.
    ''' </summary>
    Public Delegate Sub ReadOverEventEventHandler()
    Public Event ReadOverEvent As ReadOverEventEventHandler
    ''' <summary>
    ''' Raised by ClearEvent only after both clearing writes succeed.
    ''' </summary>
    Public Delegate Sub Clear_EventEventHandler()
    Public Event Clear_Event As Clear_EventEventHandler
#End Region
End Module
