' Builds request frames for the controller, sends them over a USB report channel or the serial
' port COM, and turns the replies into shared data and UI text. ReadWriteData and ReadWritePic
' split a request into chunks and add a CRC built through Calc_CRC. They send each chunk
' (ReadWritePic only when USB_Com is set) and wait on the shared Tmr_Rxd flag for the reply. They
' then check the reply CRC and allow three attempts per call. ReadWriteData unpacks replies into
' the shared InData or RealTimeData arrays, and ReadEventlog, ClearEvent and ReadModulePassword
' call it and read InData straight afterwards, before another exchange overwrites it. Com_Hold,
' Com_Err and ComData_Err are set here for other code to read, and the remaining routines format
' values, pick language tables and show bit states.
Imports System.IO.Ports
Imports System.Timers
Imports System.Text
Imports ACC5100.Mod_Enum_ACC5100
Imports ACC5100.Define_ACC5100
Imports NorleNix
Imports NorleNix.Common

Module Common_ACC5100
    ''' <summary>
    ''' Result of ReadModulePassword: 通讯失败 when the register read fails, 密码正确 when the stored value
    ''' matches SoftPassword or the dialog returns OK, 密码错误 otherwise.
    ''' </summary>
    Public Enum ReadPWResult
        通讯失败
        密码正确
        密码错误
    End Enum

    ''' <summary>
    ''' 读写数据，只返回成功失败
    ''' </summary>
    ''' <param name="Addr">ModbusID号</param>
    ''' <param name="FunNum">功能码</param>
    ''' <param name="StartAddr">起始地址</param>
    ''' <param name="DataLeng">读取/写入寄存器个数</param>
    ''' <param name="ByteNum">接收字节数</param>
    ''' <returns>True/False</returns>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UShort, ByVal DataLeng As UShort, Optional ByVal ByteNum As UShort = 0) As Boolean
        Dim SendPacket() As Byte
        Dim RevLeng As UShort
        Dim SendLeng As UShort
        Dim loc As UShort
        Dim ComAddr As UShort
        ' CurrentNum counts registers already fetched; it offsets both the start address sent for
        ' each chunk and the write position in InData.
        Dim CurrentNum As UShort
        Dim Rtn As Boolean
        ' ComTimes is set once per call, so the three attempts are shared by every chunk of the
        ' call, not given to each chunk.
        Dim ComTimes As Short
        Dim RevArray() As Byte
        ' DataLoc is the offset of the first data byte in a reply and StartLoc the number of data
        ' bytes; both are worked out again from ByteNum for each chunk.
        Dim DataLoc As Byte
        Dim StartLoc As Byte
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & " ReadWriteData功能码" & FunNum & vbTab & "起始地址" & vbTab & StartAddr & "长度" & DataLeng, False)
        CurrentNum = 0
        ComAddr = 0
        ComTimes = 3
        DataLoc = 3
        StartLoc = 3
        On Error GoTo L1
        ' Com_Hold stays True until L1, which every exit reaches, including runtime errors through
        ' On Error GoTo L1.
        Com_Hold = True
        Do
            ' Over USB the address byte is replaced by YzCode, which runs 1 to 255 and wraps from
            ' 255 back to 1; it advances once per chunk, and retries of a chunk reuse the same
            ' value.
            If USB_Com Then
                ' 93 registers per chunk over USB, 120 over the serial port.
                SendLeng = 93
                'YzCode++
                If YzCode = 255 Then YzCode = 0
                YzCode += 1
                'ModBusAddr
                Addr = YzCode
            Else
                SendLeng = 120 '通讯时每次读取数量
            End If
            ' Only function 3 caps RevLeng at SendLeng. Example: a 250-register read over COM goes
            ' out as chunks of 120, 120 and 10 registers.
            If (DataLeng > SendLeng And FunNum = 03) Then
                RevLeng = SendLeng
            Else
                RevLeng = DataLeng
            End If
            Do
                Rtn = False
                ' Com_Err is not cleared in this function: once it is set every later call fails
                ' here straight away, until WorkMain's reset state (case 1) clears it.
                If Com_Err = True Then
                    GoTo L1
                End If
                ' With no caller-supplied ByteNum, the expected reply length comes from the
                ' function code and RevLeng; a code not listed here leaves ByteNum at 0, so the
                ' request is sent and the call jumps to L1 without reading a reply.
                If ByteNum = 0 Then '获取发送字节数
                    If FunNum = 01 Then
                        ' A function 1 reply is address, function, byte count, one bit per coil
                        ' packed into whole bytes, then two CRC bytes. Example: RevLeng 10 gives
                        ' ByteNum 7 and StartLoc 2; RevLeng 20 gives 2 + 1 + 5 = 8 and StartLoc 3.
                        If RevLeng <= 8 Then
                            ByteNum = 6
                        Else
                            If (RevLeng > 8 And RevLeng <= 16) Then
                                ByteNum = 7
                            Else
                                ByteNum = (RevLeng \ 8) + IIf((RevLeng Mod 8) <> 0, 1, 0) + 5
                            End If
                        End If
                        StartLoc = ByteNum - 5
                        DataLoc = 3
                    Else
                        If FunNum = 03 Or FunNum = 04 Then
                            ' A register read returns two bytes per register after a 3-byte
                            ' header, plus 2 CRC bytes: 120 registers give a 245-byte reply with
                            ' 240 data bytes starting at offset 3.
                            ByteNum = RevLeng * 2 + 5
                            StartLoc = ByteNum - 5  '数据起始位置
                            DataLoc = 3
                        Else
                            ' Functions 5 and 6 expect an 8-byte echo; StartLoc 2 with DataLoc 4
                            ' takes the value field at bytes 4 and 5 as a single register into
                            ' InData(0).
                            If FunNum = 05 Then
                                ByteNum = 8
                                StartLoc = ByteNum - 6  '数据起始位置
                                DataLoc = 4
                            Else
                                If FunNum = 06 Then
                                    ByteNum = 8
                                    StartLoc = ByteNum - 6
                                    DataLoc = 4
                                End If
                            End If
                        End If
                    End If
                Else
                    ' A caller-supplied ByteNum applies only to the first chunk, since it is reset
                    ' to 0 before the next one; function 12 is taken to have a 2-byte header,
                    ' every other code a 3-byte one.
                    If FunNum = 12 Then
                        StartLoc = ByteNum - 4
                        DataLoc = 2
                    Else
                        StartLoc = ByteNum - 5
                        DataLoc = 3
                    End If
                End If
                ' The request is always 8 bytes: address, function, start address (StartAddr +
                ' CurrentNum) high then low, RevLeng high then low, then CRC. For functions 5 and
                ' 6 that RevLeng field carries DataLeng, so DataLeng is the value written.
                ReDim SendPacket(7)
                '设备地址
                SendPacket(0) = Addr
                '功能码
                SendPacket(1) = FunNum
                '寄存器起始地址
                SendPacket(2) = (StartAddr + CurrentNum) >> 8
                SendPacket(3) = (StartAddr + CurrentNum) And &HFF
                '寄存器长度
                SendPacket(4) = RevLeng >> 8
                SendPacket(5) = RevLeng And &HFF
                ' CRCH and CRCL must be reset to &HFF before the bytes are fed to Calc_CRC; the
                ' result goes into the frame low byte first.
                CRCH = &HFF
                CRCL = &HFF
                Calc_CRC(SendPacket(0))
                Calc_CRC(SendPacket(1))
                Calc_CRC(SendPacket(2))
                Calc_CRC(SendPacket(3))
                Calc_CRC(SendPacket(4))
                Calc_CRC(SendPacket(5))
                SendPacket(6) = CRCL
                SendPacket(7) = CRCH
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteData" & IIf(USB_Com, "USB", "COM") & "发送数据" & vbTab & ByteArray2HexString(SendPacket), False)
                If USB_Com Then
                    ' A failed USB write is tried once more after 5 ms; a second failure sets
                    ' Com_Err and gives up at once, without using the three attempts.
                    If WriteReport(SendPacket) = 0 Then
                        Threading.Thread.Sleep(5)
                        If WriteReport(SendPacket) = 0 Then
                            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteDataUSB发送数据失败", False)
                            Com_Err = True
                            GoTo L1
                        End If
                    End If
                Else
                    ' These timeouts bound the Write and Read calls themselves; the wait for the
                    ' reply is governed by Tmr_Rxd.
                    COM.WriteTimeout = 1000
                    COM.ReadTimeout = 2000
                    ' Both buffers are emptied so bytes left over from an earlier exchange are not
                    ' counted toward this reply.
                    COM.DiscardOutBuffer()
                    COM.DiscardInBuffer()
                    COM.Write(SendPacket, 0, 8)
                End If
                If ByteNum = 0 Then GoTo L1
                ' RevArray is sized to the expected reply length; Tmr_Rxd sets Tmr_Rxd_Flag after
                ' 2000 ms, which ends the wait loops below.
                ReDim RevArray(ByteNum - 1)
                Tmr_Rxd_Flag = False
                Tmr_Rxd.Interval = 2000
                Tmr_Rxd.Enabled = True
                If USB_Com Then
                    ' ReadReport fills RevArray when a report arrives; Application.DoEvents keeps
                    ' the UI responsive while polling.
                    While Not Tmr_Rxd_Flag
                        If ReadReport(RevArray) Then
                            Exit While
                        End If
                        Application.DoEvents()
                    End While
                    ' The timer is switched off right after the wait so it is not left running
                    ' into the next exchange.
                    Tmr_Rxd.Enabled = False
                Else
                    While Not Tmr_Rxd_Flag
                        ' The serial reply is read only when exactly ByteNum bytes are waiting; if
                        ' the timer ends the wait first, RevArray is not filled and the CRC check
                        ' below decides the attempt.
                        If COM.BytesToRead = ByteNum Then
                            Exit While
                        End If
                        Application.DoEvents()
                    End While
                    Tmr_Rxd.Enabled = False
                    If COM.BytesToRead = ByteNum Then
                        COM.Read(RevArray, 0, ByteNum)
                    End If
                End If
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteData收到数据" & vbTab & ByteArray2HexString(RevArray), False)
                '验证CRC
                CRCH = &HFF
                CRCL = &HFF
                ' The CRC covers every byte but the last two, which must then equal CRCL and CRCH
                ' in that order.
                For loc = 0 To ByteNum - 3
                    Calc_CRC(RevArray(loc))
                    Application.DoEvents()
                Next loc
                ' InData grows, keeping earlier chunks, to hold every register up to this chunk:
                ' for the 250-register example the upper bound becomes 119, then 239, then 249.
                ' This happens before the CRC check, so a failed attempt still resizes it.
                ReDim Preserve InData(0 To ((StartLoc / 2) - 1 + CurrentNum))
                If RevArray(ByteNum - 2) = CRCL And RevArray(ByteNum - 1) = CRCH Then
                    If FunNum = 01 Then
                        ' Function 1 copies the packed coil bytes unchanged into RealTimeData from
                        ' index 0, one byte per element.
                        For loc = 0 To StartLoc - 1
                            RealTimeData(loc) = RevArray(loc + DataLoc)
                        Next loc
                    Else
                        ' Each register is rebuilt big-endian from two bytes: bytes &H12 and &H34
                        ' give &H1234 = 4660, stored at InData(CurrentNum + loc / 2).
                        For loc = 0 To StartLoc - 1 Step 2
                            InData(loc / 2 + CurrentNum) = RevArray(loc + DataLoc)
                            InData(loc / 2 + CurrentNum) = (InData(loc / 2 + CurrentNum) << 8) + RevArray(loc + DataLoc + 1)
                        Next loc
                    End If
                    Rtn = True
                End If
                If Rtn Then
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "校验成功", False)
                Else
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "校验失败" & "######################################################################" &
                               "#################################################################", False)
                End If
                ' A failed attempt resends the same chunk; when ComTimes reaches 0, Com_Err is set
                ' and the call ends with False.
                If Rtn = False Then
                    ComTimes -= 1
                    If ComTimes <= 0 Then
                        Com_Err = True
                        GoTo L1
                    End If
                Else
                    Exit Do
                End If
            Loop While True
            ' Functions 1, 5 and 6 send a single request; other codes loop until the remaining
            ' DataLeng fits within one chunk.
            If DataLeng <= SendLeng Or FunNum = 1 Or FunNum = 5 Or FunNum = 6 Then Exit Do
            CurrentNum += SendLeng
            DataLeng -= SendLeng
            ' ByteNum is cleared so the next chunk's reply length is worked out from its own
            ' RevLeng.
            ByteNum = 0
        Loop While True
L1:
        ' ComData_Err always mirrors the result of the most recent call.
        If Rtn = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        Return Rtn
    End Function
    ''' <summary>
    ''' 读写图片数据，只返回成功失败
    ''' </summary>
    ''' <param name="Addr">ModbusID号</param>
    ''' <param name="FunNum">功能码</param>
    ''' <param name="StartAddr">起始地址</param>
    ''' <param name="DataLeng">写入的字节数</param>
    ''' <param name="ByteNum">发送的字节数</param>
    ''' <returns>True/False</returns>
    Public Function ReadWritePic(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As Integer, Optional ByVal ByteNum As String = "0") As Boolean
        Dim SendArray(-1) As Byte
        Dim SendLeng As UShort
        Dim loc As UShort
        Dim RevByteNum As UShort
        Dim RevArray() As Byte
        Dim ComTimes As Byte
        Dim ReTimes As Byte
        Dim DataLoc As Byte
        Dim ComAddr As UShort
        Dim Rtn As Boolean
        Dim NumVal As Integer

        debugPrint("#######开机界面操作", False)
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWritePic功能码" & FunNum & vbTab & "起始地址" & vbTab & StartAddr & "长度" & DataLeng & "内容" & ByteNum, False)
        ReDim SendArray(0)
        SendLeng = 0
        ComTimes = 3
        DataLoc = 3
        ReTimes = 3
        RevByteNum = 0
        ComAddr = 0
        ' NumVal is the byte count of the current chunk, capped at 52.
        NumVal = DataLeng

        On Error GoTo L1

        Com_Hold = True
        Do
            ' During a picture write the progress bar moves up by 4 per chunk and drops back to 2
            ' once it reaches 97.
            If ComCmd.WritePicture Then
                If ProgressBar.Value < 97 Then
                    ProgressBar.Value += 4
                Else
                    ProgressBar.Value = 2
                End If
            End If
            'YzCode++
            If YzCode = 255 Then YzCode = 0
            YzCode += 1
            'ModBusAddr
            Addr = YzCode
            SendLeng = 52
            If (DataLeng > SendLeng) Then
                NumVal = SendLeng
            Else
                NumVal = DataLeng
            End If
            Do
                Rtn = False
                If Com_Err = True Then
                    GoTo L1
                End If
                ' Function 9 frame: 8 bytes, with StartAddr + ComAddr and NumVal as 16-bit
                ' big-endian fields, then CRC and no payload.
                If FunNum = &H9 Then 'WritePicCinf
                    ReDim SendArray(7)
                    SendArray(0) = Addr
                    SendArray(1) = FunNum
                    SendArray(2) = (StartAddr + ComAddr) >> 8
                    SendArray(3) = (StartAddr + ComAddr) And &HFF
                    SendArray(4) = NumVal >> 8
                    SendArray(5) = NumVal And &HFF
                    CRCH = &HFF
                    CRCL = &HFF
                    For loc = 0 To 5
                        Calc_CRC(SendArray(loc))
                    Next
                    SendArray(6) = CRCL
                    SendArray(7) = CRCH
                ElseIf FunNum = 10 Then 'WritePic
                    ReDim SendArray(5 + NumVal + 1)
                    SendArray(0) = Addr
                    SendArray(1) = FunNum
                    SendArray(2) = ComAddr >> 8
                    SendArray(3) = ComAddr And &HFF
                    SendArray(4) = NumVal
                    If NumVal = 0 Then
                        SendArray(5) = "&h" & (ByteNum.Substring(ComAddr * 2, 2))
                    Else
                        If NumVal >= 1 Then
                            ' Payload bytes come from ByteNum at two hex digits per byte, starting
                            ' at character ComAddr * 2; "&h" & "1F" converts to 31, and the chunk
                            ' at ComAddr 52 reads characters 104 to 207.
                            For loc = 0 To NumVal - 1
                                SendArray(5 + loc) = "&h" & (ByteNum.Substring(loc * 2 + ComAddr * 2, 2))
                            Next loc
                        End If
                    End If
                    CRCH = &HFF
                    CRCL = &HFF
                    For loc = 0 To 6 + NumVal - 2
                        Calc_CRC(SendArray(loc))
                    Next
                    SendArray(5 + NumVal) = CRCL
                    SendArray(6 + NumVal) = CRCH
                End If
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWritePic发送数据" & vbTab & ByteArray2HexString(SendArray), False)
                ' The frame is sent only when USB_Com is set; a failed USB write ends the call
                ' with False and no retry.
                If USB_Com Then
                    If WriteReport(SendArray) = 0 Then
                        GoTo L1
                    End If
                Else
                End If
                ' The send buffer is reallocated at the same size and reused as the reply buffer,
                ' so the reply is expected to be exactly as long as the request.
                If FunNum = &H9 Then
                    ReDim SendArray(7)
                ElseIf FunNum = 10 Then
                    ReDim SendArray(5 + NumVal + 1)
                End If
                Tmr_Rxd_Flag = False
                ' The reply wait here is 1000 ms, half that of ReadWriteData.
                Tmr_Rxd.Interval = 1000
                Tmr_Rxd.Enabled = True
                While Not Tmr_Rxd_Flag
                    If ReadReport(SendArray) Then Exit While
                    If Tmr_Rxd_Flag Then Exit While
                    Application.DoEvents()
                End While
                Tmr_Rxd.Enabled = False
                CRCH = &HFF
                CRCL = &HFF
                ' Same check as ReadWriteData: the CRC over all but the last two bytes must equal
                ' those two bytes, low first.
                For loc = 0 To SendArray.Length - 3
                    Calc_CRC(SendArray(loc))
                    Application.DoEvents()
                Next
                If SendArray(SendArray.Length - 2) = CRCL And SendArray(SendArray.Length - 1) = CRCH Then '验证CRC
                    Rtn = True
                End If
                ' Three attempts are shared by all chunks; running out jumps to L1 without setting
                ' Com_Err, unlike ReadWriteData.
                If Rtn = False Then '验证失败
                    ComTimes -= 1
                    If ComTimes <= 0 Then
                        GoTo L1
                    End If
                Else
                    Exit Do
                End If
            Loop While True
            ' ComAddr moves on by 52 bytes per chunk until the remaining DataLeng fits in one
            ' chunk.
            If DataLeng <= SendLeng Then
                Exit Do
            Else
                ComAddr += SendLeng
                DataLeng -= SendLeng
            End If
        Loop While True
L1:
        If Rtn = False Then
            ComData_Err = True
            ComData_Err = True
        Else
            ComData_Err = False
            ComData_Err = False
        End If
        Com_Hold = False
        Return Rtn
    End Function

    ''' <summary>
    ''' One shared reply timeout serves both exchange routines; its Elapsed handler runs on a timer
    ''' thread and only raises Tmr_Rxd_Flag for the polling loops to see.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New Timers.Timer
    ''' <summary>
    ''' The handler switches the timer off so each timeout fires once; the exchange routines arm it
    ''' again by setting Interval and Enabled.
    ''' </summary>
    Public Sub Tmr_Rxd_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Elapsed
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub
    ''' <summary>
    ''' 通讯后显示的消息语言切换
    ''' </summary>
    ''' <param name="inftxt">info_Text</param>
    ''' <returns>string</returns>
    Public Function Info(ByVal inftxt As ParaSet_ACC5100.info_Text) As String
        If inftxt = ParaSet_ACC5100.info_Text.写入数据失败 Then
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString() & "写配置失败##############################################", False)
        End If
        If NorleNix.Common.Language = Common._Language.简体中文 Then
            Return ParaSet_ACC5100.info_Text_C(inftxt)
        ElseIf NorleNix.Common.Language = Common._Language.繁体中文 Then
            Return ParaSet_ACC5100.info_Text_TW(inftxt)
        Else
            Return ParaSet_ACC5100.info_Text_E(inftxt)
        End If
    End Function
    ''' <summary>
    ''' 选择下拉框中的语言
    ''' </summary>
    ''' <param name="Combo">Combobox下拉框</param>
    ''' <param name="Str_C">中文</param>
    ''' <param name="Str_TW">繁体</param>
    ''' <param name="Str_E">英文</param>
    Public Sub AddComboItem(ByRef Combo As ComboBox, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        Combo.Items.Clear()
        If Language = Common._Language.简体中文 Then
            Combo.Items.AddRange(Str_C)
        ElseIf Language = Common._Language.繁体中文 Then
            Combo.Items.AddRange(Str_TW)
        Else
            Combo.Items.AddRange(Str_E)
        End If
    End Sub
    ''' <summary>
    ''' 秒转时间
    ''' </summary>
    ''' <param name="Sec">秒</param>
    ''' <param name="multiple">倍数倍数</param>
    ''' <returns>String 00d 00h 00min 00s</returns>
    Public Function DisTime(ByVal Sec As UInt32, Optional ByVal multiple As Decimal = 1) As String
        Dim ResVal As Decimal
        ResVal = multiple * Sec
        If ResVal < 60 Then
            Return ResVal & "s"
        ElseIf ResVal < 3600 Then
            If ((ResVal Mod 60) = 0) Then
                Return (Int(ResVal) \ 60) & "min "
            Else
                Return (Int(ResVal) \ 60) & "min " & (ResVal Mod 60) & "s"
            End If
        ElseIf ResVal < 86400 Then
            If ((Int(ResVal Mod 3600) \ 60) = 0) Then
                If ((((ResVal Mod 3600) Mod 60) = 0)) Then
                    Return Int(ResVal) \ 3600 & "h "
                Else
                    Return Int(ResVal) \ 3600 & "h " & ((ResVal Mod 3600) Mod 60) & "s"
                End If
            Else
                If (((ResVal Mod 3600) Mod 60) = 0) Then
                    Return Int(ResVal) \ 3600 & "h " & Int(ResVal Mod 3600) \ 60 & "min "
                Else
                    Return Int(ResVal) \ 3600 & "h " & Int(ResVal Mod 3600) \ 60 & "min " & (ResVal Mod 3600) Mod 60 & "s"
                End If
            End If
        Else
            Return Int(ResVal) \ 86400 & "d " & Int(ResVal Mod 86400) \ 3600 & "h " & Int((ResVal Mod 86400) Mod 3600) \ 60 & "min " _
                    & ((ResVal Mod 86400) Mod 3600) Mod 60 & "s"
        End If
    End Function
    ''' <summary>
    ''' 设置启动值 0开始从2开始；3开始从5开始；6开始从4开始
    ''' </summary>
    ''' <param name="num">值</param>
    ''' <param name="selected">需要设置的值true/false</param>
    Public Function SetStartValue(ByVal num As UShort, ByVal selected As Boolean)
        If selected Then
            If num = 0 Then
                Return 2
            ElseIf num = 3 Then
                Return 5
            ElseIf num = 6 Then
                Return 4
            Else
                Return num
            End If
        Else
            If num = 1 Then
                Return 0
            ElseIf num = 2 Then
                Return 0
            ElseIf num = 4 Then
                Return 6
            ElseIf num = 5 Then
                Return 3
            Else
                Return num
            End If
        End If
    End Function

    ''' <summary>
    ''' 读取事件记录
    ''' </summary>
    ''' <returns>true/false</returns>
    Public Function ReadEventlog() As Boolean
        Dim strEvent As String
        Dim eventRecord_num As Short
        Dim eventPoint As Short
        Dim error_num As Short
        Dim current_num As Short
        Dim byte_temp As Byte
        ReadEventlog = False
        Try
            'Event
            ProgressBar.Value = 40
            If Not ReadWriteData(ModAddr, &H3, 10000, &H2) Then
                Return False
            End If
            ProgressBar.Value = 60
            ' The two header values must be copied out of InData here, because the next
            ' ReadWriteData call overwrites it.
            error_num = InData(0)
            current_num = InData(1)
            ' An empty log leaves EventRecord empty and returns True; Finally still raises
            ' ReadOverEvent.
            If InData(0) = 0 Then
                ReDim EventRecord(-1)
                Return True
            Else
                ReDim EventRecord(error_num - 1)
            End If

            If Not ReadWriteData(ModAddr, 3, 10002, error_num * 8, 0) Then Return False
            ProgressBar.Value = 85
            ' The shutdown-name tables are rebuilt with any custom sensor names before the records
            ' are decoded.
            setMonitorString()
            InitUserCustomStringInArray()
            ''End Log
            eventRecord_num = 0
            ' Layout of each 8-register record: the high byte of word 0 is the kind (0 start/stop,
            ' 1 shutdown alarm, others blank) and its low byte the item code; words 1 to 3 hold
            ' year, month, day, hour, minute and second at one byte each, high byte first; word 4
            ' holds a value with its bytes swapped; words 5 to 7 hold fault-code data.
            For eventPoint = 0 To error_num * 8 - 1 Step 8
                byte_temp = CByte(InData(eventPoint) >> 8 And &HFF)
                Select Case (byte_temp)
                    Case 0
                        EventRecord(eventRecord_num).EventType = Info(ParaSet_ACC5100.info_Text.开停机事件)
                        strEvent = GetLanString(CUShort(InData(eventPoint) Mod 256), StartEvent_C, StartEvent_TW, StartEvent_E, "")
                    Case 1
                        EventRecord(eventRecord_num).EventType = Info(ParaSet_ACC5100.info_Text.停机报警事件)
                        strEvent = GetLanString(CUShort((InData(eventPoint) Mod 256)), ShutDown_C_real, ShutDown_TW_real, ShutDown_E_real, "")
                    Case Else
                        EventRecord(eventRecord_num).EventType = " "
                        strEvent = " "
                End Select
                ' An empty item string stops decoding and leaves later records at their defaults;
                ' the " " set for unknown kinds has length 1 and does not stop it.
                If (Len(strEvent)) = 0 Then
                    Exit For
                Else
                    EventRecord(eventRecord_num).EventItem = strEvent
                    ' The date is "20" plus the two-digit year byte, then month and day; the time
                    ' is taken the same way from the low byte of word 2 and both bytes of word 3.
                    EventRecord(eventRecord_num).EventDate = "20" & Right(Format(InData(eventPoint + 1) >> 8 And &HFF, "00"), 2) & "-" & Right(Format(InData(eventPoint + 1) And &HFF, "00"), 2) & "-" & Right(Format(InData(eventPoint + 2) >> 8 And &HFF, "00"), 2)
                    EventRecord(eventRecord_num).EventTime = Format(InData(eventPoint + 2) And &HFF, "00") & ":" & Format(InData(eventPoint + 3) >> 8 And &HFF, "00") & ":" & Format(InData(eventPoint + 3) And &HFF, "00")
                    If EventRecord(eventRecord_num).EventType = Info(ParaSet_ACC5100.info_Text.开停机事件) Then
                        EventRecord(eventRecord_num).EventValue = " "
                    ElseIf EventRecord(eventRecord_num).EventType = Info(ParaSet_ACC5100.info_Text.停机报警事件) Then
                        ' The Select works on code - 1, so codes 1 and 2 show speed, 25 and 26
                        ' temperature, 29 and 30 pressure, and code 11 a fault code. Word 4 is
                        ' read low byte first: &H3412 gives &H12 * 256 + &H34 = 4660, shown as
                        ' "4660r/min", or as "46.60bar" for the pressure codes.
                        Select Case (InData(eventPoint) Mod 256 - 1)
                            Case 0, 1, 24, 25, 28, 29
                                If InData(eventPoint) Mod 256 = 1 Or InData(eventPoint) Mod 256 = 2 Then
                                    EventRecord(eventRecord_num).EventValue = ((InData(eventPoint + 4) Mod 256) * 256 + ((InData(eventPoint + 4) >> 8) And &HFF)) & "r/min"
                                ElseIf InData(eventPoint) Mod 256 = 25 Or InData(eventPoint) Mod 256 = 26 Then
                                    EventRecord(eventRecord_num).EventValue = ((InData(eventPoint + 4) Mod 256) * 256 + ((InData(eventPoint + 4) >> 8) And &HFF)) & "°C"
                                ElseIf InData(eventPoint) Mod 256 = 29 Or InData(eventPoint) Mod 256 = 30 Then
                                    EventRecord(eventRecord_num).EventValue = Format(((InData(eventPoint + 4) Mod 256) * 256 + ((InData(eventPoint + 4) >> 8) And &HFF)) / 100, "0.00") & "bar"
                                End If
                            Case 10 '加入DTC错误信息的显示
                                ' SPN takes word 6 as its upper 16 bits and word 5 as its lower;
                                ' FMI is the low byte of word 7.
                                EventRecord(eventRecord_num).EventValue = "SPN:" & CUInt((CUInt(InData(eventPoint + 6)) << 16) + InData(eventPoint + 5)) & " " & "FMI:" & InData(eventPoint + 7) Mod 256
                            Case Else
                                EventRecord(eventRecord_num).EventValue = " "
                        End Select
                    End If
                    eventRecord_num += 1
                End If
            Next eventPoint
            ProgressBar.Value = 95
            ' Below 99 (&H63) records the whole array is reversed. From 99 up it is split at
            ' current_num and the two parts are reversed separately: with 99 records and
            ' current_num 30, indices 0 to 29 and 30 to 98 are each reversed in place.
            If error_num < &H63 Then
                Array.Reverse(EventRecord)
            Else
                If current_num = 0 Then
                    Array.Reverse(EventRecord)
                Else
                    Array.Reverse(EventRecord, 0, current_num)
                    Array.Reverse(EventRecord, current_num, error_num - current_num)
                End If
            End If
            ReadEventlog = True
        Catch ex As Exception
            ReadEventlog = False
        Finally
            ' ReadOverEvent fires on every path, including the early Returns inside the Try.
            RaiseEvent ReadOverEvent()
        End Try
    End Function
    Public Event ReadOverEvent()
    ''' <summary>
    ''' 操作完成清除所有日志
    ''' </summary>
    ''' <returns>True/False</returns>
    Public Function ClearEvent() As Boolean
        If Not ReadWriteData(0, 6, 10000, 0) Then Return False
        If Not ReadWriteData(0, 6, 10001, 0) Then Return False
        RaiseEvent Clear_Event()
        Return True
    End Function
    Public Event Clear_Event()
    ''' <summary>
    ''' 密码判断是否正确
    ''' </summary>
    ''' <returns>ReadPWResult</returns>
    Public Function ReadModulePassword() As ReadPWResult
        If Not ReadWriteData(ModAddr, &H3, Addr_Config_Module + 3, 1) Then '密码
            Return ReadPWResult.通讯失败
        End If
        ContrPassword = InData(0)
        If ContrPassword <> SoftPassword Then
            Dim pw As New InPW
            If pw.ShowDialog() = DialogResult.OK Then
                Return ReadPWResult.密码正确
            Else
                Return ReadPWResult.密码错误
            End If
        End If
        Return ReadPWResult.密码正确

    End Function

    ''' <summary>
    ''' 写用户图片
    ''' </summary>
    Public Function WritePicture() As Boolean
        Dim PicData() As Byte
        Dim PicData2() As UShort
        Dim i As Integer
        Dim k As Integer
        Dim n As Integer
        ProgressBar.Value = 0
        If Not ReadWriteDataShow(0, 9, &H80740000UL, 0, Nothing, 0, 10) Then Return False
        ProgressBar.Value = 10
        If Not ReadWriteDataShow(0, 9, &H80740000UL, 1, Nothing, 10, 30) Then Return False
        ProgressBar.Value = 20
        If Not ReadWriteDataShow(0, 9, &H80760000UL, 1, Nothing, 10, 30) Then Return False
        ProgressBar.Value = 30
        ' PicData5100 is flattened row by row: the pixel at row i, column k goes to index k + i *
        ' 320, for 240 rows of 320 pixels.
        ReDim PicData2(320 * 240 - 1)
        For i = 0 To 239
            For k = 0 To 319
                PicData2(k + i * 320) = PicData5100(i, k)
            Next k
        Next i
        ReDim PicData(320 * 240 * 2 - 1)
        ' Each 16-bit pixel becomes two bytes, low byte first: &HF800 gives &H00 then &HF8, 153600
        ' bytes in all.
        For n = 0 To 320 * 240 * 2 - 1 Step 2
            PicData(n) = PicData2(n / 2) Mod 256
            PicData(n + 1) = PicData2(n / 2) >> 8 And &HFF
        Next n
        ' An exception during the data write returns False, and the closing command below is
        ' then not sent.
        Try    ' 写数据
            If Not ReadWriteDataShow(0, 10, &H80740000UL, PicData.Length, PicData, 0, 80) Then Return False
        Catch ex As Exception
            Return False
        End Try
        ProgressBar.Value = 90
        If Not ReadWriteDataShow(0, 9, &H80740000UL, 2, Nothing, -1, -1) Then Return False
        ProgressBar.Value = 100
        Return True
    End Function
    ''' <summary>
    ''' 文本限制字节个数函数
    ''' </summary>
    ''' <param name="sender">文本框</param>
    ''' <param name="MaxByte">最大字节数</param>
    Public Sub ChkTxtMaxByte(ByVal sender As Object, Optional ByVal MaxByte As Integer = 40)
        '------------------------------------------------------------------
        'Method Name:  ChkTxtMaxByte
        '
        'Description:  限制文本框输入的字节数
        '
        '   MaxByte = 10
        '   abcdefghij   10个长度的字符串
        '   我abcdefghi  我只有一个字节所以这个字符串占11个字节
        '注意：一个中文字符占2个字节，一个英文字符占1个字节
        'Parameters:    sender ：文本框对象
        '               MaxByte:文本允许的最大字节数
        'Return Values: 无
        '------------------------------------------------------------------

        Dim SelStart As Integer                         '光标起始位置
        ' Byte counts use Encoding.Default, so how many bytes a character takes depends on the
        ' system code page.
        Dim CurRealLength As Integer                    '指定长度字符串真实字节数
        Dim test As Object                              '测试字符串是否超出了文本框最大长度(40),是的话就不让输入
        Dim i As Integer

        test = System.Text.Encoding.Default.GetBytes(sender.Text)
        ' When the text is over MaxByte, prefixes from MaxByte / 2 characters upward are measured,
        ' and the text is cut to the longest one that fits; starting at half is enough when each
        ' character takes one or two bytes. Example: MaxByte 10 and "我abcdefghij" (13 bytes in a
        ' double-byte code page) is cut to 9 characters, 10 bytes, and the caret goes back to its
        ' old position.
        If test.Length > MaxByte Then
            SelStart = sender.SelectionStart
            For i = CInt(Int(MaxByte / 2)) To MaxByte
                CurRealLength = System.Text.Encoding.Default.GetBytes(Left(sender.Text, i)).Length
                If CurRealLength = MaxByte Then
                    sender.Text = Left(sender.Text, i)
                    sender.SelectionStart = SelStart
                    Exit For
                ElseIf CurRealLength > MaxByte Then
                    sender.Text = Left(sender.Text, i - 1)
                    sender.SelectionStart = SelStart
                    Exit For
                End If
            Next i
        End If

    End Sub
    ''' <summary>
    ''' 在字符串中获取数字
    ''' </summary>
    ''' <param name="str">字符串</param>
    ''' <returns>Integer</returns>
    Public Function GetsNumber(ByVal str As String) As Object
        ' Joins the ASCII digits of str in order and returns them as an Integer inside an Object:
        ' "A1B23" gives 123, and a string with no digits gives 0. Each step joins v and the digit
        ' as a string and converts the result back to Integer.
        Dim v As Integer
        Dim i As Integer
        Dim c As String
        For i = 1 To Len(str)
            c = Mid(str, i, 1)
            If (Asc(c) <= Asc("9") And Asc(c) >= Asc("0")) Then
                v = v & Val(c)
            End If
        Next i
        Return v
    End Function
    ''' <summary>
    ''' 将16位无符号整型数转换为有符号短整数
    ''' </summary>
    ''' <param name="Data">无符号短整型数</param>
    ''' <returns>Integer</returns>
    Public Function Cint16(ByVal Data As UShort) As Short
        ' Reads the 16-bit pattern as signed: &HFFFF gives -1 and &H8000 gives -32768.
        If Data >= &H8000 Then
            Cint16 = Data - &H10000
        Else
            Cint16 = Data
        End If
    End Function
    ''' <summary>
    ''' 将16位有符号整型数转换为无符号短整数
    ''' </summary>
    ''' <param name="Data">短整型数</param>
    ''' <returns>Integer</returns>
    Public Function Cuint16(ByVal Data As Short) As UShort
        ' The reverse of Cint16: -1 gives &HFFFF, which is 65535.
        If Data < 0 Then
            Cuint16 = &H10000 + Data
        Else
            Cuint16 = Data
        End If
    End Function
    ''' <summary>
    ''' 设置下拉列表宽度
    ''' </summary>
    ''' <param name="Com">ComboBox</param>
    Public Sub SetCombobox_DroplistWidth(ByVal Com As ComboBox)
        ' Widens the drop-down to the widest trimmed item text, plus a scroll-bar width when there
        ' are more items than MaxDropDownItems; it never narrows below the current DropDownWidth.
        ' The Graphics object is disposed in Finally.
        Dim fDropWidth As Short = Com.DropDownWidth
        Dim xWidth As Short = 0
        Dim mFont As Font = Com.Font
        Dim g As Graphics = Com.CreateGraphics
        Dim vertScrollBarWidth As Integer = IIf((Com.Items.Count > Com.MaxDropDownItems), SystemInformation.VerticalScrollBarWidth, 0)
        Dim itemString As String
        Try
            For Each itemString In Com.Items
                If itemString IsNot Nothing Then
                    xWidth = g.MeasureString(itemString.ToString().Trim(), mFont).Width + vertScrollBarWidth
                    If fDropWidth < xWidth Then
                        fDropWidth = xWidth
                    End If
                End If
            Next
            Com.DropDownWidth = fDropWidth
        Catch ex As Exception
            ' On an exception the widest width found so far is still applied.
            Com.DropDownWidth = fDropWidth
        Finally
            g.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' 开关量按位处理开\合，写false/true
    ''' </summary>
    Public Function BitDataN(ByVal D As UShort, ByVal d1 As UShort) As Boolean
        ' Tests bit d1 of D with d1 masked to 0 to 15: D = &H0005 with d1 = 2 gives True, and d1 =
        ' 18 is treated as 2.
        Return IIf(((D >> (d1 And &HF)) And 1) = 1, True, False)
    End Function
    ''' <summary>
    ''' 开关量图片的显示合状态
    ''' </summary>
    Public Sub DigitalDisplayN(ByRef Pbox As PictureBox, ByVal Bit As UShort, ByVal bit1 As UShort)
        ' Shows the closed-switch image when the bit is set and the open-switch image otherwise.
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub
    ''' <summary>
    ''' LED灯图片的显示亮\不亮
    ''' </summary>
    Public Sub LedDisplayN1(ByRef Pbox As PictureBox, ByVal Bit As UShort, ByVal bit1 As UShort)
        ' Shows the lit LED image when the bit is set and the unlit image otherwise.
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub
    ''' <summary>
    ''' 获取下标对应语言的字符串
    ''' </summary>
    ''' <param name="Str_C">中文</param>
    ''' <param name="Str_TW">繁体</param>
    ''' <param name="Str_E">英文</param>
    ''' <param name="Index">下标</param>
    ''' <returns>有这个下标返回对应的字符串其他返回* * * * * *</returns>
    Public Function GetDisplayStr(ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String, ByVal Index As Integer)
        ' The bound check uses Str_C's length for all three languages; an index past that end
        ' gives "******". The return type is left open, so callers get an Object.
        If Index > Str_C.Length - 1 Then
            Return "******"
        Else
            If Language = Common._Language.简体中文 Then
                Return Str_C(Index)
            ElseIf Language = Common._Language.繁体中文 Then
                Return Str_TW(Index)
            Else
                Return Str_E(Index)
            End If
        End If
    End Function

    ''' <summary>
    ''' 实现字节数组向串口发送字符串转换
    ''' </summary>
    ''' <param name="data">byte[]</param>
    ''' <returns>string</returns>
    Public Function ByteArray2HexString(ByVal data() As Byte) As String
        ' Each byte becomes two uppercase hex digits with a space in front: {&H1, &HAB} gives " 01
        ' AB", and Nothing or an empty array gives "".
        Dim usStr As String = ""
        Dim sTemp As String = ""
        If Not data Is Nothing AndAlso data.Length > 0 Then
            For Each elem As Byte In data
                sTemp = Hex(elem)
                If sTemp.Length = 1 Then
                    sTemp = "0" & sTemp
                End If
                usStr += " " & sTemp
            Next
        End If
        Return usStr
    End Function
    ''' <summary>
    ''' 获取自定义的名称以显示
    ''' </summary>
    Public Sub InitUserCustomStringInArray()
        ' Monitor_string is loaded and applied first, because every override below reads from it.
        Get_Monitor_string()
        setMonitorString()
        ' Clone gives new arrays, so the edits below change only the _real copies and leave
        ' ShutDown_C and the other base tables as they were.
        ShutDown_C_real = ShutDown_C.Clone
        ShutDown_TW_real = ShutDown_TW.Clone
        ShutDown_E_real = ShutDown_E.Clone

        Warn_C_real = Warn_C.Clone
        Warn_TW_real = Warn_TW.Clone
        Warn_E_real = Warn_E.Clone

        Indicate_C_real = Indicate_C.Clone
        Indicate_TW_real = Indicate_TW.Clone
        Indicate_E_real = Indicate_E.Clone

        ' Sensors 5 to 10 use groups of four entries starting at 40 (sensor 5 at 40-42, sensor 6
        ' at 44-46, up to sensor 10 at 60-62) for open circuit, high and low. A blank name keeps
        ' the default text.
        If Trim(Monitor_string.传感器5字符串) <> "" Then
            ShutDown_C_real(40) = Monitor_string.传感器5字符串 & "开路"
            ShutDown_C_real(41) = Monitor_string.传感器5字符串 & "高"
            ShutDown_C_real(42) = Monitor_string.传感器5字符串 & "低"

            ShutDown_TW_real(40) = Monitor_string.传感器5字符串 & "開路"
            ShutDown_TW_real(41) = Monitor_string.传感器5字符串 & "高"
            ShutDown_TW_real(42) = Monitor_string.传感器5字符串 & "低"

            ShutDown_E_real(40) = Monitor_string.传感器5字符串 & "Open Shut"
            ShutDown_E_real(41) = Monitor_string.传感器5字符串 & "High Shut"
            ShutDown_E_real(42) = Monitor_string.传感器5字符串 & "Low Shut"

            Warn_C_real(40) = Monitor_string.传感器5字符串 & "开路"
            Warn_C_real(41) = Monitor_string.传感器5字符串 & "高"
            Warn_C_real(42) = Monitor_string.传感器5字符串 & "低"

            Warn_TW_real(40) = Monitor_string.传感器5字符串 & "開路"
            Warn_TW_real(41) = Monitor_string.传感器5字符串 & "高"
            Warn_TW_real(42) = Monitor_string.传感器5字符串 & "低"

            Warn_E_real(40) = Monitor_string.传感器5字符串 & "Open Warn"
            Warn_E_real(41) = Monitor_string.传感器5字符串 & "High Warn"
            Warn_E_real(42) = Monitor_string.传感器5字符串 & "Low Warn"
        End If
        If Trim(Monitor_string.传感器6字符串) <> "" Then
            ShutDown_C_real(44) = Monitor_string.传感器6字符串 & "开路"
            ShutDown_C_real(45) = Monitor_string.传感器6字符串 & "高"
            ShutDown_C_real(46) = Monitor_string.传感器6字符串 & "低"

            ShutDown_TW_real(44) = Monitor_string.传感器6字符串 & "開路"
            ShutDown_TW_real(45) = Monitor_string.传感器6字符串 & "高"
            ShutDown_TW_real(46) = Monitor_string.传感器6字符串 & "低"

            ShutDown_E_real(44) = Monitor_string.传感器6字符串 & "Open Shut"
            ShutDown_E_real(45) = Monitor_string.传感器6字符串 & "High Shut"
            ShutDown_E_real(46) = Monitor_string.传感器6字符串 & "Low Shut"

            Warn_C_real(44) = Monitor_string.传感器6字符串 & "开路"
            Warn_C_real(45) = Monitor_string.传感器6字符串 & "高"
            Warn_C_real(46) = Monitor_string.传感器6字符串 & "低"

            Warn_TW_real(44) = Monitor_string.传感器6字符串 & "開路"
            Warn_TW_real(45) = Monitor_string.传感器6字符串 & "高"
            Warn_TW_real(46) = Monitor_string.传感器6字符串 & "低"

            Warn_E_real(44) = Monitor_string.传感器6字符串 & "Open Warn"
            Warn_E_real(45) = Monitor_string.传感器6字符串 & "High Warn"
            Warn_E_real(46) = Monitor_string.传感器6字符串 & "Low Warn"
        End If
        If Trim(Monitor_string.传感器7字符串) <> "" Then
            ShutDown_C_real(48) = Monitor_string.传感器7字符串 & "开路"
            ShutDown_C_real(49) = Monitor_string.传感器7字符串 & "高"
            ShutDown_C_real(50) = Monitor_string.传感器7字符串 & "低"

            ShutDown_TW_real(48) = Monitor_string.传感器7字符串 & "開路"
            ShutDown_TW_real(49) = Monitor_string.传感器7字符串 & "高"
            ShutDown_TW_real(50) = Monitor_string.传感器7字符串 & "低"

            ShutDown_E_real(48) = Monitor_string.传感器7字符串 & "Open Shut"
            ShutDown_E_real(49) = Monitor_string.传感器7字符串 & "High Shut"
            ShutDown_E_real(50) = Monitor_string.传感器7字符串 & "Low Shut"

            Warn_C_real(48) = Monitor_string.传感器7字符串 & "开路"
            Warn_C_real(49) = Monitor_string.传感器7字符串 & "高"
            Warn_C_real(50) = Monitor_string.传感器7字符串 & "低"

            Warn_TW_real(48) = Monitor_string.传感器7字符串 & "開路"
            Warn_TW_real(49) = Monitor_string.传感器7字符串 & "高"
            Warn_TW_real(50) = Monitor_string.传感器7字符串 & "低"

            Warn_E_real(48) = Monitor_string.传感器7字符串 & "Open Warn"
            Warn_E_real(49) = Monitor_string.传感器7字符串 & "High Warn"
            Warn_E_real(50) = Monitor_string.传感器7字符串 & "Low Warn"
        End If
        If Trim(Monitor_string.传感器8字符串) <> "" Then
            ShutDown_C_real(52) = Monitor_string.传感器8字符串 & "开路"
            ShutDown_C_real(53) = Monitor_string.传感器8字符串 & "高"
            ShutDown_C_real(54) = Monitor_string.传感器8字符串 & "低"

            ShutDown_TW_real(52) = Monitor_string.传感器8字符串 & "開路"
            ShutDown_TW_real(53) = Monitor_string.传感器8字符串 & "高"
            ShutDown_TW_real(54) = Monitor_string.传感器8字符串 & "低"

            ShutDown_E_real(52) = Monitor_string.传感器8字符串 & "Open Shut"
            ShutDown_E_real(53) = Monitor_string.传感器8字符串 & "High Shut"
            ShutDown_E_real(54) = Monitor_string.传感器8字符串 & "Low Shut"

            Warn_C_real(52) = Monitor_string.传感器8字符串 & "开路"
            Warn_C_real(53) = Monitor_string.传感器8字符串 & "高"
            Warn_C_real(54) = Monitor_string.传感器8字符串 & "低"

            Warn_TW_real(52) = Monitor_string.传感器8字符串 & "開路"
            Warn_TW_real(53) = Monitor_string.传感器8字符串 & "高"
            Warn_TW_real(54) = Monitor_string.传感器8字符串 & "低"

            Warn_E_real(52) = Monitor_string.传感器8字符串 & "Open Warn"
            Warn_E_real(53) = Monitor_string.传感器8字符串 & "High Warn"
            Warn_E_real(54) = Monitor_string.传感器8字符串 & "Low Warn"
        End If
        If Trim(Monitor_string.传感器9字符串) <> "" Then
            ShutDown_C_real(56) = Monitor_string.传感器9字符串 & "开路"
            ShutDown_C_real(57) = Monitor_string.传感器9字符串 & "高"
            ShutDown_C_real(58) = Monitor_string.传感器9字符串 & "低"

            ShutDown_TW_real(56) = Monitor_string.传感器9字符串 & "開路"
            ShutDown_TW_real(57) = Monitor_string.传感器9字符串 & "高"
            ShutDown_TW_real(58) = Monitor_string.传感器9字符串 & "低"

            ShutDown_E_real(56) = Monitor_string.传感器9字符串 & "Open Shut"
            ShutDown_E_real(57) = Monitor_string.传感器9字符串 & "High Shut"
            ShutDown_E_real(58) = Monitor_string.传感器9字符串 & "Low Shut"

            Warn_C_real(56) = Monitor_string.传感器9字符串 & "开路"
            Warn_C_real(57) = Monitor_string.传感器9字符串 & "高"
            Warn_C_real(58) = Monitor_string.传感器9字符串 & "低"

            Warn_TW_real(56) = Monitor_string.传感器9字符串 & "開路"
            Warn_TW_real(57) = Monitor_string.传感器9字符串 & "高"
            Warn_TW_real(58) = Monitor_string.传感器9字符串 & "低"

            Warn_E_real(56) = Monitor_string.传感器9字符串 & "Open Warn"
            Warn_E_real(57) = Monitor_string.传感器9字符串 & "High Warn"
            Warn_E_real(58) = Monitor_string.传感器9字符串 & "Low Warn"
        End If
        If Trim(Monitor_string.传感器10字符串) <> "" Then
            ShutDown_C_real(60) = Monitor_string.传感器10字符串 & "开路"
            ShutDown_C_real(61) = Monitor_string.传感器10字符串 & "高"
            ShutDown_C_real(62) = Monitor_string.传感器10字符串 & "低"

            ShutDown_TW_real(60) = Monitor_string.传感器10字符串 & "開路"
            ShutDown_TW_real(61) = Monitor_string.传感器10字符串 & "高"
            ShutDown_TW_real(62) = Monitor_string.传感器10字符串 & "低"

            ShutDown_E_real(60) = Monitor_string.传感器10字符串 & "Open Shut"
            ShutDown_E_real(61) = Monitor_string.传感器10字符串 & "High Shut"
            ShutDown_E_real(62) = Monitor_string.传感器10字符串 & "Low Shut"

            Warn_C_real(60) = Monitor_string.传感器10字符串 & "开路"
            Warn_C_real(61) = Monitor_string.传感器10字符串 & "高"
            Warn_C_real(62) = Monitor_string.传感器10字符串 & "低"

            Warn_TW_real(60) = Monitor_string.传感器10字符串 & "開路"
            Warn_TW_real(61) = Monitor_string.传感器10字符串 & "高"
            Warn_TW_real(62) = Monitor_string.传感器10字符串 & "低"

            Warn_E_real(60) = Monitor_string.传感器10字符串 & "Open Warn"
            Warn_E_real(61) = Monitor_string.传感器10字符串 & "High Warn"
            Warn_E_real(62) = Monitor_string.传感器10字符串 & "Low Warn"
        End If
        ' Digital inputs 1 to 5 go to entries 64 to 68 in the shutdown and warning tables and to
        ' 32 to 36 in the indicator tables, with the same text for every language.
        If Trim(Monitor_string.开关量输入口1显示字符串) <> "" Then
            ShutDown_C_real(64) = Monitor_string.开关量输入口1显示字符串
            ShutDown_TW_real(64) = Monitor_string.开关量输入口1显示字符串
            ShutDown_E_real(64) = Monitor_string.开关量输入口1显示字符串

            Warn_C_real(64) = Monitor_string.开关量输入口1显示字符串
            Warn_TW_real(64) = Monitor_string.开关量输入口1显示字符串
            Warn_E_real(64) = Monitor_string.开关量输入口1显示字符串

            Indicate_C_real(32) = Monitor_string.开关量输入口1显示字符串
            Indicate_TW_real(32) = Monitor_string.开关量输入口1显示字符串
            Indicate_E_real(32) = Monitor_string.开关量输入口1显示字符串
        End If
        If Trim(Monitor_string.开关量输入口2显示字符串) <> "" Then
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
        If Trim(Monitor_string.开关量输入口3显示字符串) <> "" Then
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
        If Trim(Monitor_string.开关量输入口4显示字符串) <> "" Then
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
        If Trim(Monitor_string.开关量输入口5显示字符串) <> "" Then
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
        ' Maintenance labels 8 to 10 go to entries 87 to 89 in the shutdown and warning tables and
        ' 55 to 57 in the indicator tables.
        If Trim(Monitor_string.维护8标签) <> "" Then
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

        If Trim(Monitor_string.维护9标签) <> "" Then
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

        If Trim(Monitor_string.维护10标签) <> "" Then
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

        ' ConfigList(548) picks a sensor slot s, counted from 1, with 0 meaning none. The slot's
        ' settings start at 224 + (s - 1) * 54, and that first value must be 1 and the next
        ' non-zero. Entries 24 to 26 are then copied over the slot's group at 40 + (s - 1) * 4: s
        ' = 2 checks ConfigList(278) and (279) and overwrites 44 to 46. These blocks run after the
        ' custom names, so they replace them.
        Dim s As UShort = BigConfig_Sensor.ConfigList(548).ModValue
        If s <> 0 Then
            If BigConfig_Sensor.ConfigList(224 + (s - 1) * 54).ModValue = 1 Then
                If BigConfig_Sensor.ConfigList(225 + (s - 1) * 54).ModValue <> 0 Then
                    For i As Integer = 0 To 2
                        ShutDown_C_real(40 + i + ((s - 1) * 4)) = ShutDown_C_real(24 + i)
                        ShutDown_TW_real(40 + i + ((s - 1) * 4)) = ShutDown_TW_real(24 + i)
                        ShutDown_E_real(40 + i + ((s - 1) * 4)) = ShutDown_E_real(24 + i)

                        Warn_C_real(40 + i + ((s - 1) * 4)) = Warn_C_real(24 + i)
                        Warn_TW_real(40 + i + ((s - 1) * 4)) = Warn_TW_real(24 + i)
                        Warn_E_real(40 + i + ((s - 1) * 4)) = Warn_E_real(24 + i)
                    Next i
                End If
            End If
        End If

        ' Same pattern for ConfigList(555), with a required value of 2, copying entries 28 to 30.
        s = BigConfig_Sensor.ConfigList(555).ModValue
        If s <> 0 Then
            If BigConfig_Sensor.ConfigList(224 + (s - 1) * 54).ModValue = 2 Then
                If BigConfig_Sensor.ConfigList(225 + (s - 1) * 54).ModValue <> 0 Then
                    For i As Integer = 0 To 2
                        ShutDown_C_real(40 + i + ((s - 1) * 4)) = ShutDown_C_real(28 + i)
                        ShutDown_TW_real(40 + i + ((s - 1) * 4)) = ShutDown_TW_real(28 + i)
                        ShutDown_E_real(40 + i + ((s - 1) * 4)) = ShutDown_E_real(28 + i)

                        Warn_C_real(40 + i + ((s - 1) * 4)) = Warn_C_real(28 + i)
                        Warn_TW_real(40 + i + ((s - 1) * 4)) = Warn_TW_real(28 + i)
                        Warn_E_real(40 + i + ((s - 1) * 4)) = Warn_E_real(28 + i)
                    Next i
                End If
            End If
        End If

        ' ConfigList(556), with a required value of 3, writes fixed exhaust-temperature texts into
        ' the slot instead of copying entries.
        s = BigConfig_Sensor.ConfigList(556).ModValue
        If s <> 0 Then
            If BigConfig_Sensor.ConfigList(224 + (s - 1) * 54).ModValue = 3 Then
                If BigConfig_Sensor.ConfigList(225 + (s - 1) * 54).ModValue <> 0 Then
                    ShutDown_C_real(40 + ((s - 1) * 4)) = "排气温度开路停机"
                    ShutDown_C_real(41 + ((s - 1) * 4)) = "排气温度高报警停机"
                    ShutDown_C_real(42 + ((s - 1) * 4)) = "排气温度低报警停机"

                    ShutDown_TW_real(40 + ((s - 1) * 4)) = "排氣溫度開路停機"
                    ShutDown_TW_real(41 + ((s - 1) * 4)) = "排氣溫度高報警停機"
                    ShutDown_TW_real(42 + ((s - 1) * 4)) = "排氣溫度低報警停機"

                    ShutDown_E_real(40 + ((s - 1) * 4)) = "ExhaustTemp OpenShut"
                    ShutDown_E_real(41 + ((s - 1) * 4)) = "HighExhaustTemp Shut"
                    ShutDown_E_real(42 + ((s - 1) * 4)) = "Low ExhaustTemp Shutt"

                    Warn_C_real(40 + ((s - 1) * 4)) = "排气温度开路警告"
                    Warn_C_real(41 + ((s - 1) * 4)) = "排气温度高警告"
                    Warn_C_real(42 + ((s - 1) * 4)) = "排气温度低警告"

                    Warn_TW_real(40 + ((s - 1) * 4)) = "排氣溫度開路警告"
                    Warn_TW_real(41 + ((s - 1) * 4)) = "排氣溫度高警告"
                    Warn_TW_real(42 + ((s - 1) * 4)) = "排氣溫度低警告"

                    Warn_E_real(40 + ((s - 1) * 4)) = "ExhaustTemp OpenWarn"
                    Warn_E_real(41 + ((s - 1) * 4)) = "HighExhaustTemp Warn"
                    Warn_E_real(42 + ((s - 1) * 4)) = "Low ExhaustTemp Warn"
                End If
            End If
        End If

        ' ConfigList(557), with a required value of 5, copies entries 32 to 34.
        s = BigConfig_Sensor.ConfigList(557).ModValue
        If s <> 0 Then
            Dim ss As Integer = 224 + (s - 1) * 54
            If BigConfig_Sensor.ConfigList(224 + (s - 1) * 54).ModValue = 5 Then
                If BigConfig_Sensor.ConfigList(225 + (s - 1) * 54).ModValue <> 0 Then
                    For i As Integer = 0 To 2
                        ShutDown_C_real(40 + i + ((s - 1) * 4)) = ShutDown_C_real(32 + i)
                        ShutDown_TW_real(40 + i + ((s - 1) * 4)) = ShutDown_TW_real(32 + i)
                        ShutDown_E_real(40 + i + ((s - 1) * 4)) = ShutDown_E_real(32 + i)

                        Warn_C_real(40 + i + ((s - 1) * 4)) = Warn_C_real(32 + i)
                        Warn_TW_real(40 + i + ((s - 1) * 4)) = Warn_TW_real(32 + i)
                        Warn_E_real(40 + i + ((s - 1) * 4)) = Warn_E_real(32 + i)
                    Next i
                End If
            End If
        End If

        ' ConfigList(558), with a required value of 4, copies entries 36 to 38.
        s = BigConfig_Sensor.ConfigList(558).ModValue
        If s <> 0 Then
            If BigConfig_Sensor.ConfigList(224 + (s - 1) * 54).ModValue = 4 Then
                If BigConfig_Sensor.ConfigList(225 + (s - 1) * 54).ModValue <> 0 Then
                    For i As Integer = 0 To 2
                        ShutDown_C_real(40 + i + ((s - 1) * 4)) = ShutDown_C_real(36 + i)
                        ShutDown_TW_real(40 + i + ((s - 1) * 4)) = ShutDown_TW_real(36 + i)
                        ShutDown_E_real(40 + i + ((s - 1) * 4)) = ShutDown_E_real(36 + i)

                        Warn_C_real(40 + i + ((s - 1) * 4)) = Warn_C_real(36 + i)
                        Warn_TW_real(40 + i + ((s - 1) * 4)) = Warn_TW_real(36 + i)
                        Warn_E_real(40 + i + ((s - 1) * 4)) = Warn_E_real(36 + i)
                    Next i
                End If
            End If
        End If

    End Sub
End Module
