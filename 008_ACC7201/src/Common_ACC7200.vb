Imports System.Runtime.InteropServices
Imports System
Imports NorleNix.Common

''' <summary>
''' Shared routines for talking to the controller over either a USB HID link or a serial port, plus
''' the text, display and conversion helpers that the pages use around those exchanges.
''' ReadWriteData and ReadWritePic build CRC-framed requests, wait on the shared Tmr_Rxd timeout for
''' a reply of an exact length, retry on a CRC mismatch and split long transfers into chunks.
''' Register reads land in the shared InData array, and bit reads land in RealTimeData.
''' ReadEventlog, ClearEvent and the two password readers are built on ReadWriteData and depend on
''' InData holding the last reply. The transfer routines set Com_Hold while they run, report failure
''' through ComData_Err and poll with Application.DoEvents, so UI events can run in the middle of an
''' exchange.
''' </summary>
Module Common_ACC7200

    ''' <summary>
    ''' Raised from the Finally block of ReadEventlog, so subscribers hear about every read attempt,
    ''' whether it returned True, returned False or caught an exception.
    ''' </summary>
    Public Event ReadOverEvent()
    ''' <summary>
    ''' Raised by ClearEvent only after both reset writes have succeeded; a failed clear returns
    ''' False without raising it.
    ''' </summary>
    Public Event Clear_Event()


    ''' <summary>
    ''' Outcome of ReadModulePassword and ReadLockPassword: 通讯失败 when the one-register read fails,
    ''' otherwise 密码正确 or 密码错误, depending on whether the stored password matches or the InPW dialog
    ''' returns OK.
    ''' </summary>
    Public Enum ReadPWResult

        通讯失败
        密码正确
        密码错误
    End Enum


    ''' <summary>
    ''' Sends request frames and collects the replies, returning True only if the last frame
    ''' received passed its CRC check. With ByteNum 0 the expected reply length is derived from
    ''' FunNum and the count; a non-zero ByteNum is taken as the full reply length of the first
    ''' frame. BarValueStart and BarValueEnd drive ProgressBar linearly unless BarValueStart is
    ''' negative. For functions 5 and 6, DataLeng travels in the count field, so it is the value
    ''' written.
    ''' </summary>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0, Optional ByVal BarValueStart As Integer = -1, Optional ByVal BarValueEnd As Integer = 100) As Boolean
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & " " & "ReadWriteData功能码" & FunNum & "起始地址" & vbTab & StartAddr & "长度" & DataLeng)
        Dim ProgressValueOneTime As Integer
        Dim SendData() As Byte
        Dim TempAddr As UInt16
        Dim TempNum, ReadBytes As UInt16
        Dim TempIndex As UInt16
        Dim BreakReg As Boolean
        Dim Err_Repeat As Short
        Dim DataNumAdd As Byte
        Dim ReadCount As UInt16
        Dim LengthOnce As UInt16
        TempAddr = 0
        TempNum = 0
        ' Three attempts in total for the whole call. The counter drops on each CRC failure and is
        ' never reset between chunks, so a multi-chunk read that fails once in each of three
        ' chunks also ends in failure.
        Err_Repeat = 3
        DataNumAdd = 3
        ' DataLeng shrinks as chunks are consumed, so the original length is kept here as the
        ' denominator of the progress calculation.
        ReadCount = DataLeng
        ' From here on, any runtime error, such as a port exception or an index out of range,
        ' jumps to L1, where the current BreakReg value becomes the result.
        On Error GoTo L1
        ' Com_Hold stays True during the exchange and is cleared at L1, giving other code a flag
        ' that a transfer is in progress.
        Com_Hold = True
        While True
            If USB_Com Then
                ' Over USB a chunk carries at most 93 registers, and the address byte is replaced
                ' by YzCode, where 255 is followed by 1. The serial link allows 120 registers per
                ' chunk and keeps the caller's Addr.
                LengthOnce = 93

                If YzCode = 255 Then
                    YzCode = 0
                End If
                YzCode = YzCode + 1
                Addr = YzCode
            Else
                LengthOnce = 120
            End If

            ' Only function 3 is capped at LengthOnce; other functions put the whole DataLeng in
            ' one frame. Example over serial: DataLeng 200 reads 120 registers, then the outer
            ' loop reads the remaining 80 from StartAddr + 120.
            If DataLeng > LengthOnce And FunNum = 3 Then
                ReadBytes = LengthOnce
            Else
                ReadBytes = DataLeng
            End If

            ' During an event-log read the bar advances 7 per chunk from the local starting value
            ' 0, giving 7, 14 … 84, 91, and then sits at 96.
            If ComCmd.ReadEventLog Then
                If ProgressValueOneTime < 90 Then
                    ProgressValueOneTime += 7
                Else
                    ProgressValueOneTime = 96
                End If
                ProgressBar.Value = ProgressValueOneTime
            Else
                If BarValueStart >= 0 And BarValueEnd <= 100 Then
                    ' Linear mapping of progress through the transfer, evaluated before each chunk
                    ' is sent, so the first chunk shows BarValueStart. Example: start 20, end 80,
                    ' ReadCount 200 and TempAddr 120 give 20 + 60*120/200 = 56.
                    ProgressValueOneTime = ((BarValueEnd - BarValueStart) * TempAddr / ReadCount) + BarValueStart
                    ProgressBar.Value = ProgressValueOneTime
                End If
            End If


            ' Retry loop for the current chunk; each pass rebuilds the request, resends it and
            ' waits for a fresh reply.
            While True
                BreakReg = False
                If Com_Err Then
                    GoTo L1
                End If

                ' ByteNum is the full reply length, TempNum the payload byte count and DataNumAdd
                ' the index of the first payload byte. The fixed 5 covers address, function, byte
                ' count and two CRC bytes. For function 1 the payload holds one byte per 8
                ' requested bits: 20 bits give 20\8 + 1 + 5 = 8 bytes, with a payload of 3.
                If ByteNum = 0 Then

                    If FunNum = 1 Then
                        If ReadBytes <= 8 Then
                            ByteNum = 6
                        ElseIf ReadBytes > 8 And ReadBytes <= 16 Then
                            ByteNum = 7
                        Else
                            ByteNum = ReadBytes \ 8 + IIf(ReadBytes Mod 8 <> 0, 1, 0) + 5
                        End If

                        TempNum = ByteNum - &H5
                        DataNumAdd = 3

                    ElseIf FunNum = 3 Or FunNum = 4 Then
                        ' Two bytes per register plus 5 framing bytes: 10 registers expect a
                        ' 25-byte reply, with 20 payload bytes starting at index 3.
                        ByteNum = ReadBytes * 2 + 5
                        TempNum = ByteNum - &H5
                        DataNumAdd = 3

                    ElseIf FunNum = 5 Then
                        ' Functions 5 and 6 expect an 8-byte echo. TempNum 2 with DataNumAdd 4
                        ' picks bytes 4 and 5, so InData(0) ends up holding the echoed value. Any
                        ' other FunNum leaves ByteNum at 0 and the call returns right after
                        ' sending.
                        ByteNum = 8
                        TempNum = ByteNum - &H6
                        DataNumAdd = 4

                    ElseIf FunNum = 6 Then
                        ByteNum = 8
                        TempNum = ByteNum - &H6
                        DataNumAdd = 4

                    End If
                Else
                    ' With a caller-supplied length, function &HC is parsed with a 2-byte header
                    ' (payload from index 2, length minus 4); any other function uses the 3-byte
                    ' header and length minus 5.
                    If FunNum = &HC Then
                        TempNum = ByteNum - &H4
                        DataNumAdd = 2

                    Else
                        TempNum = ByteNum - &H5
                        DataNumAdd = 3

                    End If

                End If

                ' Eight-byte request: address, function, start register high and low, count high
                ' and low, then the CRC low byte before the high byte. The start register is
                ' offset by TempAddr so later chunks continue where the previous one stopped; for
                ' example, StartAddr 10002 with TempAddr 120 sends 0x27 0x8A.
                ReDim SendData(0 To 7)
                SendData(0) = Addr
                SendData(1) = FunNum
                SendData(2) = (StartAddr + TempAddr) >> 8
                SendData(3) = (StartAddr + TempAddr) And 255
                SendData(4) = ReadBytes >> 8
                SendData(5) = ReadBytes And 255

                ' Calc_CRC accumulates into the shared CRCH/CRCL pair, so both are reset to &HFF
                ' before every frame; without the reset, the previous frame's CRC would carry into
                ' this one.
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
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteData" & IIf(USB_Com, "USB", "COM") & "发送数据" & vbTab & ByteArray2HexString(SendData))

                If USB_Com Then
                    ' A WriteReport result of 0 is treated as failure. One retry is made after 5
                    ' ms, and a second failure jumps to L1 with BreakReg still False.
                    If USB_HID_ACC7200.WriteReport(SendData) = 0 Then
                        Threading.Thread.Sleep(5)
                        If USB_HID_ACC7200.WriteReport(SendData) = 0 Then
                            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteDataUSB发送数据失败")
                            GoTo L1
                        End If
                    End If

                Else
                    COM.WriteTimeout = 1000
                    COM.ReadTimeout = 2000
                    ' Both buffers are cleared before sending because the reply wait below
                    ' compares BytesToRead with the exact expected length; leftover bytes from an
                    ' earlier exchange would prevent that match.
                    COM.DiscardOutBuffer()
                    COM.DiscardInBuffer()
                    COM.Write(SendData, 0, 8)

                End If

                ' No reply length is known for this function, so the call returns False right
                ' after sending, without waiting for a reply.
                If ByteNum = 0 Then
                    Return BreakReg
                End If
                ' The request buffer is replaced by a zero-filled buffer of exactly the reply
                ' length; if nothing is read into it, the CRC check runs over zeros and the
                ' attempt counts as failed.
                ReDim SendData(0 To ByteNum - 1)

                ' Tmr_Rxd_Tick sets Tmr_Rxd_Flag when the 2000 ms timer elapses. The flag is
                ' cleared before the timer is enabled, or a flag left over from an earlier timeout
                ' would end the wait at once.
                Tmr_Rxd_Flag = False
                Tmr_Rxd.Interval = 2000
                Tmr_Rxd.Enabled = True
                If USB_Com Then

                    ' DoEvents keeps the UI responsive while polling, which also means clicks and
                    ' other handlers can run in the middle of this exchange.
                    While Not Tmr_Rxd_Flag
                        If USB_HID_ACC7200.ReadReport(SendData) Then
                            Exit While
                        End If
                        Application.DoEvents()
                    End While
                    Tmr_Rxd.Enabled = False
                Else

                    While Not Tmr_Rxd_Flag
                        ' The serial wait ends only when exactly ByteNum bytes are buffered; fewer
                        ' or more bytes run into the timeout, and the read below is then skipped.
                        If COM.BytesToRead = ByteNum Then
                            Exit While
                        End If
                        Application.DoEvents()
                    End While
                    Tmr_Rxd.Enabled = False

                    If COM.BytesToRead = ByteNum Then
                        COM.Read(SendData, 0, ByteNum)
                    End If
                End If

                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteData收到数据" & vbTab & ByteArray2HexString(SendData))

                CRCH = &HFF
                CRCL = &HFF
                ' The CRC covers every byte except the last two, which carry the received CRC low
                ' and high bytes.
                For TempIndex = 0 To ByteNum - 3
                    Calc_CRC(SendData(TempIndex))
                    Application.DoEvents()
                Next

                ' InData is resized before the CRC check to hold TempAddr plus this chunk's
                ' register count, and Preserve keeps earlier chunks. Example: a second chunk at
                ' TempAddr 120 with 80 registers (TempNum 160) gives an upper bound of 199. On the
                ' first chunk TempAddr is 0, so longer contents from a previous call are cut off.
                ReDim Preserve InData(0 To TempNum / 2 - 1 + TempAddr)
                ' The received CRC is compared low byte first, the same order used when the
                ' request was built.
                If SendData(ByteNum - 2) = CRCL And SendData(ByteNum - 1) = CRCH Then 'CRC校验

                    If FunNum = 1 Then
                        For TempIndex = 0 To TempNum - 1
                            ' Bit-read payload bytes are copied unchanged into RealTimeData from
                            ' index 0, not into InData.
                            RealTimeData(TempIndex) = SendData(TempIndex + DataNumAdd)
                        Next
                    Else
                        For TempIndex = 0 To TempNum - 1 Step 2
                            ' Registers are assembled big-endian: payload bytes 0x12 then 0x34
                            ' become 0x1234 (4660) at InData(TempAddr + index/2).
                            InData(TempIndex / 2 + TempAddr) = SendData(TempIndex + DataNumAdd)
                            InData(TempIndex / 2 + TempAddr) = (InData(TempIndex / 2 + TempAddr) << 8) + SendData(TempIndex + DataNumAdd + 1)

                        Next
                    End If

                    BreakReg = True

                End If

                If BreakReg Then
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "校验成功")
                Else
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "校验失败#######################################################################################################################")
                End If

                ' Attempts run 3, 2, 1, 0: two retries follow the first failure, and then the jump
                ' to L1 reports failure.
                If Not BreakReg Then
                    Err_Repeat -= 1
                    If Err_Repeat > 0 Then
                        Continue While
                    Else
                        GoTo L1
                    End If
                Else
                    Exit While
                End If

            End While

            ' Functions 1, 5 and 6 always stop after one frame. For other functions the loop
            ' continues while the remaining DataLeng exceeds LengthOnce, advancing TempAddr and
            ' shrinking DataLeng. ByteNum is reset to 0 so the next reply length is derived rather
            ' than taken from the caller.
            If DataLeng > LengthOnce And FunNum <> 1 And FunNum <> &H5 And FunNum <> &H6 Then
                TempAddr += LengthOnce
                DataLeng -= LengthOnce
                ByteNum = 0
            Else
                Exit While
            End If


        End While

L1:
        ' Every path that reaches L1 publishes the outcome in ComData_Err. BreakReg is False here
        ' after a timeout, a write failure, Com_Err or exhausted retries.
        If Not BreakReg Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If

        Com_Hold = False
        Return BreakReg
    End Function

    ''' <summary>
    ''' Moves a block of bytes addressed by a 32-bit start address, in chunks of at most 48 bytes.
    ''' FunNum 9 sends read requests; FunNum &amp;HA sends writes whose data comes from ByteNum, a
    ''' hex string with two characters per byte. Replies are only CRC-checked, and no payload is
    ''' copied out. Returns True when the last chunk's reply passed its CRC, and shares Com_Hold,
    ''' ComData_Err, YzCode and Tmr_Rxd with ReadWriteData.
    ''' </summary>
    Public Function ReadWritePic(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt64, ByVal DataLeng As Integer, Optional ByVal ByteNum As String = "0", Optional ByVal startProgressBar As Integer = -1, Optional ByVal endProgressBar As Integer = -1) As Boolean
        Dim SendData() As Byte
        Dim TempAddr, TempNum, ReadBytes, ByteOnce As UInt16
        Dim BreakReg As Boolean
        Dim Err_Repeat As Byte
        Dim DataNumAdd As Byte
        Dim LengthAddr As Integer
        Dim sprogna As Short

        debugPrint("#######开机界面操作")
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWritePic功能码" & FunNum & "起始地址" & vbTab & StartAddr & "长度" & DataLeng & "内容" & ByteNum)

        ReDim SendData(0)

        TempAddr = 0
        Err_Repeat = 3
        DataNumAdd = 3

        LengthAddr = DataLeng
        On Error GoTo L1
        Com_Hold = True
        ' Chunk size in bytes; it is also the divisor for the chunk count used by the progress
        ' bar.
        ByteOnce = 48

        If startProgressBar <> -1 Then
            ' Number of chunks, at least 1: DataLeng 100 gives Ceiling(100/48) = 3 chunks of 48,
            ' 48 and 4 bytes.
            sprogna = IIf(DataLeng <= ByteOnce, 1, Math.Ceiling(DataLeng / ByteOnce))
        End If
        While True
            ' Same rolling USB value in the address byte as in ReadWriteData, taken afresh for
            ' every chunk; the serial link keeps Addr.
            If USB_Com Then
                If YzCode = 255 Then
                    YzCode = 0
                End If
                YzCode = YzCode + 1
                Addr = YzCode
            End If
            If DataLeng > ByteOnce Then
                ReadBytes = ByteOnce
            Else
                ReadBytes = DataLeng
            End If

            While True
                BreakReg = False
                If Com_Err Then GoTo L1

                If FunNum = &H9 Then
                    ' Ten-byte read request: address, function, the 32-bit start address
                    ' big-endian, a 16-bit byte count, then CRC low and high. Example: StartAddr
                    ' &H10000 at TempAddr 48 sends 00 01 00 30.
                    ReDim SendData(9)
                    SendData(0) = Addr
                    SendData(1) = FunNum
                    SendData(2) = (StartAddr + TempAddr) >> 24
                    SendData(3) = (StartAddr + TempAddr) >> 16 And &HFF
                    SendData(4) = (StartAddr + TempAddr) >> 8 And &HFF
                    SendData(5) = (StartAddr + TempAddr) And &HFF
                    SendData(6) = ReadBytes >> 8
                    SendData(7) = ReadBytes And 255

                    CRCH = &HFF
                    CRCL = &HFF
                    For TempNum = 0 To 7
                        Calc_CRC(SendData(TempNum))
                    Next
                    SendData(8) = CRCL
                    SendData(9) = CRCH

                ElseIf FunNum = &HA Then

                    ' Write request of 9 + ReadBytes bytes: address, function, four address bytes,
                    ' a one-byte count, the data bytes, then the CRC pair. Data comes from ByteNum
                    ' at character offset 2*TempAddr: "A1B2C3" with DataLeng 3 puts &HA1, &HB2 and
                    ' &HC3 at indexes 7 to 9 and the CRC at 10 and 11.
                    ReDim SendData(7 + ReadBytes + 1)
                    SendData(0) = Addr
                    SendData(1) = FunNum
                    SendData(2) = (StartAddr + TempAddr) >> 24
                    SendData(3) = (StartAddr + TempAddr) >> 16 And &HFF
                    SendData(4) = (StartAddr + TempAddr) >> 8 And &HFF
                    SendData(5) = (StartAddr + TempAddr) And &HFF
                    SendData(6) = CByte(ReadBytes)
                    If ReadBytes = 0 Then
                        SendData(7) = CByte("&h" & ByteNum.Substring(2 * TempAddr, 2))
                    ElseIf ReadBytes >= 1 Then
                        For TempNum = 0 To ReadBytes - 1
                            ' "&h" plus two characters is converted as a hex literal. A non-hex
                            ' pair, or a string shorter than 2*DataLeng characters, raises an
                            ' error that On Error routes to L1 as a failure.
                            SendData(7 + TempNum) = CByte("&h" & ByteNum.Substring(2 * TempNum + TempAddr * 2, 2))
                        Next
                    End If


                    CRCH = &HFF
                    CRCL = &HFF
                    ' 8 + ReadBytes - 2 is the last data index, so the CRC covers the whole frame
                    ' up to the two CRC slots.
                    For TempNum = 0 To 8 + ReadBytes - 2
                        Calc_CRC(SendData(TempNum))
                    Next
                    SendData(7 + ReadBytes) = CRCL
                    SendData(8 + ReadBytes) = CRCH
                End If

                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWritePic发送数据" & vbTab & ByteArray2HexString(SendData))
                If USB_Com Then
                    ' Unlike ReadWriteData, a failed USB write is not retried; it ends the call as
                    ' a failure.
                    If USB_HID_ACC7200.WriteReport(SendData) = 0 Then
                        GoTo L1
                    End If
                Else
                    COM.WriteTimeout = 1000
                    COM.ReadTimeout = 2000
                    COM.DiscardOutBuffer()
                    COM.DiscardInBuffer()
                    COM.Write(SendData, 0, SendData.Length)

                End If

                ' Expected reply lengths are fixed at 10 bytes for a read and 9 bytes for a write,
                ' whatever the chunk size.
                If FunNum = 9 Then
                    ReDim SendData(9)
                ElseIf FunNum = &HA Then
                    ReDim SendData(8)
                End If
                Tmr_Rxd_Flag = False
                ' Same timeout scheme as ReadWriteData, but with a 1000 ms interval.
                Tmr_Rxd.Interval = 1000
                Tmr_Rxd.Enabled = True
                If USB_Com Then

                    While Not Tmr_Rxd_Flag
                        If USB_HID_ACC7200.ReadReport(SendData) Then
                            Exit While
                        End If
                        If Tmr_Rxd_Flag Then Exit While
                        Application.DoEvents()
                    End While
                    Tmr_Rxd.Enabled = False
                Else

                    While Not Tmr_Rxd_Flag
                        ' As in ReadWriteData, the wait ends only on an exact byte count;
                        ' otherwise the zero-filled buffer fails the CRC check and uses up an
                        ' attempt.
                        If COM.BytesToRead = SendData.Length Then Exit While
                        Application.DoEvents()
                    End While
                    Tmr_Rxd.Enabled = False
                    If COM.BytesToRead = SendData.Length Then
                        COM.Read(SendData, 0, SendData.Length)
                    End If
                End If

                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteData收到数据" & vbTab & ByteArray2HexString(SendData))

                CRCH = &HFF
                CRCL = &HFF
                For TempNum = 0 To SendData.Length - 3
                    Calc_CRC(SendData(TempNum))
                    Application.DoEvents()
                Next

                If SendData(SendData.Length - 2) = CRCL And SendData(SendData.Length - 1) = CRCH Then
                    BreakReg = True
                End If

                ' The three attempts are shared across all chunks of the call, as in
                ' ReadWriteData.
                If Not BreakReg Then
                    Err_Repeat -= 1
                    If Err_Repeat > 0 Then
                        Continue While
                    Else
                        GoTo L1
                    End If

                Else
                    Exit While

                End If
            End While

            If startProgressBar <> -1 Then
                ' Progress is set after each successful chunk as start + Floor(chunksDone * (end -
                ' start) / chunkCount). Example: start 10, end 90 and 3 chunks give 36, 63 and 90.
                ProgressBar.Value = startProgressBar + Math.Floor((((TempAddr \ ByteOnce) + 1) * (endProgressBar - startProgressBar)) / sprogna)
            End If
            ' The chunk just sent was the last one when no more than 48 bytes remained.
            If DataLeng <= ByteOnce Then
                Exit While
            End If
            TempAddr += ByteOnce
            DataLeng -= ByteOnce

        End While

L1:
        If Not BreakReg Then
            ComData_Err = True
            ComData_Err = True
        Else
            ComData_Err = False
            ComData_Err = False
        End If

        Com_Hold = False

        Return BreakReg
    End Function

    ''' <summary>
    ''' One shared timer serves as the reply timeout for both transfer routines; WithEvents wires
    ''' its Elapsed event to Tmr_Rxd_Tick.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New Timers.Timer

    ''' <summary>
    ''' Makes the timer a one-shot timeout: the flag ends the polling loops, and the timer stops
    ''' itself. System.Timers.Timer raises Elapsed on a worker thread unless a SynchronizingObject
    ''' is set, so the flag can be written from outside the polling thread.
    ''' </summary>
    Public Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Elapsed
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub

    ''' <summary>
    ''' Returns the message for inftxt from the table matching Language, falling back to the _E
    ''' table for any Language value other than the two checked. A request for 写入数据失败 is also
    ''' written to the debug log.
    ''' </summary>
    Public Function Info(ByVal inftxt As info_Text) As String
        If inftxt = info_Text.写入数据失败 Then debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "写配置失败##############################################")
        If Language = _Language.简体中文 Then
            Return info_Text_C(inftxt)
        ElseIf Language = _Language.繁体中文 Then
            Return info_Text_TW(inftxt)
        Else
            Return info_Text_E(inftxt)
        End If
    End Function

    ''' <summary>
    ''' Replaces all items of Combo with the array for the current Language, using the same fallback
    ''' as Info.
    ''' </summary>
    Public Sub AddComboItem(ByRef Combo As ComboBox, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        Combo.Items.Clear()
        If Language = _Language.简体中文 Then
            Combo.Items.AddRange(Str_C)
        ElseIf Language = _Language.繁体中文 Then
            Combo.Items.AddRange(Str_TW)
        Else
            Combo.Items.AddRange(Str_E)
        End If
    End Sub

    ''' <summary>
    ''' Formats Sec*multiple as a duration. Below one day, zero minutes or seconds are left out;
    ''' from one day up, all four parts appear. Examples: 3725 gives "1h 2min 5s", 3605 gives "1h
    ''' 5s", 120 gives "2min " and 90061 gives "1d 1h 1min 1s". Whole units come from Int of the
    ''' Decimal, while the seconds keep any fraction, so Sec 125 with multiple 0.5 gives "1min
    ''' 2.5s".
    ''' </summary>
    Public Function DisTime(ByVal Sec As UInteger, Optional ByVal multiple As Decimal = 1) As String
        Dim ms As Decimal = multiple * Sec
        If ms < 60 Then
            Return ms & "s"
        End If
        If ms < 3600 Then
            If ms Mod 60 = 0 Then
                Return CLng(Int(ms)) \ 60 & "min "
            End If
            Return CLng(Int(ms)) \ 60 & "min " & ms Mod 60 & "s"
        ElseIf ms < 86400 Then
            If CLng(Int(ms Mod 3600)) \ 60 = 0 Then
                If ms Mod 3600 Mod 60 = 0 Then
                    Return CLng(Int(ms)) \ 3600 & "h "
                End If
                Return CLng(Int(ms)) \ 3600 & "h " & ms Mod 3600 Mod 60 & "s"
            Else
                If ms Mod 3600 Mod 60 = 0 Then
                    Return CLng(Int(ms)) \ 3600 & "h " & CLng(Int(ms Mod 3600)) \ 60 & "min "
                End If
                Return CLng(Int(ms)) \ 3600 & "h " & CLng(Int(ms Mod 3600)) \ 60 & "min " & ms Mod 3600 Mod 60 & "s"
            End If
        Else
            Return CLng(Int(ms)) \ 86400 & "d " & CLng(Int(ms Mod 86400)) \ 3600 & "h " & CLng(Int(ms Mod 86400 Mod 3600)) \ 60 & "min " & ms Mod 86400 Mod 3600 Mod 60 & "s"
        End If
    End Function
    ''' <summary>
    ''' Maps num in pairs depending on selected and returns an Object. When selected, 0, 3 and 6
    ''' become 2, 5 and 4; when not selected, 1 or 2 become 0, 4 becomes 6 and 5 becomes 3. Any
    ''' other value passes through, so 0→2→0, 3→5→3 and 6→4→6 round-trip.
    ''' </summary>
    Public Function SetStartValue(ByVal num As UInt16, ByVal selected As Boolean)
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
            Select Case num
                Case 1 To 2
                    Return 0
                Case 4
                    Return 6
                Case 5
                    Return 3
                Case Else
                    Return num
            End Select
        End If

    End Function

    ''' <summary>
    ''' Reads the controller's event log into EventRecord. A first two-register read at the base
    ''' address (40000 when ErrorRead is set, else 10000) gives the record count in InData(0) and a
    ''' current index in InData(1). A second read fetches 15 registers per record from base + 2, and
    ''' ReadWriteData splits it into chunks. Each record is decoded into text fields, then the array
    ''' is reordered. Returns False on a failed read or any exception.
    ''' </summary>
    Public Function ReadEventlog() As Boolean
        ' Record capacity, used only by the reordering step at the end.
        Dim EventRecord_Lenth As UInt16 = 200
        Try
            ProgressBar.Value = 40
            Dim EventStartAddr As UInt32 = 10000
            If ErrorRead Then EventStartAddr = 40000 Else EventStartAddr = 10000
            If Not ReadWriteData(ModAddr, &H3, EventStartAddr, 2, 0, -1, 100) Then
                Return False
            End If

            ProgressBar.Value = 60
            ' The next ReadWriteData call overwrites InData, so both header values are copied out
            ' before the records are read.
            Dim EventNum As Short = InData(0)
            Dim EventCurtom As Short = InData(1) '当前事件计数
            ' An empty log yields a zero-length EventRecord array and True, and the Finally block
            ' still runs.
            If EventNum = 0 Then
                ReDim EventRecord(-1)
                Return True
            End If
            ReDim EventRecord(EventNum - 1)
            ' For example, 20 records request 300 registers, read over serial as chunks of 120,
            ' 120 and 60.
            If Not ReadWriteData(ModAddr, &H3, EventStartAddr + 2, &HF * EventNum, 0, -1, 100) Then  '&HF个16位数据
                Return False
            End If
            ProgressBar.Value = 85
            ' The _real string tables that GetLanString uses below are rebuilt from the current
            ' custom names first, so the decoded texts reflect the present configuration.
            InitUserCustomStringInArray()
            Dim TempNum As Short = 0
            Dim StatusNum As Short
            ' StatusNum steps to the first word of each 15-word record, while TempNum is that
            ' record's index in EventRecord.
            For StatusNum = 0 To EventNum * &HF - 1 Step &HF
                Dim str As String
                ' The high byte of the first word selects the event kind and its string tables;
                ' the low byte is the index passed to GetLanString. Kinds outside 0 to 3 get a
                ' single space for both type and item. For kind 2, the table set depends on
                ' RealTimeData(66).
                Select Case InData(StatusNum) >> 8
                    Case 0
                        EventRecord(TempNum).EventType = Info(ParaSet_ACC7200.info_Text.开停机事件)
                        str = GetLanString(InData(StatusNum) Mod 256, ParaSet_ACC7200.StartEvent_C, ParaSet_ACC7200.StartEvent_TW, ParaSet_ACC7200.StartEvent_E)
                    Case 1
                        EventRecord(TempNum).EventType = Info(ParaSet_ACC7200.info_Text.停机报警事件)
                        str = GetLanString(InData(StatusNum) Mod 256, ParaSet_ACC7200.ShutDown_C_real, ParaSet_ACC7200.ShutDown_TW_real, ParaSet_ACC7200.ShutDown_E_real)

                    Case 2
                        EventRecord(TempNum).EventType = Info(ParaSet_ACC7200.info_Text.加卸载事件)
                        If RealTimeData(66) >= &H1C Then
                            str = GetLanString(InData(StatusNum) Mod 256, Mod_MoreEvent.LoadEvent28_C, Mod_MoreEvent.LoadEvent28_TW, Mod_MoreEvent.LoadEvent28_E)
                        Else
                            str = GetLanString(InData(StatusNum) Mod 256, Mod_MoreEvent.LoadEvent_C, Mod_MoreEvent.LoadEvent_TW, Mod_MoreEvent.LoadEvent_E)
                        End If
                    Case 3
                        EventRecord(TempNum).EventType = Info(ParaSet_ACC7200.info_Text.警告报警事件)
                        str = GetLanString(InData(StatusNum) Mod 256, ParaSet_ACC7200.Warn_C_real, ParaSet_ACC7200.Warn_TW_real, ParaSet_ACC7200.Warn_E_real)
                    Case Else
                        EventRecord(TempNum).EventType = " "
                        str = " "
                End Select
                ' An empty string ends decoding, and records from here on keep their default,
                ' unset fields.
                If Len(str) = 0 Then Exit For
                EventRecord(TempNum).EventItem = str
                ' Word 1 holds the two-digit year in its low byte and the month in its high byte;
                ' word 2 holds the day (low) and hour (high); word 3 holds the minute (low) and
                ' second (high). Right(..., 2) keeps only the last two digits of any value above
                ' 99.
                EventRecord(TempNum).EventDate = "20" & Right(Format(InData(StatusNum + 1) Mod 256, "00"), 2) & "-" & Right(Format(InData(StatusNum + 1) >> 8, "00"), 2) & "-" & Right(Format(InData(StatusNum + 2) Mod 256, "00"), 2)
                ' Example: a word 2 high byte of 14 and word 3 = &H1E05 give "14:05:30".
                EventRecord(TempNum).EventTime = Format(InData(StatusNum + 2) >> 8, "00") & ":" & Format(InData(StatusNum + 3) Mod 256, "00") & ":" & Format(InData(StatusNum + 3) >> 8, "00")
                ' Words 4 to 10 are converted by GetMonitorValue and given their unit suffix, with
                ' word 10 passed the extra argument 1. Word 11 is a flag where 0 shows "UnLoad"
                ' and any other value "Onload".
                EventRecord(TempNum).Event转速 = GetMonitorValue(InData(StatusNum + 4)) & "r/min"
                EventRecord(TempNum).Event水温 = GetMonitorValue(InData(StatusNum + 5)) & "℃"
                EventRecord(TempNum).Event排压 = GetMonitorValue(InData(StatusNum + 6)) & "kPa"
                EventRecord(TempNum).Event排温 = GetMonitorValue(InData(StatusNum + 7)) & "℃"
                EventRecord(TempNum).Event油压 = GetMonitorValue(InData(StatusNum + 8)) & "kPa"
                EventRecord(TempNum).Event燃油位 = GetMonitorValue(InData(StatusNum + 9)) & "%"
                EventRecord(TempNum).Event电池 = GetMonitorValue(InData(StatusNum + 10), 1) & "V"
                EventRecord(TempNum).Event加载 = IIf(InData(StatusNum + 11) = 0, "UnLoad", "Onload")

                If RealTimeData(66) >= &H1F Then
                    ' When RealTimeData(66) is at least &H1F, FMI is computed from words 12 and 13
                    ' and shows "---" when it comes out 0, and SPN is word 14; otherwise both show
                    ' "---".
                    EventRecord(TempNum).EventFMI = IIf((Val(CType(InData((StatusNum) + 12) << (16 + (InData((StatusNum) + 13) And 15)), UInt16)) = 0), "---", Val(CType(InData((StatusNum) + 12) << (16 + (InData((StatusNum) + 13) And 15)), UInt16)))
                    EventRecord(TempNum).EventSPN = CUInt(InData(StatusNum + 14))
                Else
                    EventRecord(TempNum).EventFMI = "---"
                    EventRecord(TempNum).EventSPN = "---"
                End If

                TempNum += 1

            Next
            ProgressBar.Value = 95
            ' Below 200 records the whole array is reversed. At 200 or more with a non-zero
            ' current index c, the ranges [0, c) and [c, EventNum) are reversed separately: for
            ' 200 records and c = 3, the order becomes 2, 1, 0, 199, 198 … 3.
            If EventNum < EventRecord_Lenth Then
                Array.Reverse(EventRecord)
            Else
                If EventCurtom = 0 Then
                    Array.Reverse(EventRecord)
                Else
                    Array.Reverse(EventRecord, 0, EventCurtom)
                    Array.Reverse(EventRecord, EventCurtom, EventNum - EventCurtom)
                End If
            End If
            Return True
        Catch ex As Exception
            Return False
        Finally
            ' ErrorRead acts as a one-shot selector: it is cleared after every read, so the next
            ' call uses base 10000 unless the caller sets it again.
            ErrorRead = False
            RaiseEvent ReadOverEvent()
        End Try
    End Function

    ''' <summary>
    ''' Resets the two header registers that ReadEventlog reads by writing 0 with function 6;
    ''' DataLeng 0 is the value sent. Stops at the first failed write. ErrorRead is cleared before
    ''' any write, so it is consumed even when the clear fails.
    ''' </summary>
    Public Function ClearEvent() As Boolean
        ' The fault log page sets ErrorRead for its clear, as for its read.
        Dim EventStartAddr As UInt16 = If(ErrorRead, 40000, 10000)
        ErrorRead = False
        If Not ReadWriteData(ModAddr, &H6, EventStartAddr, 0, 0, -1, 100) Then Return False
        If Not ReadWriteData(ModAddr, &H6, EventStartAddr + 1, 0, 0, -1, 100) Then Return False
        RaiseEvent Clear_Event()
        Return True
    End Function

    ''' <summary>
    ''' Reads one register at Addr_Config_Module + 3 into ContrPassword. A match with SoftPassword
    ''' counts as correct without a prompt; otherwise the InPW dialog decides, with OK meaning 密码正确
    ''' and any other result 密码错误. The Using block disposes the dialog on either return.
    ''' </summary>
    Public Function ReadModulePassword() As ReadPWResult
        If Not ReadWriteData(ModAddr, &H3, Addr_Config_Module + 3, 1, 0, -1, 100) Then
            Return ReadPWResult.通讯失败
        End If

        ContrPassword = InData(0)

        If ContrPassword <> SoftPassword Then
            Using InputPassword As New InPW
                If InputPassword.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Return ReadPWResult.密码正确
                Else
                    Return ReadPWResult.密码错误
                End If
            End Using
        Else
            Return ReadPWResult.密码正确
        End If
    End Function

    ''' <summary>
    ''' Same flow as ReadModulePassword, for the register at Addr_Config_Module + 10 and the lock
    ''' password pair; the dialog's Tag is set to 65535 before it is shown.
    ''' </summary>
    Public Function ReadLockPassword() As ReadPWResult
        If Not ReadWriteData(ModAddr, &H3, Addr_Config_Module + 10, 1, 0, -1, 100) Then
            Return ReadPWResult.通讯失败
        End If
        ContrLockPassword = InData(0)
        If ContrLockPassword <> SoftLockPassword Then
            Dim InputPassword As New InPW
            InputPassword.Tag = 65535
            If InputPassword.ShowDialog = Windows.Forms.DialogResult.OK Then
                Return ReadPWResult.密码正确
            Else
                Return ReadPWResult.密码错误
            End If
        Else
            Return ReadPWResult.密码正确
        End If
    End Function

    ''' <summary>
    ''' Truncates a control's text so its weighted length stays within MaxByte, counting any
    ''' character with a code above 255 as 3 and others as 1. Text and SelectionStart are
    ''' late-bound, so sender must expose both. Example with MaxByte 20: six wide characters (18)
    ''' followed by "abc" reach 20 at "b", so "c" is dropped; a seventh wide character would reach
    ''' 21 and be dropped instead. The caret position is restored afterwards.
    ''' </summary>
    Public Sub ChkTxtMaxByte(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20)
        Dim sTextLen As Integer = 0
        Dim TextStr As String = sender.Text
        Dim LastStartSel As Integer = sender.SelectionStart
        Dim i As UInt16
        Dim strLen As UInt16 = TextStr.Length

        For i = 1 To strLen
            If AscW(Mid(TextStr, i, 1)) > 255 Then
                sTextLen += 3
            Else
                sTextLen += 1
            End If
            If sTextLen = MaxByte Then
                sender.Text = Mid(TextStr, 1, i)
                sender.SelectionStart = LastStartSel
                Exit For
            ElseIf sTextLen > MaxByte Then
                sender.Text = Mid(TextStr, 1, i - 1)
                sender.SelectionStart = LastStartSel
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' String version of the same truncation, except that wide characters count 2 here. Example
    ''' with MaxByte 5: "ab中文" counts 1, 2, 4, 6, so "ab中" is returned. Text already within the
    ''' limit comes back unchanged.
    ''' </summary>
    Public Function ChkTxtMaxByte(ByVal sender As String, Optional ByVal MaxByte As Integer = 20) As String
        Dim sTextLen As Integer = 0
        Dim TextStr As String = sender
        Dim i As UInt16
        Dim strLen As UInt16 = TextStr.Length
        For i = 1 To strLen
            If AscW(Mid(TextStr, i, 1)) > 255 Then
                sTextLen += 2
            Else
                sTextLen += 1
            End If
            If sTextLen = MaxByte Then
                TextStr = Mid(TextStr, 1, i)
                Return TextStr
            ElseIf sTextLen > MaxByte Then
                TextStr = Mid(TextStr, 1, i - 1)
                Return TextStr
            End If
        Next
        Return TextStr
    End Function
    ''' <summary>
    ''' Collects the decimal digits of str in order and returns them as one number, typed Object:
    ''' "A1b2-3" gives 123. Each step joins s with the next digit as a string and converts back to
    ''' Integer, so leading zeros vanish, a string without digits gives 0, and more digits than
    ''' Integer can hold raise an overflow.
    ''' </summary>
    Public Function GetsNumber(ByVal str As String)
        Dim I As Integer, dbhc As String
        Dim ilen As Integer = Len(str)
        Dim s As Integer
        For I = 1 To ilen
            dbhc = Mid(str, I, 1)
            If Asc(dbhc) <= 57 And Asc(dbhc) >= 48 Then
                s = s & Val(dbhc)
            End If
        Next
        Return s
    End Function
    ''' <summary>
    ''' Reinterprets a 16-bit unsigned register as two's complement: 32767 stays 32767, 32768
    ''' becomes -32768 and 65535 becomes -1.
    ''' </summary>
    Public Function Cint16(ByVal Data As UShort) As Short
        If Data < 32768 Then
            Return Data
        Else
            Return Data - &H10000
        End If
    End Function
    ''' <summary>
    ''' Inverse of Cint16: -1 becomes 65535, -32768 becomes 32768, and non-negative values are
    ''' unchanged.
    ''' </summary>
    Public Function Cuint16(ByVal Data As Short) As UInt16
        If Data < 0 Then
            Return Data + &H10000
        Else
            Return Data
        End If
    End Function
    ''' <summary>
    ''' Widens the dropdown so the widest item fits, adding the vertical scrollbar width when there
    ''' are more items than MaxDropDownItems. The width only ever grows from the current
    ''' DropDownWidth. If measuring fails, for instance on an item that is not a String, the widest
    ''' width found so far is still applied; the Graphics object is disposed in every case.
    ''' </summary>
    Public Sub SetCombobox_DroplistWidth(ByVal Com As ComboBox)

        Dim maxwidth As Short = Com.DropDownWidth
        Dim width As Short = 0
        Dim tempGraph As System.Drawing.Font = Com.Font
        Dim g As System.Drawing.Graphics = Com.CreateGraphics()
        Dim vertScrollBarWidth As Integer = IIf(Com.Items.Count > Com.MaxDropDownItems, SystemInformation.VerticalScrollBarWidth, 0)
        Try
            For Each s As String In Com.Items
                If s Is Nothing Then

                Else
                    Dim temppSize As SizeF = g.MeasureString(s.ToString.Trim, tempGraph)
                    width = CInt(temppSize.Width + vertScrollBarWidth)
                    If maxwidth < width Then
                        maxwidth = width
                    End If
                End If
            Next

            Com.DropDownWidth = maxwidth
        Catch ex As Exception
            Com.DropDownWidth = maxwidth
        Finally
            g.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Tests one bit of D. Only the low 4 bits of d1 count, so positions 5 and 21 both test bit 5;
    ''' for example, D = &amp;H24 with d1 = 5 gives True.
    ''' </summary>
    Public Function BitDataN(ByVal D As UInt16, ByVal d1 As UInt16) As Boolean
        Return IIf(((D >> (d1 And 15)) And &H1) = 1, True, False)
    End Function

    ''' <summary>
    ''' Shows the 开关_合 image when the selected bit is set and 开关_断 otherwise.
    ''' </summary>
    Public Sub DigitalDisplayN(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub

    ''' <summary>
    ''' LED variant: LED亮 for a set bit and Green_Ulight for a clear one.
    ''' </summary>
    Public Sub LedDisplayN1(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub

    ''' <summary>
    ''' Returns "******" for an index past the end of Str_C. The bound is checked against Str_C
    ''' only, so callers pass a non-negative Index and TW and E arrays at least as long as Str_C.
    ''' </summary>
    Public Function GetDisplayStr(ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String, ByVal Index As Integer)
        If Index > Str_C.Length - 1 Then Return "******"

        If Language = _Language.简体中文 Then
            Return Str_C(Index)
        ElseIf Language = _Language.繁体中文 Then
            Return Str_TW(Index)
        Else
            Return Str_E(Index)
        End If
    End Function

    ''' <summary>
    ''' Each byte becomes two uppercase hex digits preceded by a space, so {&amp;H1, &amp;HAB} gives
    ''' " 01 AB" with a leading space. Nothing or an empty array gives "".
    ''' </summary>
    Public Function ByteArray2HexString(ByVal data() As Byte) As String
        Dim Result As String = ""
        Dim tmp As String = ""
        If Not data Is Nothing AndAlso data.Length > 0 Then
            For Each b As Byte In data
                tmp = Hex(b)
                If tmp.Length = 1 Then
                    tmp = "0" & tmp
                End If
                Result = Result & " " & tmp
            Next
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Rebuilds the _real event text tables. Each call starts from Clone copies of the base tables,
    ''' so overrides from earlier calls do not linger. User names from Monitor_string are layered on
    ''' top, and engine-configuration overrides come last, so they win over the custom names.
    ''' ReadEventlog calls this before decoding its records.
    ''' </summary>
    Public Sub InitUserCustomStringInArray()

        ' Monitor_string is filled here, before the checks below read its fields.
        Get_Monitor_string()

        ' Working on clones keeps the base tables untouched; writing into them instead would make
        ' every later rebuild start from already customised text.
        ShutDown_C_real = ShutDown_C.Clone
        ShutDown_TW_real = ShutDown_TW.Clone
        ShutDown_E_real = ShutDown_E.Clone

        Warn_C_real = Warn_C.Clone
        Warn_TW_real = Warn_TW.Clone
        Warn_E_real = Warn_E.Clone

        Indicate_C_real = Indicate_C.Clone
        Indicate_TW_real = Indicate_TW.Clone
        Indicate_E_real = Indicate_E.Clone

        '报警灯报警内容
        If Trim(Monitor_string.传感器3字符串) <> "" Then
            ' Sensor n (3 to 10) owns four slots from 32 + 4*(n-3) and uses the first three for
            ' open, high and low, so sensor 3 fills 32 to 34 and sensor 10 fills 60 to 62. A blank
            ' or whitespace-only name leaves the base text. The same name goes into the shutdown
            ' and warning tables, with a suffix per language.
            ShutDown_C_real(32) = Monitor_string.传感器3字符串 & "开路"
            ShutDown_C_real(33) = Monitor_string.传感器3字符串 & "高"
            ShutDown_C_real(34) = Monitor_string.传感器3字符串 & "低"
            ShutDown_TW_real(32) = Monitor_string.传感器3字符串 & "開路"
            ShutDown_TW_real(33) = Monitor_string.传感器3字符串 & "高"
            ShutDown_TW_real(34) = Monitor_string.传感器3字符串 & "低"
            ShutDown_E_real(32) = Monitor_string.传感器3字符串 & "Open"
            ShutDown_E_real(33) = Monitor_string.传感器3字符串 & "High"
            ShutDown_E_real(34) = Monitor_string.传感器3字符串 & "Low"
            Warn_C_real(32) = Monitor_string.传感器3字符串 & "开路"
            Warn_C_real(33) = Monitor_string.传感器3字符串 & "高"
            Warn_C_real(34) = Monitor_string.传感器3字符串 & "低"
            Warn_TW_real(32) = Monitor_string.传感器3字符串 & "開路"
            Warn_TW_real(33) = Monitor_string.传感器3字符串 & "高"
            Warn_TW_real(34) = Monitor_string.传感器3字符串 & "低"
            Warn_E_real(32) = Monitor_string.传感器3字符串 & "Open"
            Warn_E_real(33) = Monitor_string.传感器3字符串 & "High"
            Warn_E_real(34) = Monitor_string.传感器3字符串 & "Low"
        End If

        If Trim(Monitor_string.传感器4字符串) <> "" Then
            ShutDown_C_real(36) = Monitor_string.传感器4字符串 & "开路"
            ShutDown_C_real(37) = Monitor_string.传感器4字符串 & "高"
            ShutDown_C_real(38) = Monitor_string.传感器4字符串 & "低"
            ShutDown_TW_real(36) = Monitor_string.传感器4字符串 & "開路"
            ShutDown_TW_real(37) = Monitor_string.传感器4字符串 & "高"
            ShutDown_TW_real(38) = Monitor_string.传感器4字符串 & "低"
            ShutDown_E_real(36) = Monitor_string.传感器4字符串 & "Open"
            ShutDown_E_real(37) = Monitor_string.传感器4字符串 & "High"
            ShutDown_E_real(38) = Monitor_string.传感器4字符串 & "Low"
            Warn_C_real(36) = Monitor_string.传感器4字符串 & "开路"
            Warn_C_real(37) = Monitor_string.传感器4字符串 & "高"
            Warn_C_real(38) = Monitor_string.传感器4字符串 & "低"
            Warn_TW_real(36) = Monitor_string.传感器4字符串 & "開路"
            Warn_TW_real(37) = Monitor_string.传感器4字符串 & "高"
            Warn_TW_real(38) = Monitor_string.传感器4字符串 & "低"
            Warn_E_real(36) = Monitor_string.传感器4字符串 & "Open"
            Warn_E_real(37) = Monitor_string.传感器4字符串 & "High"
            Warn_E_real(38) = Monitor_string.传感器4字符串 & "Low"
        End If
        If Trim(Monitor_string.传感器5字符串) <> "" Then
            ShutDown_C_real(40) = Monitor_string.传感器5字符串 & "开路"
            ShutDown_C_real(41) = Monitor_string.传感器5字符串 & "高"
            ShutDown_C_real(42) = Monitor_string.传感器5字符串 & "低"
            ShutDown_TW_real(40) = Monitor_string.传感器5字符串 & "開路"
            ShutDown_TW_real(41) = Monitor_string.传感器5字符串 & "高"
            ShutDown_TW_real(42) = Monitor_string.传感器5字符串 & "低"
            ShutDown_E_real(40) = Monitor_string.传感器5字符串 & "Open"
            ShutDown_E_real(41) = Monitor_string.传感器5字符串 & "High"
            ShutDown_E_real(42) = Monitor_string.传感器5字符串 & "Low"
            Warn_C_real(40) = Monitor_string.传感器5字符串 & "开路"
            Warn_C_real(41) = Monitor_string.传感器5字符串 & "高"
            Warn_C_real(42) = Monitor_string.传感器5字符串 & "低"
            Warn_TW_real(40) = Monitor_string.传感器5字符串 & "開路"
            Warn_TW_real(41) = Monitor_string.传感器5字符串 & "高"
            Warn_TW_real(42) = Monitor_string.传感器5字符串 & "低"
            Warn_E_real(40) = Monitor_string.传感器5字符串 & "Open"
            Warn_E_real(41) = Monitor_string.传感器5字符串 & "High"
            Warn_E_real(42) = Monitor_string.传感器5字符串 & "Low"
        End If
        If Trim(Monitor_string.传感器6字符串) <> "" Then
            ShutDown_C_real(44) = Monitor_string.传感器6字符串 & "开路"
            ShutDown_C_real(45) = Monitor_string.传感器6字符串 & "高"
            ShutDown_C_real(46) = Monitor_string.传感器6字符串 & "低"
            ShutDown_TW_real(44) = Monitor_string.传感器6字符串 & "開路"
            ShutDown_TW_real(45) = Monitor_string.传感器6字符串 & "高"
            ShutDown_TW_real(46) = Monitor_string.传感器6字符串 & "低"
            ShutDown_E_real(44) = Monitor_string.传感器6字符串 & "Open"
            ShutDown_E_real(45) = Monitor_string.传感器6字符串 & "High"
            ShutDown_E_real(46) = Monitor_string.传感器6字符串 & "Low"
            Warn_C_real(44) = Monitor_string.传感器6字符串 & "开路"
            Warn_C_real(45) = Monitor_string.传感器6字符串 & "高"
            Warn_C_real(46) = Monitor_string.传感器6字符串 & "低"
            Warn_TW_real(44) = Monitor_string.传感器6字符串 & "開路"
            Warn_TW_real(45) = Monitor_string.传感器6字符串 & "高"
            Warn_TW_real(46) = Monitor_string.传感器6字符串 & "低"
            Warn_E_real(44) = Monitor_string.传感器6字符串 & "Open"
            Warn_E_real(45) = Monitor_string.传感器6字符串 & "High"
            Warn_E_real(46) = Monitor_string.传感器6字符串 & "Low"
        End If
        If Trim(Monitor_string.传感器7字符串) <> "" Then
            ShutDown_C_real(48) = Monitor_string.传感器7字符串 & "开路"
            ShutDown_C_real(49) = Monitor_string.传感器7字符串 & "高"
            ShutDown_C_real(50) = Monitor_string.传感器7字符串 & "低"
            ShutDown_TW_real(48) = Monitor_string.传感器7字符串 & "開路"
            ShutDown_TW_real(49) = Monitor_string.传感器7字符串 & "高"
            ShutDown_TW_real(50) = Monitor_string.传感器7字符串 & "低"
            ShutDown_E_real(48) = Monitor_string.传感器7字符串 & "Open"
            ShutDown_E_real(49) = Monitor_string.传感器7字符串 & "High"
            ShutDown_E_real(50) = Monitor_string.传感器7字符串 & "Low"
            Warn_C_real(48) = Monitor_string.传感器7字符串 & "开路"
            Warn_C_real(49) = Monitor_string.传感器7字符串 & "高"
            Warn_C_real(50) = Monitor_string.传感器7字符串 & "低"
            Warn_TW_real(48) = Monitor_string.传感器7字符串 & "開路"
            Warn_TW_real(49) = Monitor_string.传感器7字符串 & "高"
            Warn_TW_real(50) = Monitor_string.传感器7字符串 & "低"
            Warn_E_real(48) = Monitor_string.传感器7字符串 & "Open"
            Warn_E_real(49) = Monitor_string.传感器7字符串 & "High"
            Warn_E_real(50) = Monitor_string.传感器7字符串 & "Low"
        End If
        If Trim(Monitor_string.传感器8字符串) <> "" Then
            ShutDown_C_real(52) = Monitor_string.传感器8字符串 & "开路"
            ShutDown_C_real(53) = Monitor_string.传感器8字符串 & "高"
            ShutDown_C_real(54) = Monitor_string.传感器8字符串 & "低"
            ShutDown_TW_real(52) = Monitor_string.传感器8字符串 & "開路"
            ShutDown_TW_real(53) = Monitor_string.传感器8字符串 & "高"
            ShutDown_TW_real(54) = Monitor_string.传感器8字符串 & "低"
            ShutDown_E_real(52) = Monitor_string.传感器8字符串 & "Open"
            ShutDown_E_real(53) = Monitor_string.传感器8字符串 & "High"
            ShutDown_E_real(54) = Monitor_string.传感器8字符串 & "Low"
            Warn_C_real(52) = Monitor_string.传感器8字符串 & "开路"
            Warn_C_real(53) = Monitor_string.传感器8字符串 & "高"
            Warn_C_real(54) = Monitor_string.传感器8字符串 & "低"
            Warn_TW_real(52) = Monitor_string.传感器8字符串 & "開路"
            Warn_TW_real(53) = Monitor_string.传感器8字符串 & "高"
            Warn_TW_real(54) = Monitor_string.传感器8字符串 & "低"
            Warn_E_real(52) = Monitor_string.传感器8字符串 & "Open"
            Warn_E_real(53) = Monitor_string.传感器8字符串 & "High"
            Warn_E_real(54) = Monitor_string.传感器8字符串 & "Low"
        End If
        If Trim(Monitor_string.传感器9字符串) <> "" Then
            ShutDown_C_real(56) = Monitor_string.传感器9字符串 & "开路"
            ShutDown_C_real(57) = Monitor_string.传感器9字符串 & "高"
            ShutDown_C_real(58) = Monitor_string.传感器9字符串 & "低"
            ShutDown_TW_real(56) = Monitor_string.传感器9字符串 & "開路"
            ShutDown_TW_real(57) = Monitor_string.传感器9字符串 & "高"
            ShutDown_TW_real(58) = Monitor_string.传感器9字符串 & "低"
            ShutDown_E_real(56) = Monitor_string.传感器9字符串 & "Open"
            ShutDown_E_real(57) = Monitor_string.传感器9字符串 & "High"
            ShutDown_E_real(58) = Monitor_string.传感器9字符串 & "Low"
            Warn_C_real(56) = Monitor_string.传感器9字符串 & "开路"
            Warn_C_real(57) = Monitor_string.传感器9字符串 & "高"
            Warn_C_real(58) = Monitor_string.传感器9字符串 & "低"
            Warn_TW_real(56) = Monitor_string.传感器9字符串 & "開路"
            Warn_TW_real(57) = Monitor_string.传感器9字符串 & "高"
            Warn_TW_real(58) = Monitor_string.传感器9字符串 & "低"
            Warn_E_real(56) = Monitor_string.传感器9字符串 & "Open"
            Warn_E_real(57) = Monitor_string.传感器9字符串 & "High"
            Warn_E_real(58) = Monitor_string.传感器9字符串 & "Low"
        End If
        If Trim(Monitor_string.传感器10字符串) <> "" Then
            ShutDown_C_real(60) = Monitor_string.传感器10字符串 & "开路"
            ShutDown_C_real(61) = Monitor_string.传感器10字符串 & "高"
            ShutDown_C_real(62) = Monitor_string.传感器10字符串 & "低"
            ShutDown_TW_real(60) = Monitor_string.传感器10字符串 & "開路"
            ShutDown_TW_real(61) = Monitor_string.传感器10字符串 & "高"
            ShutDown_TW_real(62) = Monitor_string.传感器10字符串 & "低"
            ShutDown_E_real(60) = Monitor_string.传感器10字符串 & "Open"
            ShutDown_E_real(61) = Monitor_string.传感器10字符串 & "High"
            ShutDown_E_real(62) = Monitor_string.传感器10字符串 & "Low"
            Warn_C_real(60) = Monitor_string.传感器10字符串 & "开路"
            Warn_C_real(61) = Monitor_string.传感器10字符串 & "高"
            Warn_C_real(62) = Monitor_string.传感器10字符串 & "低"
            Warn_TW_real(60) = Monitor_string.传感器10字符串 & "開路"
            Warn_TW_real(61) = Monitor_string.传感器10字符串 & "高"
            Warn_TW_real(62) = Monitor_string.传感器10字符串 & "低"
            Warn_E_real(60) = Monitor_string.传感器10字符串 & "Open"
            Warn_E_real(61) = Monitor_string.传感器10字符串 & "High"
            Warn_E_real(62) = Monitor_string.传感器10字符串 & "Low"
        End If

        If Trim(Monitor_string.开关量输入口1显示字符串) <> "" Then
            ' Switch input k (1 to 10) uses slot 63 + k in the shutdown and warning tables and 31
            ' + k in the indicator tables; the custom name is used as it is, without a suffix, in
            ' all three languages.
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
        If Trim(Monitor_string.开关量输入口6显示字符串) <> "" Then
            ShutDown_C_real(69) = Monitor_string.开关量输入口6显示字符串
            ShutDown_TW_real(69) = Monitor_string.开关量输入口6显示字符串
            ShutDown_E_real(69) = Monitor_string.开关量输入口6显示字符串
            Warn_C_real(69) = Monitor_string.开关量输入口6显示字符串
            Warn_TW_real(69) = Monitor_string.开关量输入口6显示字符串
            Warn_E_real(69) = Monitor_string.开关量输入口6显示字符串
            Indicate_C_real(37) = Monitor_string.开关量输入口6显示字符串
            Indicate_TW_real(37) = Monitor_string.开关量输入口6显示字符串
            Indicate_E_real(37) = Monitor_string.开关量输入口6显示字符串

        End If
        If Trim(Monitor_string.开关量输入口7显示字符串) <> "" Then
            ShutDown_C_real(70) = Monitor_string.开关量输入口7显示字符串
            ShutDown_TW_real(70) = Monitor_string.开关量输入口7显示字符串
            ShutDown_E_real(70) = Monitor_string.开关量输入口7显示字符串
            Warn_C_real(70) = Monitor_string.开关量输入口7显示字符串
            Warn_TW_real(70) = Monitor_string.开关量输入口7显示字符串
            Warn_E_real(70) = Monitor_string.开关量输入口7显示字符串
            Indicate_C_real(38) = Monitor_string.开关量输入口7显示字符串
            Indicate_TW_real(38) = Monitor_string.开关量输入口7显示字符串
            Indicate_E_real(38) = Monitor_string.开关量输入口7显示字符串

        End If
        If Trim(Monitor_string.开关量输入口8显示字符串) <> "" Then
            ShutDown_C_real(71) = Monitor_string.开关量输入口8显示字符串
            ShutDown_TW_real(71) = Monitor_string.开关量输入口8显示字符串
            ShutDown_E_real(71) = Monitor_string.开关量输入口8显示字符串
            Warn_C_real(71) = Monitor_string.开关量输入口8显示字符串
            Warn_TW_real(71) = Monitor_string.开关量输入口8显示字符串
            Warn_E_real(71) = Monitor_string.开关量输入口8显示字符串
            Indicate_C_real(39) = Monitor_string.开关量输入口8显示字符串
            Indicate_TW_real(39) = Monitor_string.开关量输入口8显示字符串
            Indicate_E_real(39) = Monitor_string.开关量输入口8显示字符串

        End If
        If Trim(Monitor_string.开关量输入口9显示字符串) <> "" Then
            ShutDown_C_real(72) = Monitor_string.开关量输入口9显示字符串
            ShutDown_TW_real(72) = Monitor_string.开关量输入口9显示字符串
            ShutDown_E_real(72) = Monitor_string.开关量输入口9显示字符串
            Warn_C_real(72) = Monitor_string.开关量输入口9显示字符串
            Warn_TW_real(72) = Monitor_string.开关量输入口9显示字符串
            Warn_E_real(72) = Monitor_string.开关量输入口9显示字符串
            Indicate_C_real(40) = Monitor_string.开关量输入口9显示字符串
            Indicate_TW_real(40) = Monitor_string.开关量输入口9显示字符串
            Indicate_E_real(40) = Monitor_string.开关量输入口9显示字符串

        End If
        If Trim(Monitor_string.开关量输入口10显示字符串) <> "" Then
            ShutDown_C_real(73) = Monitor_string.开关量输入口10显示字符串
            ShutDown_TW_real(73) = Monitor_string.开关量输入口10显示字符串
            ShutDown_E_real(73) = Monitor_string.开关量输入口10显示字符串
            Warn_C_real(73) = Monitor_string.开关量输入口10显示字符串
            Warn_TW_real(73) = Monitor_string.开关量输入口10显示字符串
            Warn_E_real(73) = Monitor_string.开关量输入口10显示字符串
            Indicate_C_real(41) = Monitor_string.开关量输入口10显示字符串
            Indicate_TW_real(41) = Monitor_string.开关量输入口10显示字符串
            Indicate_E_real(41) = Monitor_string.开关量输入口10显示字符串

        End If

        If Trim(Monitor_string.AIN8传感器1字符串) <> "" Then
            ' AIN8 sensor n (1 to 8) fills 112 + 4*(n-1) to 114 + 4*(n-1), following the same
            ' open, high and low pattern.
            ShutDown_C_real(112) = Monitor_string.AIN8传感器1字符串 & "开路"
            ShutDown_C_real(113) = Monitor_string.AIN8传感器1字符串 & "高"
            ShutDown_C_real(114) = Monitor_string.AIN8传感器1字符串 & "低"
            ShutDown_TW_real(112) = Monitor_string.AIN8传感器1字符串 & "開路"
            ShutDown_TW_real(113) = Monitor_string.AIN8传感器1字符串 & "高"
            ShutDown_TW_real(114) = Monitor_string.AIN8传感器1字符串 & "低"
            ShutDown_E_real(112) = Monitor_string.AIN8传感器1字符串 & "Open"
            ShutDown_E_real(113) = Monitor_string.AIN8传感器1字符串 & "High"
            ShutDown_E_real(114) = Monitor_string.AIN8传感器1字符串 & "Low"
            Warn_C_real(112) = Monitor_string.AIN8传感器1字符串 & "开路"
            Warn_C_real(113) = Monitor_string.AIN8传感器1字符串 & "高"
            Warn_C_real(114) = Monitor_string.AIN8传感器1字符串 & "低"
            Warn_TW_real(112) = Monitor_string.AIN8传感器1字符串 & "開路"
            Warn_TW_real(113) = Monitor_string.AIN8传感器1字符串 & "高"
            Warn_TW_real(114) = Monitor_string.AIN8传感器1字符串 & "低"
            Warn_E_real(112) = Monitor_string.AIN8传感器1字符串 & "Open"
            Warn_E_real(113) = Monitor_string.AIN8传感器1字符串 & "High"
            Warn_E_real(114) = Monitor_string.AIN8传感器1字符串 & "Low"
        End If

        If Trim(Monitor_string.AIN8传感器2字符串) <> "" Then
            ShutDown_C_real(116) = Monitor_string.AIN8传感器2字符串 & "开路"
            ShutDown_C_real(117) = Monitor_string.AIN8传感器2字符串 & "高"
            ShutDown_C_real(118) = Monitor_string.AIN8传感器2字符串 & "低"
            ShutDown_TW_real(116) = Monitor_string.AIN8传感器2字符串 & "開路"
            ShutDown_TW_real(117) = Monitor_string.AIN8传感器2字符串 & "高"
            ShutDown_TW_real(118) = Monitor_string.AIN8传感器2字符串 & "低"
            ShutDown_E_real(116) = Monitor_string.AIN8传感器2字符串 & "Open"
            ShutDown_E_real(117) = Monitor_string.AIN8传感器2字符串 & "High"
            ShutDown_E_real(118) = Monitor_string.AIN8传感器2字符串 & "Low"
            Warn_C_real(116) = Monitor_string.AIN8传感器2字符串 & "开路"
            Warn_C_real(117) = Monitor_string.AIN8传感器2字符串 & "高"
            Warn_C_real(118) = Monitor_string.AIN8传感器2字符串 & "低"
            Warn_TW_real(116) = Monitor_string.AIN8传感器2字符串 & "開路"
            Warn_TW_real(117) = Monitor_string.AIN8传感器2字符串 & "高"
            Warn_TW_real(118) = Monitor_string.AIN8传感器2字符串 & "低"
            Warn_E_real(116) = Monitor_string.AIN8传感器2字符串 & "Open"
            Warn_E_real(117) = Monitor_string.AIN8传感器2字符串 & "High"
            Warn_E_real(118) = Monitor_string.AIN8传感器2字符串 & "Low"
        End If

        If Trim(Monitor_string.AIN8传感器3字符串) <> "" Then
            ShutDown_C_real(120) = Monitor_string.AIN8传感器3字符串 & "开路"
            ShutDown_C_real(121) = Monitor_string.AIN8传感器3字符串 & "高"
            ShutDown_C_real(122) = Monitor_string.AIN8传感器3字符串 & "低"
            ShutDown_TW_real(120) = Monitor_string.AIN8传感器3字符串 & "開路"
            ShutDown_TW_real(121) = Monitor_string.AIN8传感器3字符串 & "高"
            ShutDown_TW_real(122) = Monitor_string.AIN8传感器3字符串 & "低"
            ShutDown_E_real(120) = Monitor_string.AIN8传感器3字符串 & "Open"
            ShutDown_E_real(121) = Monitor_string.AIN8传感器3字符串 & "High"
            ShutDown_E_real(122) = Monitor_string.AIN8传感器3字符串 & "Low"
            Warn_C_real(120) = Monitor_string.AIN8传感器3字符串 & "开路"
            Warn_C_real(121) = Monitor_string.AIN8传感器3字符串 & "高"
            Warn_C_real(122) = Monitor_string.AIN8传感器3字符串 & "低"
            Warn_TW_real(120) = Monitor_string.AIN8传感器3字符串 & "開路"
            Warn_TW_real(121) = Monitor_string.AIN8传感器3字符串 & "高"
            Warn_TW_real(122) = Monitor_string.AIN8传感器3字符串 & "低"
            Warn_E_real(120) = Monitor_string.AIN8传感器3字符串 & "Open"
            Warn_E_real(121) = Monitor_string.AIN8传感器3字符串 & "High"
            Warn_E_real(122) = Monitor_string.AIN8传感器3字符串 & "Low"
        End If

        If Trim(Monitor_string.AIN8传感器4字符串) <> "" Then
            ShutDown_C_real(124) = Monitor_string.AIN8传感器4字符串 & "开路"
            ShutDown_C_real(125) = Monitor_string.AIN8传感器4字符串 & "高"
            ShutDown_C_real(126) = Monitor_string.AIN8传感器4字符串 & "低"
            ShutDown_TW_real(124) = Monitor_string.AIN8传感器4字符串 & "開路"
            ShutDown_TW_real(125) = Monitor_string.AIN8传感器4字符串 & "高"
            ShutDown_TW_real(126) = Monitor_string.AIN8传感器4字符串 & "低"
            ShutDown_E_real(124) = Monitor_string.AIN8传感器4字符串 & "Open"
            ShutDown_E_real(125) = Monitor_string.AIN8传感器4字符串 & "High"
            ShutDown_E_real(126) = Monitor_string.AIN8传感器4字符串 & "Low"
            Warn_C_real(124) = Monitor_string.AIN8传感器4字符串 & "开路"
            Warn_C_real(125) = Monitor_string.AIN8传感器4字符串 & "高"
            Warn_C_real(126) = Monitor_string.AIN8传感器4字符串 & "低"
            Warn_TW_real(124) = Monitor_string.AIN8传感器4字符串 & "開路"
            Warn_TW_real(125) = Monitor_string.AIN8传感器4字符串 & "高"
            Warn_TW_real(126) = Monitor_string.AIN8传感器4字符串 & "低"
            Warn_E_real(124) = Monitor_string.AIN8传感器4字符串 & "Open"
            Warn_E_real(125) = Monitor_string.AIN8传感器4字符串 & "High"
            Warn_E_real(126) = Monitor_string.AIN8传感器4字符串 & "Low"
        End If

        If Trim(Monitor_string.AIN8传感器5字符串) <> "" Then
            ShutDown_C_real(128) = Monitor_string.AIN8传感器5字符串 & "开路"
            ShutDown_C_real(129) = Monitor_string.AIN8传感器5字符串 & "高"
            ShutDown_C_real(130) = Monitor_string.AIN8传感器5字符串 & "低"
            ShutDown_TW_real(128) = Monitor_string.AIN8传感器5字符串 & "開路"
            ShutDown_TW_real(129) = Monitor_string.AIN8传感器5字符串 & "高"
            ShutDown_TW_real(130) = Monitor_string.AIN8传感器5字符串 & "低"
            ShutDown_E_real(128) = Monitor_string.AIN8传感器5字符串 & "Open"
            ShutDown_E_real(129) = Monitor_string.AIN8传感器5字符串 & "High"
            ShutDown_E_real(130) = Monitor_string.AIN8传感器5字符串 & "Low"
            Warn_C_real(128) = Monitor_string.AIN8传感器5字符串 & "开路"
            Warn_C_real(129) = Monitor_string.AIN8传感器5字符串 & "高"
            Warn_C_real(130) = Monitor_string.AIN8传感器5字符串 & "低"
            Warn_TW_real(128) = Monitor_string.AIN8传感器5字符串 & "開路"
            Warn_TW_real(129) = Monitor_string.AIN8传感器5字符串 & "高"
            Warn_TW_real(130) = Monitor_string.AIN8传感器5字符串 & "低"
            Warn_E_real(128) = Monitor_string.AIN8传感器5字符串 & "Open"
            Warn_E_real(129) = Monitor_string.AIN8传感器5字符串 & "High"
            Warn_E_real(130) = Monitor_string.AIN8传感器5字符串 & "Low"
        End If

        If Trim(Monitor_string.AIN8传感器6字符串) <> "" Then
            ShutDown_C_real(132) = Monitor_string.AIN8传感器6字符串 & "开路"
            ShutDown_C_real(133) = Monitor_string.AIN8传感器6字符串 & "高"
            ShutDown_C_real(134) = Monitor_string.AIN8传感器6字符串 & "低"
            ShutDown_TW_real(132) = Monitor_string.AIN8传感器6字符串 & "開路"
            ShutDown_TW_real(133) = Monitor_string.AIN8传感器6字符串 & "高"
            ShutDown_TW_real(134) = Monitor_string.AIN8传感器6字符串 & "低"
            ShutDown_E_real(132) = Monitor_string.AIN8传感器6字符串 & "Open"
            ShutDown_E_real(133) = Monitor_string.AIN8传感器6字符串 & "High"
            ShutDown_E_real(134) = Monitor_string.AIN8传感器6字符串 & "Low"
            Warn_C_real(132) = Monitor_string.AIN8传感器6字符串 & "开路"
            Warn_C_real(133) = Monitor_string.AIN8传感器6字符串 & "高"
            Warn_C_real(134) = Monitor_string.AIN8传感器6字符串 & "低"
            Warn_TW_real(132) = Monitor_string.AIN8传感器6字符串 & "開路"
            Warn_TW_real(133) = Monitor_string.AIN8传感器6字符串 & "高"
            Warn_TW_real(134) = Monitor_string.AIN8传感器6字符串 & "低"
            Warn_E_real(132) = Monitor_string.AIN8传感器6字符串 & "Open"
            Warn_E_real(133) = Monitor_string.AIN8传感器6字符串 & "High"
            Warn_E_real(134) = Monitor_string.AIN8传感器6字符串 & "Low"
        End If

        If Trim(Monitor_string.AIN8传感器7字符串) <> "" Then
            ShutDown_C_real(136) = Monitor_string.AIN8传感器7字符串 & "开路"
            ShutDown_C_real(137) = Monitor_string.AIN8传感器7字符串 & "高"
            ShutDown_C_real(138) = Monitor_string.AIN8传感器7字符串 & "低"
            ShutDown_TW_real(136) = Monitor_string.AIN8传感器7字符串 & "開路"
            ShutDown_TW_real(137) = Monitor_string.AIN8传感器7字符串 & "高"
            ShutDown_TW_real(138) = Monitor_string.AIN8传感器7字符串 & "低"
            ShutDown_E_real(136) = Monitor_string.AIN8传感器7字符串 & "Open"
            ShutDown_E_real(137) = Monitor_string.AIN8传感器7字符串 & "High"
            ShutDown_E_real(138) = Monitor_string.AIN8传感器7字符串 & "Low"
            Warn_C_real(136) = Monitor_string.AIN8传感器7字符串 & "开路"
            Warn_C_real(137) = Monitor_string.AIN8传感器7字符串 & "高"
            Warn_C_real(138) = Monitor_string.AIN8传感器7字符串 & "低"
            Warn_TW_real(136) = Monitor_string.AIN8传感器7字符串 & "開路"
            Warn_TW_real(137) = Monitor_string.AIN8传感器7字符串 & "高"
            Warn_TW_real(138) = Monitor_string.AIN8传感器7字符串 & "低"
            Warn_E_real(136) = Monitor_string.AIN8传感器7字符串 & "Open"
            Warn_E_real(137) = Monitor_string.AIN8传感器7字符串 & "High"
            Warn_E_real(138) = Monitor_string.AIN8传感器7字符串 & "Low"
        End If

        If Trim(Monitor_string.AIN8传感器8字符串) <> "" Then
            ShutDown_C_real(140) = Monitor_string.AIN8传感器8字符串 & "开路"
            ShutDown_C_real(141) = Monitor_string.AIN8传感器8字符串 & "高"
            ShutDown_C_real(142) = Monitor_string.AIN8传感器8字符串 & "低"
            ShutDown_TW_real(140) = Monitor_string.AIN8传感器8字符串 & "開路"
            ShutDown_TW_real(141) = Monitor_string.AIN8传感器8字符串 & "高"
            ShutDown_TW_real(142) = Monitor_string.AIN8传感器8字符串 & "低"
            ShutDown_E_real(140) = Monitor_string.AIN8传感器8字符串 & "Open"
            ShutDown_E_real(141) = Monitor_string.AIN8传感器8字符串 & "High"
            ShutDown_E_real(142) = Monitor_string.AIN8传感器8字符串 & "Low"
            Warn_C_real(140) = Monitor_string.AIN8传感器8字符串 & "开路"
            Warn_C_real(141) = Monitor_string.AIN8传感器8字符串 & "高"
            Warn_C_real(142) = Monitor_string.AIN8传感器8字符串 & "低"
            Warn_TW_real(140) = Monitor_string.AIN8传感器8字符串 & "開路"
            Warn_TW_real(141) = Monitor_string.AIN8传感器8字符串 & "高"
            Warn_TW_real(142) = Monitor_string.AIN8传感器8字符串 & "低"
            Warn_E_real(140) = Monitor_string.AIN8传感器8字符串 & "Open"
            Warn_E_real(141) = Monitor_string.AIN8传感器8字符串 & "High"
            Warn_E_real(142) = Monitor_string.AIN8传感器8字符串 & "Low"
        End If

        If Trim(Monitor_string.AIN8_2传感器1字符串) <> "" Then
            ' AIN8_2 sensor n (1 to 8) continues the pattern from 144 + 4*(n-1).
            ShutDown_C_real(144) = Monitor_string.AIN8_2传感器1字符串 & "开路"
            ShutDown_C_real(145) = Monitor_string.AIN8_2传感器1字符串 & "高"
            ShutDown_C_real(146) = Monitor_string.AIN8_2传感器1字符串 & "低"
            ShutDown_TW_real(144) = Monitor_string.AIN8_2传感器1字符串 & "開路"
            ShutDown_TW_real(145) = Monitor_string.AIN8_2传感器1字符串 & "高"
            ShutDown_TW_real(146) = Monitor_string.AIN8_2传感器1字符串 & "低"
            ShutDown_E_real(144) = Monitor_string.AIN8_2传感器1字符串 & "Open"
            ShutDown_E_real(145) = Monitor_string.AIN8_2传感器1字符串 & "High"
            ShutDown_E_real(146) = Monitor_string.AIN8_2传感器1字符串 & "Low"
            Warn_C_real(144) = Monitor_string.AIN8_2传感器1字符串 & "开路"
            Warn_C_real(145) = Monitor_string.AIN8_2传感器1字符串 & "高"
            Warn_C_real(146) = Monitor_string.AIN8_2传感器1字符串 & "低"
            Warn_TW_real(144) = Monitor_string.AIN8_2传感器1字符串 & "開路"
            Warn_TW_real(145) = Monitor_string.AIN8_2传感器1字符串 & "高"
            Warn_TW_real(146) = Monitor_string.AIN8_2传感器1字符串 & "低"
            Warn_E_real(144) = Monitor_string.AIN8_2传感器1字符串 & "Open"
            Warn_E_real(145) = Monitor_string.AIN8_2传感器1字符串 & "High"
            Warn_E_real(146) = Monitor_string.AIN8_2传感器1字符串 & "Low"
        End If

        If Trim(Monitor_string.AIN8_2传感器2字符串) <> "" Then
            ShutDown_C_real(148) = Monitor_string.AIN8_2传感器2字符串 & "开路"
            ShutDown_C_real(149) = Monitor_string.AIN8_2传感器2字符串 & "高"
            ShutDown_C_real(150) = Monitor_string.AIN8_2传感器2字符串 & "低"
            ShutDown_TW_real(148) = Monitor_string.AIN8_2传感器2字符串 & "開路"
            ShutDown_TW_real(149) = Monitor_string.AIN8_2传感器2字符串 & "高"
            ShutDown_TW_real(150) = Monitor_string.AIN8_2传感器2字符串 & "低"
            ShutDown_E_real(148) = Monitor_string.AIN8_2传感器2字符串 & "Open"
            ShutDown_E_real(149) = Monitor_string.AIN8_2传感器2字符串 & "High"
            ShutDown_E_real(150) = Monitor_string.AIN8_2传感器2字符串 & "Low"
            Warn_C_real(148) = Monitor_string.AIN8_2传感器2字符串 & "开路"
            Warn_C_real(149) = Monitor_string.AIN8_2传感器2字符串 & "高"
            Warn_C_real(150) = Monitor_string.AIN8_2传感器2字符串 & "低"
            Warn_TW_real(148) = Monitor_string.AIN8_2传感器2字符串 & "開路"
            Warn_TW_real(149) = Monitor_string.AIN8_2传感器2字符串 & "高"
            Warn_TW_real(150) = Monitor_string.AIN8_2传感器2字符串 & "低"
            Warn_E_real(148) = Monitor_string.AIN8_2传感器2字符串 & "Open"
            Warn_E_real(149) = Monitor_string.AIN8_2传感器2字符串 & "High"
            Warn_E_real(150) = Monitor_string.AIN8_2传感器2字符串 & "Low"
        End If

        If Trim(Monitor_string.AIN8_2传感器3字符串) <> "" Then
            ShutDown_C_real(152) = Monitor_string.AIN8_2传感器3字符串 & "开路"
            ShutDown_C_real(153) = Monitor_string.AIN8_2传感器3字符串 & "高"
            ShutDown_C_real(154) = Monitor_string.AIN8_2传感器3字符串 & "低"
            ShutDown_TW_real(152) = Monitor_string.AIN8_2传感器3字符串 & "開路"
            ShutDown_TW_real(153) = Monitor_string.AIN8_2传感器3字符串 & "高"
            ShutDown_TW_real(154) = Monitor_string.AIN8_2传感器3字符串 & "低"
            ShutDown_E_real(152) = Monitor_string.AIN8_2传感器3字符串 & "Open"
            ShutDown_E_real(153) = Monitor_string.AIN8_2传感器3字符串 & "High"
            ShutDown_E_real(154) = Monitor_string.AIN8_2传感器3字符串 & "Low"
            Warn_C_real(152) = Monitor_string.AIN8_2传感器3字符串 & "开路"
            Warn_C_real(153) = Monitor_string.AIN8_2传感器3字符串 & "高"
            Warn_C_real(154) = Monitor_string.AIN8_2传感器3字符串 & "低"
            Warn_TW_real(152) = Monitor_string.AIN8_2传感器3字符串 & "開路"
            Warn_TW_real(153) = Monitor_string.AIN8_2传感器3字符串 & "高"
            Warn_TW_real(154) = Monitor_string.AIN8_2传感器3字符串 & "低"
            Warn_E_real(152) = Monitor_string.AIN8_2传感器3字符串 & "Open"
            Warn_E_real(153) = Monitor_string.AIN8_2传感器3字符串 & "High"
            Warn_E_real(154) = Monitor_string.AIN8_2传感器3字符串 & "Low"
        End If

        If Trim(Monitor_string.AIN8_2传感器4字符串) <> "" Then
            ShutDown_C_real(156) = Monitor_string.AIN8_2传感器4字符串 & "开路"
            ShutDown_C_real(157) = Monitor_string.AIN8_2传感器4字符串 & "高"
            ShutDown_C_real(158) = Monitor_string.AIN8_2传感器4字符串 & "低"
            ShutDown_TW_real(156) = Monitor_string.AIN8_2传感器4字符串 & "開路"
            ShutDown_TW_real(157) = Monitor_string.AIN8_2传感器4字符串 & "高"
            ShutDown_TW_real(158) = Monitor_string.AIN8_2传感器4字符串 & "低"
            ShutDown_E_real(156) = Monitor_string.AIN8_2传感器4字符串 & "Open"
            ShutDown_E_real(157) = Monitor_string.AIN8_2传感器4字符串 & "High"
            ShutDown_E_real(158) = Monitor_string.AIN8_2传感器4字符串 & "Low"
            Warn_C_real(156) = Monitor_string.AIN8_2传感器4字符串 & "开路"
            Warn_C_real(157) = Monitor_string.AIN8_2传感器4字符串 & "高"
            Warn_C_real(158) = Monitor_string.AIN8_2传感器4字符串 & "低"
            Warn_TW_real(156) = Monitor_string.AIN8_2传感器4字符串 & "開路"
            Warn_TW_real(157) = Monitor_string.AIN8_2传感器4字符串 & "高"
            Warn_TW_real(158) = Monitor_string.AIN8_2传感器4字符串 & "低"
            Warn_E_real(156) = Monitor_string.AIN8_2传感器4字符串 & "Open"
            Warn_E_real(157) = Monitor_string.AIN8_2传感器4字符串 & "High"
            Warn_E_real(158) = Monitor_string.AIN8_2传感器4字符串 & "Low"
        End If

        If Trim(Monitor_string.AIN8_2传感器5字符串) <> "" Then
            ShutDown_C_real(160) = Monitor_string.AIN8_2传感器5字符串 & "开路"
            ShutDown_C_real(161) = Monitor_string.AIN8_2传感器5字符串 & "高"
            ShutDown_C_real(162) = Monitor_string.AIN8_2传感器5字符串 & "低"
            ShutDown_TW_real(160) = Monitor_string.AIN8_2传感器5字符串 & "開路"
            ShutDown_TW_real(161) = Monitor_string.AIN8_2传感器5字符串 & "高"
            ShutDown_TW_real(162) = Monitor_string.AIN8_2传感器5字符串 & "低"
            ShutDown_E_real(160) = Monitor_string.AIN8_2传感器5字符串 & "Open"
            ShutDown_E_real(161) = Monitor_string.AIN8_2传感器5字符串 & "High"
            ShutDown_E_real(162) = Monitor_string.AIN8_2传感器5字符串 & "Low"
            Warn_C_real(160) = Monitor_string.AIN8_2传感器5字符串 & "开路"
            Warn_C_real(161) = Monitor_string.AIN8_2传感器5字符串 & "高"
            Warn_C_real(162) = Monitor_string.AIN8_2传感器5字符串 & "低"
            Warn_TW_real(160) = Monitor_string.AIN8_2传感器5字符串 & "開路"
            Warn_TW_real(161) = Monitor_string.AIN8_2传感器5字符串 & "高"
            Warn_TW_real(162) = Monitor_string.AIN8_2传感器5字符串 & "低"
            Warn_E_real(160) = Monitor_string.AIN8_2传感器5字符串 & "Open"
            Warn_E_real(161) = Monitor_string.AIN8_2传感器5字符串 & "High"
            Warn_E_real(162) = Monitor_string.AIN8_2传感器5字符串 & "Low"
        End If

        If Trim(Monitor_string.AIN8_2传感器6字符串) <> "" Then
            ShutDown_C_real(164) = Monitor_string.AIN8_2传感器6字符串 & "开路"
            ShutDown_C_real(165) = Monitor_string.AIN8_2传感器6字符串 & "高"
            ShutDown_C_real(166) = Monitor_string.AIN8_2传感器6字符串 & "低"
            ShutDown_TW_real(164) = Monitor_string.AIN8_2传感器6字符串 & "開路"
            ShutDown_TW_real(165) = Monitor_string.AIN8_2传感器6字符串 & "高"
            ShutDown_TW_real(166) = Monitor_string.AIN8_2传感器6字符串 & "低"
            ShutDown_E_real(164) = Monitor_string.AIN8_2传感器6字符串 & "Open"
            ShutDown_E_real(165) = Monitor_string.AIN8_2传感器6字符串 & "High"
            ShutDown_E_real(166) = Monitor_string.AIN8_2传感器6字符串 & "Low"
            Warn_C_real(164) = Monitor_string.AIN8_2传感器6字符串 & "开路"
            Warn_C_real(165) = Monitor_string.AIN8_2传感器6字符串 & "高"
            Warn_C_real(166) = Monitor_string.AIN8_2传感器6字符串 & "低"
            Warn_TW_real(164) = Monitor_string.AIN8_2传感器6字符串 & "開路"
            Warn_TW_real(165) = Monitor_string.AIN8_2传感器6字符串 & "高"
            Warn_TW_real(166) = Monitor_string.AIN8_2传感器6字符串 & "低"
            Warn_E_real(164) = Monitor_string.AIN8_2传感器6字符串 & "Open"
            Warn_E_real(165) = Monitor_string.AIN8_2传感器6字符串 & "High"
            Warn_E_real(166) = Monitor_string.AIN8_2传感器6字符串 & "Low"
        End If

        If Trim(Monitor_string.AIN8_2传感器7字符串) <> "" Then
            ShutDown_C_real(168) = Monitor_string.AIN8_2传感器7字符串 & "开路"
            ShutDown_C_real(169) = Monitor_string.AIN8_2传感器7字符串 & "高"
            ShutDown_C_real(170) = Monitor_string.AIN8_2传感器7字符串 & "低"
            ShutDown_TW_real(168) = Monitor_string.AIN8_2传感器7字符串 & "開路"
            ShutDown_TW_real(169) = Monitor_string.AIN8_2传感器7字符串 & "高"
            ShutDown_TW_real(170) = Monitor_string.AIN8_2传感器7字符串 & "低"
            ShutDown_E_real(168) = Monitor_string.AIN8_2传感器7字符串 & "Open"
            ShutDown_E_real(169) = Monitor_string.AIN8_2传感器7字符串 & "High"
            ShutDown_E_real(170) = Monitor_string.AIN8_2传感器7字符串 & "Low"
            Warn_C_real(168) = Monitor_string.AIN8_2传感器7字符串 & "开路"
            Warn_C_real(169) = Monitor_string.AIN8_2传感器7字符串 & "高"
            Warn_C_real(170) = Monitor_string.AIN8_2传感器7字符串 & "低"
            Warn_TW_real(168) = Monitor_string.AIN8_2传感器7字符串 & "開路"
            Warn_TW_real(169) = Monitor_string.AIN8_2传感器7字符串 & "高"
            Warn_TW_real(170) = Monitor_string.AIN8_2传感器7字符串 & "低"
            Warn_E_real(168) = Monitor_string.AIN8_2传感器7字符串 & "Open"
            Warn_E_real(169) = Monitor_string.AIN8_2传感器7字符串 & "High"
            Warn_E_real(170) = Monitor_string.AIN8_2传感器7字符串 & "Low"
        End If

        If Trim(Monitor_string.AIN8_2传感器8字符串) <> "" Then
            ShutDown_C_real(172) = Monitor_string.AIN8_2传感器8字符串 & "开路"
            ShutDown_C_real(173) = Monitor_string.AIN8_2传感器8字符串 & "高"
            ShutDown_C_real(174) = Monitor_string.AIN8_2传感器8字符串 & "低"
            ShutDown_TW_real(172) = Monitor_string.AIN8_2传感器8字符串 & "開路"
            ShutDown_TW_real(173) = Monitor_string.AIN8_2传感器8字符串 & "高"
            ShutDown_TW_real(174) = Monitor_string.AIN8_2传感器8字符串 & "低"
            ShutDown_E_real(172) = Monitor_string.AIN8_2传感器8字符串 & "Open"
            ShutDown_E_real(173) = Monitor_string.AIN8_2传感器8字符串 & "High"
            ShutDown_E_real(174) = Monitor_string.AIN8_2传感器8字符串 & "Low"
            Warn_C_real(172) = Monitor_string.AIN8_2传感器8字符串 & "开路"
            Warn_C_real(173) = Monitor_string.AIN8_2传感器8字符串 & "高"
            Warn_C_real(174) = Monitor_string.AIN8_2传感器8字符串 & "低"
            Warn_TW_real(172) = Monitor_string.AIN8_2传感器8字符串 & "開路"
            Warn_TW_real(173) = Monitor_string.AIN8_2传感器8字符串 & "高"
            Warn_TW_real(174) = Monitor_string.AIN8_2传感器8字符串 & "低"
            Warn_E_real(172) = Monitor_string.AIN8_2传感器8字符串 & "Open"
            Warn_E_real(173) = Monitor_string.AIN8_2传感器8字符串 & "High"
            Warn_E_real(174) = Monitor_string.AIN8_2传感器8字符串 & "Low"
        End If

        '发动机配置中的各传感器
        If BigConfig_Engine.ConfigList(0).ModValue = 0 Then '传感器作为指示灯
            ' Runs only when BigConfig_Engine.ConfigList(0).ModValue is 0. ConfigList(471) picks a
            ' sensor slot s, with 0 meaning none. For s of 1 or more, copying happens only when
            ' ConfigList(89 + (s-1)*44).ModValue is non-zero, and the texts at 24 to 26 go to 32 +
            ' (s-1)*4 onward. Example: s = 2 checks ConfigList(133) and fills 36 to 38.
            Dim sensorConfig As Integer
            sensorConfig = BigConfig_Sensor.ConfigList(471).ModValue
            If sensorConfig <> 0 Then
                If BigConfig_Sensor.ConfigList(89 + (sensorConfig - 1) * 44).ModValue <> 0 Then
                    For i As Integer = 0 To 2
                        ShutDown_C_real(32 + i + (sensorConfig - 1) * 4) = ShutDown_C_real(24 + i)
                        ShutDown_TW_real(32 + i + (sensorConfig - 1) * 4) = ShutDown_TW_real(24 + i)
                        ShutDown_E_real(32 + i + (sensorConfig - 1) * 4) = ShutDown_E_real(24 + i)
                        Warn_C_real(32 + i + (sensorConfig - 1) * 4) = Warn_C_real(24 + i)
                        Warn_TW_real(32 + i + (sensorConfig - 1) * 4) = Warn_TW_real(24 + i)
                        Warn_E_real(32 + i + (sensorConfig - 1) * 4) = Warn_E_real(24 + i)
                    Next
                End If
            End If
            ' Same as the block above for ConfigList(472), copying the texts at 28 to 30 instead.
            sensorConfig = BigConfig_Sensor.ConfigList(472).ModValue
            If sensorConfig <> 0 Then
                If BigConfig_Sensor.ConfigList(89 + (sensorConfig - 1) * 44).ModValue <> 0 Then
                    For i As Integer = 0 To 2
                        ShutDown_C_real(32 + i + (sensorConfig - 1) * 4) = ShutDown_C_real(28 + i)
                        ShutDown_TW_real(32 + i + (sensorConfig - 1) * 4) = ShutDown_TW_real(28 + i)
                        ShutDown_E_real(32 + i + (sensorConfig - 1) * 4) = ShutDown_E_real(28 + i)
                        Warn_C_real(32 + i + (sensorConfig - 1) * 4) = Warn_C_real(28 + i)
                        Warn_TW_real(32 + i + (sensorConfig - 1) * 4) = Warn_TW_real(28 + i)
                        Warn_E_real(32 + i + (sensorConfig - 1) * 4) = Warn_E_real(28 + i)
                    Next
                End If

            End If
        End If
        Dim sensorConfig1 As Integer
        ' ConfigList(473) to (475) are applied whatever the engine setting. Slot selection and the
        ' check entry work as above, but 473 takes entries 0 to 2 of the ShutDown_T_* and Warn_T_*
        ' tables, and 474 takes entries 4 to 6.
        sensorConfig1 = BigConfig_Sensor.ConfigList(473).ModValue
        If sensorConfig1 <> 0 Then
            If BigConfig_Sensor.ConfigList(89 + (sensorConfig1 - 1) * 44).ModValue <> 0 Then
                For i As Integer = 0 To 2
                    ShutDown_C_real(32 + i + (sensorConfig1 - 1) * 4) = ShutDown_T_C(i)
                    ShutDown_TW_real(32 + i + (sensorConfig1 - 1) * 4) = ShutDown_T_TW(i)
                    ShutDown_E_real(32 + i + (sensorConfig1 - 1) * 4) = ShutDown_T_E(i)
                    Warn_C_real(32 + i + (sensorConfig1 - 1) * 4) = Warn_T_C(i)
                    Warn_TW_real(32 + i + (sensorConfig1 - 1) * 4) = Warn_T_TW(i)
                    Warn_E_real(32 + i + (sensorConfig1 - 1) * 4) = Warn_T_E(i)
                Next
            End If
        End If

        sensorConfig1 = BigConfig_Sensor.ConfigList(474).ModValue
        If sensorConfig1 <> 0 Then
            If BigConfig_Sensor.ConfigList(89 + (sensorConfig1 - 1) * 44).ModValue <> 0 Then
                For i As Integer = 0 To 2
                    ShutDown_C_real(32 + i + (sensorConfig1 - 1) * 4) = ShutDown_T_C(i + 4)
                    ShutDown_TW_real(32 + i + (sensorConfig1 - 1) * 4) = ShutDown_T_TW(i + 4)
                    ShutDown_E_real(32 + i + (sensorConfig1 - 1) * 4) = ShutDown_T_E(i + 4)
                    Warn_C_real(32 + i + (sensorConfig1 - 1) * 4) = Warn_T_C(i + 4)
                    Warn_TW_real(32 + i + (sensorConfig1 - 1) * 4) = Warn_T_TW(i + 4)
                    Warn_E_real(32 + i + (sensorConfig1 - 1) * 4) = Warn_T_E(i + 4)
                Next
            End If
        End If

        ' Fixed texts in all three languages. Because this runs last, a slot chosen here overrides
        ' anything written earlier for the same slot, including by 473 or 474.
        sensorConfig1 = BigConfig_Sensor.ConfigList(475).ModValue
        If sensorConfig1 <> 0 Then
            If BigConfig_Sensor.ConfigList(89 + (sensorConfig1 - 1) * 44).ModValue <> 0 Then
                ShutDown_C_real(32 + (sensorConfig1 - 1) * 4) = "排气温度开路停机"
                ShutDown_C_real(33 + (sensorConfig1 - 1) * 4) = "排气温度高报警停机"
                ShutDown_C_real(34 + (sensorConfig1 - 1) * 4) = "排气温度低报警停机"
                ShutDown_TW_real(32 + (sensorConfig1 - 1) * 4) = "排氣溫度開路停機"
                ShutDown_TW_real(33 + (sensorConfig1 - 1) * 4) = "排氣溫度高報警停機"
                ShutDown_TW_real(34 + (sensorConfig1 - 1) * 4) = "排氣溫度低報警停機"
                ShutDown_E_real(32 + (sensorConfig1 - 1) * 4) = "Discharge Temp Open"
                ShutDown_E_real(33 + (sensorConfig1 - 1) * 4) = "Discharge Temp High"
                ShutDown_E_real(34 + (sensorConfig1 - 1) * 4) = "Discharge Temp Low"
                Warn_C_real(32 + (sensorConfig1 - 1) * 4) = "排气温度开路警告"
                Warn_C_real(33 + (sensorConfig1 - 1) * 4) = "排气温度高警告"
                Warn_C_real(34 + (sensorConfig1 - 1) * 4) = "排气温度低警告"
                Warn_TW_real(32 + (sensorConfig1 - 1) * 4) = "排氣溫度開路警告"
                Warn_TW_real(33 + (sensorConfig1 - 1) * 4) = "排氣溫度高警告"
                Warn_TW_real(34 + (sensorConfig1 - 1) * 4) = "排氣溫度低警告"
                Warn_E_real(32 + (sensorConfig1 - 1) * 4) = "Discharge Temp Open"
                Warn_E_real(33 + (sensorConfig1 - 1) * 4) = "Discharge Temp High"
                Warn_E_real(34 + (sensorConfig1 - 1) * 4) = "Discharge Temp Low"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unpacks Count/2 config words into text, low byte first, so IndataValue &amp;H4241 gives
    ''' "AB". Bytes equal to 0 or of 127 and above are skipped, so zero padding disappears, and
    ''' leading or trailing spaces are trimmed.
    ''' </summary>
    Public Function AsciiToChar(ByVal ConfigList As List(Of Config), ByVal Count As Integer, ByVal StartIndex As Integer) As String
        Dim D1, D2 As Byte
        Dim i As Integer
        Dim Result As String = ""
        For i = 0 To Count / 2 - 1
            D1 = ConfigList(StartIndex + i).IndataValue And &HFF
            D2 = ConfigList(StartIndex + i).IndataValue >> 8
            If D1 > 0 And D1 < 127 Then Result &= Chr(D1)
            If D2 > 0 And D2 < 127 Then Result &= Chr(D2)
        Next
        Return Trim(Result)
    End Function

    ''' <summary>
    ''' Packs up to Count characters into Count/2 config words, low byte first, as the inverse of
    ''' AsciiToChar. The string is trimmed and cut to Count, any character whose Asc code falls
    ''' outside 0 to 127 becomes a space, and unused bytes are filled with InitValue. Example: "AB"
    ''' with Count 4 and InitValue 0 gives &amp;H4241 and 0.
    ''' </summary>
    Public Sub CharToAscii(ByVal ConfigList As List(Of Config), ByVal Count As Integer, ByVal StartIndex As Integer, ByVal Str As String, Optional ByVal InitValue As UShort = 0)
        Dim TempChar As Char
        Dim TempNum As Integer
        Dim ByteData() As Byte

        Str = Trim(Str)
        If Str.Length > Count Then
            Str = Left(Str, Count)
        End If

        ReDim ByteData(0 To Count - 1)
        For TempNum = 0 To Str.Length - 1
            TempChar = Mid(Str, TempNum + 1, 1)
            If Asc(TempChar) < 0 Or Asc(TempChar) > 127 Then
                TempChar = " "c
            End If

            ByteData(TempNum) = Asc(TempChar)
        Next

        If Str.Length < Count Then
            For TempNum = Str.Length To Count - 1
                ByteData(TempNum) = CByte(InitValue)
            Next
        End If

        For TempNum = 0 To Count / 2 - 1
            ConfigList(StartIndex + TempNum).IndataValue = (CUShort(ByteData(TempNum * 2 + 1)) << 8) + ByteData(TempNum * 2)
        Next
    End Sub

    ''' <summary>
    ''' Stores one UTF-16 code unit per config word rather than one byte, writing Count words from
    ''' StartIndex and setting the trailing ones to 0. Trimming and truncation work as in
    ''' CharToAscii.
    ''' </summary>
    Public Sub CharToUnicode(ByVal ConfigList As List(Of Config), ByVal Count As Integer, ByVal StartIndex As Integer, ByVal Str As String)
        Dim TempChar As Char
        Dim TempNum As Integer

        Str = Trim(Str)
        If Str.Length > Count Then
            Str = Left(Str, Count)
        End If
        For TempNum = 0 To Str.Length - 1
            TempChar = Mid(Str, TempNum + 1, 1)
            ConfigList(StartIndex + TempNum).IndataValue = AscW(TempChar)
        Next

        If Str.Length < Count Then
            For TempNum = Str.Length To Count - 1
                ConfigList(StartIndex + TempNum).IndataValue = 0
            Next
        End If
    End Sub

    ''' <summary>
    ''' Reads Count config words back as characters with ChrW, as the counterpart of CharToUnicode,
    ''' then trims spaces.
    ''' </summary>
    Public Function UnicodeToChar(ByVal ConfigList As List(Of Config), ByVal Count As Integer, ByVal StartIndex As Integer) As String
        Dim i As Integer
        Dim Result As String = ""
        For i = 0 To Count - 1
            Result &= ChrW(ConfigList(StartIndex + i).IndataValue)
        Next
        Return Trim(Result)
    End Function

End Module
