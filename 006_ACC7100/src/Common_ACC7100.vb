Imports NorleNix.Common
''' <summary>
''' Modbus RTU master over Common.COM or the USB HID module, and the helpers the ACC7100 pages and
''' the comm state machine share.
''' </summary>
Module Common_ACC7100

    Public Event ReadOverEvent()
    Public Event Clear_Event()

    Public Enum ReadPWResult
        通讯失败
        密码正确
        密码错误
    End Enum

    Public readzkList As New List(Of Byte)

    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0, Optional ByVal BarValueStart As Integer = -1, Optional ByVal BarValueEnd As Integer = 100) As Boolean
        Dim SendData() As Byte
        Dim TempAddr As UInt16 = 0
        Dim TempNum As UInt16 = 0
        Dim ReadBytes As UInt16
        Dim BreakReg As Boolean = False
        Dim Err_Repeat As Short = 3
        Dim DataNumAdd As Byte = 3
        Dim ReadCount As UInt16 = DataLeng
        Dim LengthOnce As UInt16
        Try
            Com_Hold = True
            While True
                If USB_Com Then
                    LengthOnce = 93
                    If YzCode = 255 Then YzCode = 0
                    YzCode = YzCode + 1
                    Addr = YzCode
                Else
                    LengthOnce = 120
                End If
                If DataLeng > LengthOnce And FunNum = 3 Then
                    ReadBytes = LengthOnce
                Else
                    ReadBytes = DataLeng
                End If
                If BarValueStart >= 0 And BarValueEnd <= 100 And ReadCount > 0 Then
                    ProgressBar.Value = ((BarValueEnd - BarValueStart) * TempAddr / ReadCount) + BarValueStart
                End If
                While True
                    BreakReg = False
                    If Com_Err Then Exit Try
                    If FunNum = 3 Or FunNum = 4 Then
                        ByteNum = ReadBytes * 2 + 5
                        TempNum = ByteNum - 5
                        DataNumAdd = 3
                    Else
                        ByteNum = 8
                        TempNum = ByteNum - 6
                        DataNumAdd = 4
                    End If
                    SendData = New Byte(7) {}
                    SendData(0) = Addr
                    SendData(1) = FunNum
                    SendData(2) = CByte((StartAddr + TempAddr) >> 8)
                    SendData(3) = CByte((StartAddr + TempAddr) And 255)
                    If FunNum = 5 Then
                        SendData(4) = IIf(ReadBytes <> 0, &HFF, 0)
                        SendData(5) = 0
                    Else
                        SendData(4) = CByte(ReadBytes >> 8)
                        SendData(5) = CByte(ReadBytes And 255)
                    End If
                    CRCH = &HFF
                    CRCL = &HFF
                    For k As Integer = 0 To 5
                        Calc_CRC(SendData(k))
                    Next
                    SendData(6) = CRCL
                    SendData(7) = CRCH
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff") & " ReadWriteData TX " & ByteArray2HexString(SendData))
                    If USB_Com Then
                        If Not USB_HID_ACC7100.WriteReport(SendData) Then
                            Threading.Thread.Sleep(5)
                            If Not USB_HID_ACC7100.WriteReport(SendData) Then Exit Try
                        End If
                    Else
                        COM.WriteTimeout = 1000
                        COM.ReadTimeout = 2000
                        COM.DiscardOutBuffer()
                        COM.DiscardInBuffer()
                        COM.Write(SendData, 0, 8)
                    End If
                    SendData = New Byte(ByteNum - 1) {}
                    Define_ACC7100.Tmr_Rxd_Flag = False
                    Tmr_Rxd.Interval = 2000
                    Tmr_Rxd.Enabled = True
                    If USB_Com Then
                        While Not Define_ACC7100.Tmr_Rxd_Flag
                            If USB_HID_ACC7100.ReadReport(SendData) Then Exit While
                            Application.DoEvents()
                        End While
                        Tmr_Rxd.Enabled = False
                    Else
                        While Not Define_ACC7100.Tmr_Rxd_Flag
                            If COM.BytesToRead = ByteNum Then Exit While
                            Application.DoEvents()
                        End While
                        Tmr_Rxd.Enabled = False
                        If COM.BytesToRead = ByteNum Then COM.Read(SendData, 0, ByteNum)
                    End If
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff") & " ReadWriteData RX " & ByteArray2HexString(SendData))
                    CRCH = &HFF
                    CRCL = &HFF
                    For k As Integer = 0 To ByteNum - 3
                        Calc_CRC(SendData(k))
                    Next
                    ReDim Preserve Define_ACC7100.InData(0 To TempNum \ 2 - 1 + TempAddr)
                    If SendData(ByteNum - 2) = CRCL And SendData(ByteNum - 1) = CRCH And SendData(1) = FunNum Then
                        For k As Integer = 0 To TempNum - 1 Step 2
                            Define_ACC7100.InData(k \ 2 + TempAddr) = (CUShort(SendData(k + DataNumAdd)) << 8) + SendData(k + DataNumAdd + 1)
                        Next
                        BreakReg = True
                        Exit While
                    End If
                    Err_Repeat -= 1
                    If Err_Repeat <= 0 Then Exit Try
                End While
                If DataLeng > LengthOnce And FunNum = 3 Then
                    TempAddr += LengthOnce
                    DataLeng -= LengthOnce
                Else
                    Exit While
                End If
            End While
        Catch ex As Exception
            debugPrint("ReadWriteData " & ex.Message, True)
            BreakReg = False
        End Try
        ComData_Err = Not BreakReg
        Com_Hold = False
        Return BreakReg
    End Function

    Public WithEvents Tmr_Rxd As New Timers.Timer

    Private Sub Tmr_Rxd_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Tmr_Rxd.Elapsed
        Define_ACC7100.Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub

    Public Function Info(ByVal inftxt As info_Text) As String
        If Language = _Language.简体中文 Then
            Return info_Text_C(inftxt)
        ElseIf Language = _Language.繁体中文 Then
            Return info_Text_TW(inftxt)
        Else
            Return info_Text_E(inftxt)
        End If
    End Function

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

    Public Function GetDisplayStr(ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String, ByVal Index As Integer) As String
        If Index > Str_C.Length - 1 Then Return "******"
        If Language = _Language.简体中文 Then
            Return Str_C(Index)
        ElseIf Language = _Language.繁体中文 Then
            Return Str_TW(Index)
        Else
            Return Str_E(Index)
        End If
    End Function

    Public Function ByteArray2HexString(ByVal data() As Byte) As String
        Return NorleNix.Common.ByteArray2HexString(data)
    End Function

    Public Sub ChkTxtMaxByte(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20)
        Dim sTextLen As Integer = 0
        Dim TextStr As String = sender.Text
        For i As Integer = 1 To TextStr.Length
            sTextLen += IIf(AscW(Mid(TextStr, i, 1)) > 255, 2, 1)
            If sTextLen = MaxByte And i < TextStr.Length Then
                sender.Text = Mid(TextStr, 1, i)
                sender.SelectionStart = i
                Exit For
            ElseIf sTextLen > MaxByte Then
                sender.Text = Mid(TextStr, 1, i - 1)
                sender.SelectionStart = i - 1
                Exit For
            End If
        Next
    End Sub

    Public Function GetsNumber(ByVal str As String) As Integer
        Dim s As String = ""
        For Each c As Char In str
            If Char.IsDigit(c) Then s &= c
        Next
        Return Val(s)
    End Function

    Public Sub SetCombobox_DroplistWidth(ByVal Com As ComboBox)
        Dim maxwidth As Integer = Com.DropDownWidth
        Using g As Graphics = Com.CreateGraphics()
            For Each s As Object In Com.Items
                If s IsNot Nothing Then maxwidth = Math.Max(maxwidth, CInt(g.MeasureString(s.ToString.Trim, Com.Font).Width) + SystemInformation.VerticalScrollBarWidth)
            Next
        End Using
        Com.DropDownWidth = maxwidth
    End Sub

    Public Function DisTime(ByVal Sec As UInteger) As String
        Return (Sec \ 3600) & "h " & ((Sec Mod 3600) \ 60) & "min " & (Sec Mod 60) & "s"
    End Function

    Public Function BitDataN(ByVal D As UInt16, ByVal d1 As UInt16) As Boolean
        Return ((D >> (d1 And 15)) And &H1) = 1
    End Function

    Public Sub DigitalDisplayN(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub

    Public Sub LedDisplayN1(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub

    ''' <summary>
    ''' Reads the user labels, then builds the *_real alarm lists with the labels of flexible
    ''' sensors 1-5 (sensors 6-10), inputs 1-6 and AIN8 channels 1-8 in place of the standard names.
    ''' </summary>
    Public Sub InitUserCustomStringInArray()
        Get_Monitor_string()
        ShutDown_C_real = ShutDown_C.Clone
        ShutDown_TW_real = ShutDown_TW.Clone
        ShutDown_E_real = ShutDown_E.Clone
        Warn_C_real = Warn_C.Clone
        Warn_TW_real = Warn_TW.Clone
        Warn_E_real = Warn_E.Clone
        Indicate_C_real = Indicate_C.Clone
        Indicate_TW_real = Indicate_TW.Clone
        Indicate_E_real = Indicate_E.Clone
        Dim ms As _Monitor_string = Monitor_string
        Dim flex() As String = {ms.传感器6字符串, ms.传感器7字符串, ms.传感器8字符串, ms.传感器9字符串, ms.传感器10字符串}
        For k As Integer = 0 To 4
            SpliceSensor(flex(k), 44 + 4 * k)
        Next
        Dim ain8() As String = {ms.AIN8传感器1字符串, ms.AIN8传感器2字符串, ms.AIN8传感器3字符串, ms.AIN8传感器4字符串, ms.AIN8传感器5字符串, ms.AIN8传感器6字符串, ms.AIN8传感器7字符串, ms.AIN8传感器8字符串}
        For k As Integer = 0 To 7
            SpliceSensor(ain8(k), 96 + 4 * k)
        Next
        Dim inputs() As String = {ms.开关量输入口1显示字符串, ms.开关量输入口2显示字符串, ms.开关量输入口3显示字符串, ms.开关量输入口4显示字符串, ms.开关量输入口5显示字符串, ms.开关量输入口6显示字符串}
        For k As Integer = 0 To 5
            If Trim(inputs(k)) <> "" Then
                ShutDown_C_real(64 + k) = inputs(k) : ShutDown_TW_real(64 + k) = inputs(k) : ShutDown_E_real(64 + k) = inputs(k)
                Warn_C_real(64 + k) = inputs(k) : Warn_TW_real(64 + k) = inputs(k) : Warn_E_real(64 + k) = inputs(k)
                Indicate_C_real(32 + k) = inputs(k) : Indicate_TW_real(32 + k) = inputs(k) : Indicate_E_real(32 + k) = inputs(k)
            End If
        Next
    End Sub

    Private Sub SpliceSensor(ByVal Label As String, ByVal Index As Integer)
        If Trim(Label) = "" Then Exit Sub
        Dim sC() As String = {"开路", "高", "低"}
        Dim sTW() As String = {"開路", "高", "低"}
        Dim sE() As String = {" Open", " High", " Low"}
        For k As Integer = 0 To 2
            ShutDown_C_real(Index + k) = Label & sC(k) : Warn_C_real(Index + k) = Label & sC(k)
            ShutDown_TW_real(Index + k) = Label & sTW(k) : Warn_TW_real(Index + k) = Label & sTW(k)
            ShutDown_E_real(Index + k) = Label & sE(k) : Warn_E_real(Index + k) = Label & sE(k)
        Next
    End Sub

    ''' <summary>
    ''' Event log: 10000 = record count, 10001 = newest index, records of EventRecordLength words
    ''' from 10002 (type/item, date and time, speed, water temp, discharge press/temp, oil press,
    ''' fuel, battery x10, load, alarm value).
    ''' </summary>
    Public Const EventRecordLength As UInt16 = 13

    Public Function ReadEventlog() As Boolean
        Try
            ProgressBar.Value = 40
            If Not ReadWriteData(ModAddr, 3, EventAddr, 2, 0, -1, 100) Then Return False
            ProgressBar.Value = 60
            Dim EventNum As Integer = InData(0)
            Dim EventCurtom As Integer = InData(1)
            If EventNum = 0 Then
                ReDim EventRecord(-1)
                Return True
            End If
            ReDim EventRecord(EventNum - 1)
            If Not ReadWriteData(ModAddr, 3, EventAddr + 2, EventRecordLength * EventNum, 0, -1, 100) Then Return False
            ProgressBar.Value = 85
            InitUserCustomStringInArray()
            For n As Integer = 0 To EventNum - 1
                Dim s As Integer = n * EventRecordLength
                Select Case InData(s) >> 8
                    Case 0
                        EventRecord(n).EventType = Info(info_Text.开停机事件)
                        EventRecord(n).EventItem = GetDisplayStr(StartEvent_C, StartEvent_TW, StartEvent_E, InData(s) And 255)
                    Case 1
                        EventRecord(n).EventType = Info(info_Text.停机报警事件)
                        EventRecord(n).EventItem = GetDisplayStr(ShutDown_C_real, ShutDown_TW_real, ShutDown_E_real, InData(s) And 255)
                    Case Else
                        EventRecord(n).EventType = " "
                        EventRecord(n).EventItem = " "
                End Select
                EventRecord(n).EventDate = "20" & Format(InData(s + 1) And 255, "00") & "-" & Format(InData(s + 1) >> 8, "00") & "-" & Format(InData(s + 2) And 255, "00")
                EventRecord(n).EventTime = Format(InData(s + 2) >> 8, "00") & ":" & Format(InData(s + 3) And 255, "00") & ":" & Format(InData(s + 3) >> 8, "00")
                EventRecord(n).Event转速 = GetMonitorValue(InData(s + 4)) & "r/min"
                EventRecord(n).Event水温 = GetMonitorValue(InData(s + 5)) & "℃"
                EventRecord(n).Event排压 = GetMonitorValue(InData(s + 6)) & "kPa"
                EventRecord(n).Event排温 = GetMonitorValue(InData(s + 7)) & "℃"
                EventRecord(n).Event油压 = GetMonitorValue(InData(s + 8)) & "kPa"
                EventRecord(n).Event燃油位 = GetMonitorValue(InData(s + 9)) & "%"
                EventRecord(n).Event电池 = GetMonitorValue(InData(s + 10), 1) & "V"
                EventRecord(n).Event加载 = IIf(InData(s + 11) = 0, "UnLoad", "Onload")
                EventRecord(n).Event报警值 = GetMonitorValue(InData(s + 12))
            Next
            ProgressBar.Value = 95
            If EventCurtom = 0 Or EventCurtom >= EventNum Then
                Array.Reverse(EventRecord)
            Else
                Array.Reverse(EventRecord, 0, EventCurtom)
                Array.Reverse(EventRecord, EventCurtom, EventNum - EventCurtom)
            End If
            Return True
        Catch ex As Exception
            debugPrint("ReadEventlog " & ex.Message, True)
            Return False
        Finally
            RaiseEvent ReadOverEvent()
        End Try
    End Function

    Public Function ClearEvent() As Boolean
        If Not ReadWriteData(ModAddr, 6, EventAddr, 0, 0, -1, 100) Then Return False
        If Not ReadWriteData(ModAddr, 6, EventAddr + 1, 0, 0, -1, 100) Then Return False
        RaiseEvent Clear_Event()
        Return True
    End Function

    Public Function ReadModulePassword() As ReadPWResult
        If Not ReadWriteData(ModAddr, 3, Addr_Config_Module + 3, 1, 0, -1, 100) Then Return ReadPWResult.通讯失败
        ContrPassword = InData(0)
        If ContrPassword = SoftPassword Then Return ReadPWResult.密码正确
        Dim InputPassword As New InPW
        If InputPassword.ShowDialog = DialogResult.OK Then Return ReadPWResult.密码正确
        Return ReadPWResult.密码错误
    End Function

    Public Function ReadLockPassword() As ReadPWResult
        If Not ReadWriteData(ModAddr, 3, Addr_Config_Module + 10, 1, 0, -1, 100) Then Return ReadPWResult.通讯失败
        ContrLockPassword = InData(0)
        If ContrLockPassword = SoftLockPassword Then Return ReadPWResult.密码正确
        Dim InputPassword As New InPW
        InputPassword.Tag = 65535
        If InputPassword.ShowDialog = DialogResult.OK Then Return ReadPWResult.密码正确
        Return ReadPWResult.密码错误
    End Function

    ''' <summary>
    ''' Start-up logo: the 8 x 132 bytes of Common.PicData to flash address 0 (unlock, erase,
    ''' write, lock), as the ACC4100 sends the same picture format.
    ''' </summary>
    Public Function WritePicture(ByVal startBar As Integer, ByVal endBar As Integer) As Boolean
        Dim sb As New System.Text.StringBuilder
        For i As Integer = 0 To NorleNix.Common.PicData.GetLength(0) - 1
            For j As Integer = 0 To NorleNix.Common.PicData.GetLength(1) - 1
                sb.Append(Right("0" & Hex(NorleNix.Common.PicData(i, j)), 2))
            Next
        Next
        If Not ReadWriteZiKu(ModAddr, 9, 0, 0) Then Return False
        If Not ReadWriteZiKu(ModAddr, 9, 0, 1) Then Return False
        If Not ReadWriteZiKu(ModAddr, 10, 0, sb.Length, sb.ToString, startBar, endBar) Then Return False
        Return ReadWriteZiKu(ModAddr, 9, 0, 2)
    End Function

#Region "new font method (firmware 52 and later)"
    Public Const NewZK_Addr As ULong = &H8004000

    Private Function NewZK_Glyphs() As String
        Dim sb As New System.Text.StringBuilder
        For Each c As Char In If(ZK_Info.NewZK_Str, "")
            sb.Append(GetZiku(AscW(c)))
        Next
        Return sb.ToString
    End Function

    ''' <summary>Writes the glyphs of ZK_Info.NewZK_Str to the glyph flash, then their codes to 20004.. and the count to 20001.</summary>
    Public Function NewZK_Write() As Boolean
        Dim glyphs As String = NewZK_Glyphs()
        If Not ClrFlashZK_New() Then Return False
        If glyphs.Length > 0 Then
            If Not ReadWriteZiKu(ModAddr, 10, NewZK_Addr, glyphs.Length, glyphs) Then Return False
            If Not ReadWriteZiKu(ModAddr, 9, NewZK_Addr, 2) Then Return False
        End If
        Dim str As String = If(ZK_Info.NewZK_Str, "")
        For i As Integer = 0 To str.Length - 1
            If Not ReadWriteData(ModAddr, 6, 20004 + i, AscW(str(i)), 0, -1, 100) Then Return False
        Next
        Return ReadWriteData(ModAddr, 6, 20001, str.Length, 0, -1, 100)
    End Function

    ''' <summary>Unlocks and erases the glyph flash of the added characters.</summary>
    Public Function ClrFlashZK_New() As Boolean
        If Not ReadWriteZiKu(ModAddr, 9, NewZK_Addr, 0) Then Return False
        Return ReadWriteZiKu(ModAddr, 9, NewZK_Addr, 1)
    End Function

    ''' <summary>Reads the added glyphs back (FC11, USB): 1 = they match, 0 = read failed, 2 = they differ.</summary>
    Public Function CheckZK() As Integer
        Dim glyphs As String = NewZK_Glyphs()
        readzkList.Clear()
        If Not ReadWriteZiKu(ModAddr, 11, NewZK_Addr, glyphs.Length) Then Return 0
        Dim sb As New System.Text.StringBuilder
        For Each b As Byte In readzkList
            sb.Append(Right("0" & Hex(b), 2))
        Next
        Return IIf(sb.ToString.StartsWith(glyphs, StringComparison.OrdinalIgnoreCase) And sb.Length >= glyphs.Length, 1, 2)
    End Function
#End Region

    Public Function AsciiToChar(ByVal ConfigList As List(Of Config), ByVal Count As Integer, ByVal StartIndex As Integer) As String
        Dim Result As String = ""
        For i As Integer = 0 To Count \ 2 - 1
            Dim D1 As Integer = ConfigList(StartIndex + i).IndataValue And &HFF
            Dim D2 As Integer = ConfigList(StartIndex + i).IndataValue >> 8
            If D1 > 0 And D1 < 127 Then Result &= Chr(D1)
            If D2 > 0 And D2 < 127 Then Result &= Chr(D2)
        Next
        Return Trim(Result)
    End Function

    Public Sub CharToAscii(ByVal ConfigList As List(Of Config), ByVal Count As Integer, ByVal StartIndex As Integer, ByVal Str As String, Optional ByVal InitValue As UShort = 0)
        Str = Trim(Str)
        If Str.Length > Count Then Str = Left(Str, Count)
        Dim ByteData(Count - 1) As Byte
        For n As Integer = 0 To Count - 1
            If n < Str.Length Then
                ByteData(n) = If(AscW(Str(n)) > 127, 32, AscW(Str(n)))
            Else
                ByteData(n) = CByte(InitValue And 255)
            End If
        Next
        For n As Integer = 0 To Count \ 2 - 1
            ConfigList(StartIndex + n).IndataValue = (CUShort(ByteData(n * 2 + 1)) << 8) + ByteData(n * 2)
        Next
    End Sub

    Public Sub CharToUnicode(ByVal ConfigList As List(Of Config), ByVal Count As Integer, ByVal StartIndex As Integer, ByVal Str As String)
        Str = Trim(Str)
        If Str.Length > Count Then Str = Left(Str, Count)
        For n As Integer = 0 To Count - 1
            ConfigList(StartIndex + n).IndataValue = If(n < Str.Length, AscW(Str(n)), 0)
        Next
    End Sub

    Public Function UnicodeToChar(ByVal ConfigList As List(Of Config), ByVal Count As Integer, ByVal StartIndex As Integer) As String
        Dim Result As String = ""
        For i As Integer = 0 To Count - 1
            If ConfigList(StartIndex + i).IndataValue <> 0 Then Result &= ChrW(ConfigList(StartIndex + i).IndataValue)
        Next
        Return Trim(Result)
    End Function
End Module
