' Holds one block of device parameters at consecutive register addresses and moves it between the
' device and memory. Each Config keeps a default (InitValue), the value last read from the device
' (ModValue) and the value to be written (IndataValue). ReadConfig loads the block and sets both
' values alike, ReadModValue refreshes only the device-side value, and WriteConfig then sends each
' entry whose two values differ, one register per call, while advancing ProgressBar. How many
' registers are used depends on which shared Define_ACC5100 block the instance is and on
' MonitorVersion or RealTimeData(66).
Imports NorleNix.Common

Public Class BigConfig
    Private _Addr As UInt32
    Private _Name As String
    Private _ReadValue As Boolean
    ''' <summary>
    ''' List position matters: entry i stands for register Addr + i, and the read and write loops
    ''' index it by that offset.
    ''' </summary>
    Private _ConfigList As New List(Of Config)
    Public Property Addr() As UInt32
        Get
            Return _Addr
        End Get
        Set(ByVal value As UInt32)
            _Addr = value
        End Set
    End Property
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property
    Public Property IfRWValue() As Boolean
        Get
            Return _ReadValue
        End Get
        Set(ByVal value As Boolean)
            _ReadValue = value
        End Set
    End Property
    Public Property ConfigList() As List(Of Config)
        Get
            Return _ConfigList
        End Get
        Set(ByVal value As List(Of Config))
            _ConfigList = value
        End Set
    End Property
    ''' <summary>
    ''' InitValue must hold at least ConfigNum elements. Each entry starts with all three values
    ''' equal to its default, so nothing counts as changed until IndataValue is edited.
    ''' </summary>
    Public Sub New(ByVal InitValue() As UInt16, ByVal BigConfigAddr As UInt32, ByVal ConfigNum As Int16, ByVal _Name As String)
        Addr = BigConfigAddr
        Name = _Name
        For i As Integer = 0 To ConfigNum - 1
            Dim Config As New Config
            Config.InitValue = InitValue(i)
            Config.IndataValue = InitValue(i)
            Config.ModValue = InitValue(i)
            ' For example, Addr 100 and i 5 give address 105. The sum is narrowed to UShort, so it
            ' must stay within 0 to 65535.
            Config.Address = Addr + i
            Me.ConfigList.Add(Config)
        Next
    End Sub
    Public Function ReadConfig() As Boolean
        If ConfigList Is Nothing Then
            Return False
        End If
        Dim ConfigNum As Integer = ConfigList.Count
        ' Older firmware exposes fewer registers, so the read is shortened. For example, the
        ' Module block with MonitorVersion 16 skips the first branch and stops at the second,
        ' reading 39 registers.
        If Me Is Define_ACC5100.BigConfig_Compressor And MonitorVersion < 12 Then ConfigNum = 53
        If Me Is Define_ACC5100.BigConfig_Module And MonitorVersion < 15 Then
            ConfigNum = 34
        ElseIf Me Is Define_ACC5100.BigConfig_Module And MonitorVersion < 19 Then
            ConfigNum = 39
        ElseIf Me Is Define_ACC5100.BigConfig_Module And MonitorVersion < 21 Then
            ConfigNum = 44
        ElseIf Me Is Define_ACC5100.BigConfig_Module And MonitorVersion < 22 Then
            ConfigNum = 46
        End If
        If Me Is Define_ACC5100.BigConfig_Sensor And Define_ACC5100.RealTimeData(66) < 20 Then
            ConfigNum = 559
        End If
        ' On success, the values read are taken from Define_ACC5100.InData starting at index 0. On
        ' failure, the list is left untouched.
        If ReadWriteData(ModAddr, 3, Addr, ConfigNum, 0) Then
            For i As Integer = 0 To ConfigNum - 1
                ' Both values are set to the device value, so after a full read no entry counts as
                ' pending for WriteConfig. The debug line flags entries whose device value differs
                ' from the default.
                ConfigList(i).IndataValue = Define_ACC5100.InData(i)
                ConfigList(i).ModValue = Define_ACC5100.InData(i)
                debugPrint(ConfigList(i).Address & vbTab & ConfigList(i).InitValue & vbTab & ConfigList(i).IndataValue & IIf(ConfigList(i).InitValue.Equals(ConfigList(i).IndataValue), "", vbTab & "我们不一样"), False)
            Next
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Unlike ReadConfig, only ModValue is refreshed, so edits already held in IndataValue survive.
    ''' The debug line flags each entry whose edit differs from the device.
    ''' </summary>
    Public Function ReadModValue() As Boolean
        If ConfigList Is Nothing Then
            Return False
        End If
        Dim ConfigNum As Integer = ConfigList.Count
        Dim s As String = ""
        If Me Is Define_ACC5100.BigConfig_Compressor And MonitorVersion < 12 Then ConfigNum = 53
        If Me Is Define_ACC5100.BigConfig_Module And MonitorVersion < 15 Then
            ConfigNum = 34
        ElseIf Me Is Define_ACC5100.BigConfig_Module And MonitorVersion < 19 Then
            ConfigNum = 39
        ElseIf Me Is Define_ACC5100.BigConfig_Module And MonitorVersion < 21 Then
            ConfigNum = 44
        ElseIf Me Is Define_ACC5100.BigConfig_Module And MonitorVersion < 22 Then
            ConfigNum = 46
        End If
        If Me Is Define_ACC5100.BigConfig_Sensor And Define_ACC5100.RealTimeData(66) < 20 Then
            ConfigNum = 559
        End If
        If ReadWriteData(ModAddr, 3, Addr, ConfigNum, 0) Then
            For i As Integer = 0 To ConfigNum - 1
                ConfigList(i).ModValue = Define_ACC5100.InData(i)
                s = IIf(ConfigList(i).ModValue.Equals(ConfigList(i).IndataValue), "", vbTab & "我们不一样")
                debugPrint(ConfigList(i).Address & vbTab & ConfigList(i).IndataValue & vbTab & ConfigList(i).ModValue & s, False)
            Next
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' BarValue is the progress bar's starting point and AvgBar the share of the bar this block may
    ''' use. The method returns False on cancel or on a refused write.
    ''' </summary>
    Public Function WriteConfig(ByVal BarValue As Byte, ByVal AvgBar As Byte) As Boolean
        Dim Num_t As Double
        Dim Is_t As Boolean = False
        Dim i As Short
        ' For example, AvgBar 20 over 40 entries gives 0.5 per entry.
        Num_t = AvgBar / ConfigList.Count
        For i = 0 To ConfigList.Count - 1
            Is_t = False
            ' Only entries whose new value differs from the last device value are written.
            ' Unchanged entries still reach the cancel check and the progress update.
            If ConfigList(i).IndataValue <> ConfigList(i).ModValue Then
                If Me Is Define_ACC5100.BigConfig_Module Then
                    ' Password entries are skipped unless their matching Define_ACC5100 flag
                    ' allows writing. Indices past the register count of the current
                    ' MonitorVersion are also skipped, matching the limits used in ReadConfig.
                    If (i = 3 And Not (Define_ACC5100.IFWriteContrPassword)) Or (i = 9 And Not (Define_ACC5100.IFWriteMaintancePassword)) Or (i = 10 And Not (Define_ACC5100.IFWriteUserPassword)) _
                        Or (MonitorVersion < 15 And i >= 34) Then
                        Continue For
                    ElseIf (MonitorVersion < 19 And i >= 39) Or (i = 40 And Not (Define_ACC5100.IFWriteYunPassword)) Or (i = 42 And Not (Define_ACC5100.IFWriteLockPassword)) Then
                        Continue For
                    ElseIf MonitorVersion < 21 And i >= 44 Then
                        Continue For
                    ElseIf MonitorVersion < 22 And i >= 46 Then
                        Continue For
                    End If
                End If
                If Me Is Define_ACC5100.BigConfig_Compressor And MonitorVersion < 12 Then
                    If i >= 53 Then
                        Continue For
                    End If
                End If
                ' Is_t marks entries that older firmware stores at a tenth of the edited value.
                ' For example, an edit of 250 is sent as 25.
                If Me Is Define_ACC5100.BigConfig_Engine And MonitorVersion < 12 Then
                    If i = 47 Then
                        Is_t = True
                    End If
                End If
                If Me Is Define_ACC5100.BigConfig_AltConfig And MonitorVersion < 12 Then
                    If i = 2 Or i = 14 Or i = 26 Or i = 6 Or i = 18 Or i = 30 Then
                        Is_t = True
                    End If
                End If
                If Me Is Define_ACC5100.BigConfig_Compressor And MonitorVersion < 12 Then
                    If i = 48 Or i = 52 Then
                        Is_t = True
                    End If
                End If
                If Me Is Define_ACC5100.BigConfig_Sensor And Define_ACC5100.RealTimeData(66) < 20 Then
                    If i >= 559 Then
                        Continue For
                    End If
                End If
                debugPrint("写入参数地址" & ConfigList(i).Address & vbTab & "新值是" & ConfigList(i).IndataValue & vbTab & "旧值是" & ConfigList(i).ModValue, False)
                If Not CancelFlag Then
                    ' A value of 6 selects a single-register write to this entry's own address.
                    ' The value sent is integer-divided by 10 when Is_t is set.
                    If Not ReadWriteData(0, 6, ConfigList(i).Address, IIf(Is_t, ConfigList(i).IndataValue \ 10, ConfigList(i).IndataValue), 0) Then
                        If MsgBox(Info(ParaSet_ACC5100.info_Text.写入数据失败), vbOKCancel Or vbYesNo Or vbCritical Or vbQuestion) = vbRetry Then
                            i -= 1
                        Else
                            Return False
                        End If
                    End If
                ElseIf CancelFlag Then
                    CancelFlag = False
                    Return False
                End If
            End If
            ' The cancel check also runs on entries that needed no write, so a cancel stops the
            ' loop at the next entry. CancelFlag is reset before returning.
            If CancelFlag Then
                CancelFlag = False
                Return False
            End If
            ' For example, with 0.5 per entry and i at 10, the bar shows BarValue + 5.
            ProgressBar.Value = BarValue + CInt(i * Num_t)
        Next
        Return True
    End Function
    ''' <summary>
    ''' Restores every pending value to its default. A later WriteConfig then sends each default
    ''' that differs from the last value read.
    ''' </summary>
    Public Sub InitValue()
        For Each Config As Config In ConfigList
            Config.IndataValue = Config.InitValue
        Next
    End Sub
End Class
''' <summary>
''' A single register entry. Address is set by BigConfig from its base address plus the list index.
''' </summary>
Public Class Config
    Public Property Name() As String
    Public Property Address() As UShort
    Public Property InitValue() As UShort
    Public Property ModValue() As UShort
    Public Property IndataValue() As UShort
End Class
