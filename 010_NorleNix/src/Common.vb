' Shared state and helpers for a tool that talks to a range of controller models. It holds the
' serial port, the pending command flags in ComCmd, the detected model name and the picture
' buffers for several screen sizes. Calc_CRC and ShiftR together build a 16-bit CRC one byte at a
' time in the shared CRCL/CRCH pair. The Get…Value functions turn raw 16-bit readings into display
' text and turn the sentinel readings into fixed markers. Subclasses override the empty tree,
' cycle and file hooks, while the Shared members serve all of them.
Imports System.Xml
Imports System.IO
Partial Public Class Common
    Inherits SharedFun
    Public Shared isLoadPicture7200 As Boolean
    Public Shared isLoadPicture As Boolean
    Public Shared ModName As String
    Public Shared MonitorName As String
    Public Shared MonitorVersion As UInt16
    Public Shared PortName As String
    Public Shared StartUpdate As Boolean
    Public Shared Frm_MDI As Form
    Public Shared TopLable As Label
    Public Shared ProgressBar As ToolStripProgressBar
    Public Shared ModAddr As Byte '模块的可编程ID地址 F800-F801

    Public Shared BtnCancel As Button
    Public Shared fr As Form = New Form
    Public Shared frmMain As Form = New Form
    Public Shared CancelFlag As Boolean = False
    Public Shared CommOk As Boolean = False
    Public Const picWidth As Integer = 132
    Public Const picHeight As Integer = 64
    ''' <summary>
    ''' 8 rows by 132 columns of bytes: 132 equals picWidth, and 8 rows of 8 bits give picHeight's
    ''' 64.
    ''' </summary>
    Public Shared PicData(7, 131) As Byte
    Public Shared warnFrm As Form
    Public Shared warnFrmShow As Boolean = False
    Public Shared userPagePic As Bitmap
    Public Const picWidth4300 As Integer = 480
    Public Const picHeight4300 As Integer = 272
    ''' <summary>
    ''' Indexed row first, then column: 272 rows by 480 columns of 16-bit values, sized from the
    ''' 4300 constants. PicData4300PIC below has the same shape.
    ''' </summary>
    Public Shared PicData4300(picHeight4300 - 1, picWidth4300 - 1) As UInt16
    Public Shared PicData4300PIC(picHeight4300 - 1, picWidth4300 - 1) As UInt16

    '-----5100--------------------------------------------
    Public Const picWidth5100 As Integer = 320
    Public Const picHeight5100 As Integer = 240
    ''' <summary>
    ''' 240 rows by 320 columns of 16-bit values, indexed row first like the 4300 buffers.
    ''' </summary>
    Public Shared PicData5100(picHeight5100 - 1, picWidth5100 - 1) As UInt16

    ''' <summary>
    ''' These three fields are instance fields, unlike the Shared state around them, so each
    ''' Common-derived object keeps its own copy.
    ''' </summary>
    Public ContrConfigName As String
    Public ContrMonitorName As String
    Public ContrVer As String
    Public Shared ReadOrNot As Boolean = False

    '曲线选择窗口
    Public Shared FrmSelectCurve As Form
    Public Shared selectCurve As CurveInfo
    Public Structure CurveInfo
        Dim CurveTypeNode As XmlNode '当前是温度还是压力曲线标记
        Dim CurveNode As XmlNode
        Dim CurveNameNode As XmlNode
        Dim CurvePointNode As XmlNode
        Dim CurveType As CurveType
        Dim PointXY() As Point
    End Structure
    Public Enum CurveType
        温度
        压力
        液位
    End Enum
    ''' <summary>
    ''' ComCmd holds the one shared instance. Most members are Boolean request flags, while
    ''' RemoteControl, RData and WriteJZData carry a value instead.
    ''' </summary>
    Public Structure Cmd '发送命令
        Dim RConfig As Boolean   '读取配置信息
        Dim WConfig As Boolean   '写入配置信息
        Dim RemoteControl As Byte  '遥控
        Dim RData As Byte
        Dim RModeConfig As Boolean   '读取模式信息
        Dim RLCDDisPlay As Boolean
        Dim ClrEventLog As Boolean
        Dim ReadEventLog As Boolean
        Dim ReadJZData As Boolean
        Dim WriteJZData As UInt32
        Dim ReadMonitorData As Boolean
        Dim WritePicture As Boolean '写图片命令
        Dim ReadMoreEventLog_Big As Boolean
        Dim ReadMoreEventLog_Small As Boolean
        Dim ClrMoreEventLog As Boolean
        Dim WriteClearFlash As Boolean
        Dim WriteChars As Boolean
        Dim WriteLangString As Boolean
        Dim ReadUcode As Boolean
        Dim ClearLabelStrWord As Boolean
    End Structure

    ''' <summary>
    ''' These strings match those that SetMmonitorName assigns, except ACC4000 and ACC--, which it
    ''' never produces.
    ''' </summary>
    Public Structure ContrType
        Public Const ACC7100_4G As String = "ACC7100-4G"
        Public Const ACC7100 As String = "ACC7100"
        Public Const ACC4100A As String = "ACC4100A"
        Public Const ACC4100B As String = "ACC4100B"
        Public Const ACC4100 As String = "ACC4100"
        Public Const ACC4000 As String = "ACC4000"
        Public Const ACC__ As String = "ACC--"
        Public Const ACC7200 As String = "ACC7200"
        Public Const ACC5100 As String = "ACC5100"
        Public Const ACC7201 As String = "ACC7201"
        Public Const ACC1700 As String = "ACC1700"
        Public Const ACC7201_MITARO As String = "ACC7201-ZB-ZJ"
        Dim InitType As String
    End Structure

    Public Enum _Language
        简体中文 = 0
        英文 = 1
        繁体中文 = 2
    End Enum

    Public Shared debugFlag As Boolean = True '调试代码标记
    Public Shared debugLogFile As Boolean = True '打印log文件
    Public Shared debugException As Boolean = True
    Public Shared COM As System.IO.Ports.SerialPort = New System.IO.Ports.SerialPort
    Public Shared ComCmd As Cmd
    Public Shared WriteZKFlag As Boolean
    Public Shared AlarmType As _AlarmType = _AlarmType.无报警
    Public Shared Language As _Language = _Language.简体中文  '当前语言
    Public Shared Com_Refresh As Boolean = False '串口数据正确（连接正确的控制器）
    Public Shared ComData_Err As Boolean = True  '串口数据错误
    Public Enum _AlarmType
        停机报警 = 0
        警告报警
        公共散热停机报警
        公共故障怠速报警
        指示
        无报警
    End Enum

    Public Enum _ComType
        [COM]
        USB
        [TCP_IP]
    End Enum

    Public Shared ReadContrName As Boolean = False '读取控制器型号标记
    Public Shared Tmr_Rxd_Flag As Boolean '超时接收标记
    Public Shared Com_Hold As Boolean
    Public Shared Com_Err As Boolean '串口错误
    Public Shared ComStyle As _ComType
    ''' <summary>
    ''' The running CRC is split into a low byte and a high byte and shared by every caller. The
    ''' caller must set the starting value before the first byte, and only one frame can be
    ''' accumulated at a time.
    ''' </summary>
    Public Shared CRCL As Byte, CRCH As Byte
    Public Shared USB_Com As Boolean
    Public Shared YzCode As Byte
    Public Shared InData() As UInt16
    ''' <summary>
    ''' The base versions of these hooks do nothing, and the Boolean functions return False unless a
    ''' subclass overrides them.
    ''' </summary>
    Public Overridable Sub LoadTree(ByRef TV As TreeView)

    End Sub
    Public Overridable Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)

    End Sub
    '---------------------
    Public Overridable Sub Main_Cycle()

    End Sub
    Public Overridable Function SaveFile(ByVal FileName As String) As Boolean

    End Function
    Public Overridable Function LoadFile(ByVal FileName As String) As Boolean

    End Function
    Public Overridable Function ConvertConfigFile(ByVal Filename As String, ByVal tempStr As String) As Boolean

    End Function
    Public Overridable Function ExportFile(ByVal FileName As String) As Boolean

    End Function
    ''' <summary>
    ''' Adds one byte to the CRC with the reflected 0xA001 polynomial of CRC-16/MODBUS. The byte is
    ''' XORed into the low half, then the code runs eight right shifts and XORs A0 01 after each
    ''' shift that drops a 1 bit. Example: from 00 00 with byte 1, the first round leaves CRCH:CRCL
    ''' at A0 01.
    ''' </summary>
    Public Shared Sub Calc_CRC(ByVal Va As Byte)
        CRCL = CRCL Xor Va
        For i As Integer = 0 To 7
            If (CRCL And &H1) = 1 Then
                ShiftR(CRCH, CRCL)
                CRCH = CRCH Xor &HA0
                CRCL = CRCL Xor &H1
            Else
                ShiftR(CRCH, CRCL)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Shifts the 16-bit value VH:VL right by one, carrying VH's low bit into VL's top bit.
    ''' Example: 01:02 becomes 00:81, which is 0x0102 &gt;&gt; 1.
    ''' </summary>
    Public Shared Sub ShiftR(ByRef VH As Byte, ByRef VL As Byte)
        VL = VL \ 2
        If (VH And &H1) = 1 Then VL = VL Or &H80
        VH = VH \ 2
    End Sub
    ''' <summary>
    ''' 0x7FFF and 0x7FFE are checked before any scaling, so they always come back as markers. Point
    ''' 1 or 2 divides by 10 or 100: raw 253 with Point 1 gives "25.3". Any other Point gives the
    ''' plain integer.
    ''' </summary>
    Public Shared Function GetMonitorValue(ByVal monitorValue As UInt16, Optional ByVal Point As Integer = -1) As String
        If monitorValue = &H7FFF Then
            Return "++++"
        ElseIf monitorValue = &H7FFE Then
            Return "####"
        ElseIf Point = 1 Then
            Return Format(Cint16(monitorValue) / 10, "0.0")
        ElseIf Point = 2 Then
            Return Format(Cint16(monitorValue) / 100, "0.00")
        Else
            Return CStr(Cint16(monitorValue))
        End If
    End Function
    Public Shared Function GetTempValue(ByVal TempValue As UInt16, Optional ByVal Point As Integer = 0, Optional ByVal Flag As Byte = 0) As String
        ' With Flag 1 the value is shown unscaled in °C only, because Point is not passed on.
        If Flag = 1 Then
            Return GetMonitorValue(TempValue) & " °C"
        Else

            If GetMonitorValue(TempValue) = "++++" Or GetMonitorValue(TempValue) = "####" Then
                Return GetMonitorValue(TempValue, Point) & "°C , " & GetMonitorValue(TempValue, Point) & "°F"
            Else


                ' Fahrenheit is worked out from the raw value as 32 + value / 10^Point × 1.8 and
                ' rounded to a whole number by the "###" format. Example: raw 250 with Point 1
                ' gives "25.0°C , 77°F".
                Return GetMonitorValue(TempValue, Point) & "°C , " & CStr(Format(32 + Cint16(TempValue) / ((10) ^ Point) * 1.8, "###")) & "°F"
            End If

        End If

    End Function
    Public Shared Function GetPressValue(ByVal PressValue As UInt16, Optional ByVal Flag As Byte = 0) As String
        If Flag = 1 Then
            Return GetMonitorValue(PressValue) & " kPa"
        Else
            If GetMonitorValue(PressValue) = "++++" Or GetMonitorValue(PressValue) = "####" Then
                Return GetMonitorValue(PressValue) & "kPa , " & GetMonitorValue(PressValue) & " bar , " & GetMonitorValue(PressValue) & " psi"
            Else
                ' The raw value is in kPa. bar is kPa / 100 and psi is kPa × 0.145. Example: 250
                ' gives "250kPa , 2.50 bar , 36.25 psi".
                Return GetMonitorValue(PressValue) & "kPa , " & Format(Cint16(PressValue) / 100, "0.00") & " bar , " & Format(Cint16(PressValue) * 0.145, "0.00") & " psi"
            End If

        End If
    End Function

    Public Shared Function GetLevelValue(ByVal LevelValue As UInt16) As String
        Return GetMonitorValue(LevelValue) & " %"
    End Function
    Public Shared Function Cuint16(ByVal Data As Int16) As UInt16
        If Data < 0 Then
            ' A negative value wraps into the upper half of the unsigned range, so -1 becomes
            ' 65535.
            Return 65536 + Data
        Else
            Return Data
        End If
    End Function
    Public Shared Function Cint32(ByVal Data As UInt32) As Int32
        If Data < &H80000000L Then
            Return CInt(Data)
        Else
            ' Values at 0x80000000 or above have 2^32 subtracted, so 0xFFFFFFFF becomes -1.
            Return Data - &H100000000
        End If
    End Function
    Public Shared Function BitByteN(ByVal D As UInt16, ByVal d1 As UInt16) As Boolean
        ' Only the low 4 bits of d1 pick the bit, so 16 tests bit 0 again. Example: D = 4 with d1
        ' = 2 gives True.
        Return CBool(IIf(((D >> (d1 And &HF)) And 1) = 1, True, False))
    End Function
    ''' <summary>
    ''' Writes to Log.txt in the all-users application data folder, but only if that file already
    ''' exists. Above 524288 bytes the file is first copied to a name ending in a yyyyMMddHHmmss
    ''' stamp plus ".txt", then emptied. All file errors are swallowed.
    ''' </summary>
    Public Shared Sub debugPrint(ByVal msg As String, Optional ByVal exceptionFlag As Boolean = False)
        Dim str As String
        Dim str2 As String = ""
        str = ""
        If exceptionFlag Or debugLogFile Then
            str2 = (My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData & "\Log.txt")
        End If
        ' An exception message is logged only when debugException is on. Otherwise it falls
        ' through to the ordinary debugFlag path.
        If exceptionFlag And debugException Then
            Debug.Print(msg)
            Try
                If str <> "" Then
                    If FileLen(str) > 524288 Then
                        FileCopy(str, str & Format(Now, "yyyyMMddHHmmss").ToString & ".txt")
                        File.Create(str).Close()
                    End If
                    File.AppendAllText(str, (msg & vbCrLf))
                End If
                If File.Exists(str2) Then
                    If FileLen(str2) > 524288 Then
                        FileCopy(str2, (str2 & Format(Now, "yyyyMMddHHmmss").ToString & ".txt"))
                        File.Create(str2).Close()
                    End If
                    File.AppendAllText(str2, (msg & vbCrLf))
                End If
            Catch ex2 As Exception
            End Try
        ElseIf debugFlag Then
            Debug.Print(msg)
            If debugLogFile Then
                Try
                    If File.Exists(str2) Then
                        If FileLen(str2) > 524288 Then
                            FileCopy(str2, (str2 & Format(Now, "yyyyMMddHHmmss").ToString & ".txt"))
                            File.Create(str2).Close()
                        End If
                        File.AppendAllText(str2, (msg & vbCrLf))
                    End If
                Catch ex3 As Exception
                End Try
            End If
        End If
    End Sub

    '提供调试菜单的 16进制字符串改变函数
    Public Shared Function ByteArray2HexString(ByVal data() As Byte) As String
        Dim str As String = ""
        Dim str2 As String = ""
        Dim b As Byte
        If (Not data Is Nothing) AndAlso (data.Length > 0) Then
            For Each b In data
                ' Each byte becomes two uppercase hex digits with a space before it, so {0x0A,
                ' 0xFF} gives " 0A FF". Nothing or an empty array gives "".
                str2 = Hex(b)
                If str2.Length = 1 Then
                    str2 = ("0" & str2)
                End If
                str = (str & " " & str2)
            Next
        End If
        Return str
    End Function
    ''' <summary>The Value of a saved file's label element, or an empty string where the element or its Value is missing.</summary>
    Protected Shared Function ReadLabel(ByVal xmlDoc As XmlDocument, ByVal path As String) As String
        Dim node As XmlNode = xmlDoc.SelectSingleNode(path)
        If node Is Nothing OrElse node.Attributes Is Nothing OrElse node.Attributes("Value") Is Nothing Then Return ""
        Return node.Attributes("Value").Value
    End Function
    ''' <summary>
    ''' Maps the numeric model code to a ContrType name, for example 17202 to "ACC7201-ZB-ZJ". Any
    ''' code not listed falls back to "ACC4100".
    ''' </summary>
    Public Shared Sub SetMmonitorName(ByVal ModValue As UInt16)
        If ModValue = 14100 Then
            MonitorName = "ACC4100"
        ElseIf ModValue = 14101 Then
            MonitorName = "ACC4100A"
        ElseIf ModValue = 14102 Then
            MonitorName = "ACC4100B"
        ElseIf ModValue = 15100 Then
            MonitorName = "ACC5100"
        ElseIf ModValue = 17100 Then
            MonitorName = "ACC7100"
        ElseIf ModValue = 17104 Then
            MonitorName = "ACC7100-4G"
        ElseIf ModValue = 17200 Then
            MonitorName = "ACC7200"
        ElseIf ModValue = 17201 Then
            MonitorName = "ACC7201"
        ElseIf ModValue = 17202 Then
            MonitorName = "ACC7201-ZB-ZJ"
        ElseIf ModValue = 11700 Then
            MonitorName = "ACC1700"
        Else
            MonitorName = "ACC4100"
        End If
    End Sub
    Public Shared Function LoadConfigsName(ByVal FileName As String) As String
        Dim X As XmlNode
        Dim ConName As String = Nothing
        Dim ContrType As Integer = 0
        Dim xmlDoc As XmlDocument = New XmlDocument
        Try
            xmlDoc.Load(FileName)
            ' Takes the first ConName element anywhere in the document. A missing file, malformed
            ' XML or a missing element all end in the Catch, which shows the message and returns
            ' Nothing.
            X = xmlDoc.SelectSingleNode("//ConName")
            ConName = Trim(X.InnerText)
            Return ConName
        Catch ex As Exception
            MsgBox(Info(info_Text.打开文件时出错), MsgBoxStyle.Exclamation, Info(info_Text.提示))
            Return ConName
        Finally
            xmlDoc = Nothing
        End Try
    End Function

    '限制文本框只能输入设定的字节数，每个中文算两个字节
    Public Sub ChkTxtMaxByte(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20)
        Dim i As Integer
        Dim tempNum As Integer
        If (GetStrByteNums(sender.Text) > MaxByte) Then '大于20字节
            ' The scan can start at half of MaxByte characters because a character counts at most
            ' 2 bytes. Example: with MaxByte 20, eleven Chinese characters (22 bytes) are cut to
            ' 10. "a" followed by ten Chinese characters (21 bytes) reaches 21 at eleven
            ' characters, so it keeps ten (19 bytes).
            For i = Int(MaxByte / 2) To MaxByte
                tempNum = GetStrByteNums(Left(sender.Text, i))
                If (tempNum = MaxByte) Then '字符串中中英文混搭达到了所要求的字节数，退出
                    sender.Text = Left(sender.Text, i)
                    ' The caret is moved to the end, because setting Text would otherwise leave it
                    ' elsewhere.
                    sender.SelectionStart = sender.Text.Length
                    Exit Sub
                ElseIf (tempNum > MaxByte) Then
                    sender.Text = Left(sender.Text, i - 1)
                    sender.SelectionStart = sender.Text.Length
                    Exit Sub '退出
                End If
            Next
        End If
    End Sub

    '获取字符串的字节数，每个中文算2个字节
    Public Function GetStrByteNums(ByVal tempStr As String) As Integer
        Dim i As Integer
        ' The implicit return variable starts at 0. Characters with codes below 256 add 1 and all
        ' others add 2, so an empty string gives 0.
        For i = 0 To Len(tempStr) - 1
            If (AscW(tempStr.Substring(i, 1)) < 256) Then
                GetStrByteNums = GetStrByteNums + 1
            Else
                GetStrByteNums = GetStrByteNums + 2
            End If
        Next
    End Function
End Class
