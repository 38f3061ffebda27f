''' <summary>
''' Holds one block of consecutive parameter registers that starts at Addr, with one Config per
''' register, and moves the values between the device and the program. The constructor fills every
''' entry from a default array. ReadConfig copies device values into both IndataValue and ModValue.
''' ReadModValue refreshes only ModValue. WriteConfig sends each entry whose IndataValue differs
''' from ModValue. All three cap how many registers they touch by RealTimeData(66) and by which
''' shared Define_ACC7100 block this is, so a read must come before edits and writes for the
''' comparison to mean anything.
''' </summary>
Public Class BigConfig
    '该组相关参数的首地址
    Private _Addr As UInt32
    Public Property Addr() As UInt32
        Get
            Return _Addr
        End Get
        Set(ByVal value As UInt32)
            _Addr = value
        End Set
    End Property
    '该组参数名
    Private _Name As String
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property
    Private _ReadValue As Boolean
    Public Property IfRWValue() As Boolean
        Get
            Return _ReadValue
        End Get
        Set(ByVal value As Boolean)
            _ReadValue = value
        End Set
    End Property
    '该组参数包含的具体参数
    Private _ConfigList As New List(Of Config)
    Public Property ConfigList() As List(Of Config)
        Get
            Return _ConfigList
        End Get
        Set(ByVal value As List(Of Config))
            _ConfigList = value
        End Set
    End Property

    '构造函数，初始化模块
    Public Sub New(ByVal InitValue() As UInt16, ByVal BigConfigAddr As UInt32, ByVal ConfigNum As Int16, ByVal _Name As String)
        ' InitValue must hold at least ConfigNum items, or the loop throws. Register addresses run
        ' consecutively from Addr, so Addr 100 with ConfigNum 3 gives 100, 101 and 102.
        Addr = BigConfigAddr
        Name = _Name
        For count As Integer = 0 To ConfigNum - 1
            Dim TempConfig As New Config()
            TempConfig.InitValue = InitValue(count)
            TempConfig.IndataValue = InitValue(count)
            TempConfig.ModValue = InitValue(count)
            TempConfig.Address = Addr + count
            ConfigList.Add(TempConfig)
        Next
    End Sub

    '地址起始值 读取页的参数
    Public Function ReadConfig() As Boolean
        ' The ConfigList setter can replace the list with Nothing, so this guard returns False
        ' instead of throwing.
        If ConfigList Is Nothing Then
            Return False
        End If
        Dim DO_ConfigNum As Integer = 0
        ' The whole list is read by default. The blocks below lower the count only for particular
        ' blocks and RealTimeData(66) ranges.
        DO_ConfigNum = ConfigList.Count
        ' This chain changes only the compressor block. For RealTimeData(66) = 45, the first two
        ' tests fail and the third gives 48 registers. At 70 or above, the full list count stays.
        If (Define_ACC7100.RealTimeData(66) < 40) Then
            If (Me Is Define_ACC7100.BigConfig_Compressor) Then
                DO_ConfigNum = 35
            End If
        ElseIf Define_ACC7100.RealTimeData(66) < 41 Then
            If (Me Is Define_ACC7100.BigConfig_Compressor) Then
                DO_ConfigNum = 41
            End If
        ElseIf Define_ACC7100.RealTimeData(66) < 62 Then
            If (Me Is Define_ACC7100.BigConfig_Compressor) Then
                DO_ConfigNum = 48
            End If
        ElseIf Define_ACC7100.RealTimeData(66) < 70 Then
            If (Me Is Define_ACC7100.BigConfig_Compressor) Then
                DO_ConfigNum = 49
            End If
        End If

        ' The timer block reads 16 registers below 54 and 18 at exactly 54. At 55 or above it
        ' reads the full list.
        If (Me Is Define_ACC7100.BigConfig_Timer And Define_ACC7100.RealTimeData(66) < 54) Then
            DO_ConfigNum = 16
        ElseIf (Me Is Define_ACC7100.BigConfig_Timer And Define_ACC7100.RealTimeData(66) < 55) Then
            DO_ConfigNum = 18
        End If

        ' The engine block is recognised by its start address here, not by instance as the others
        ' are. It reads 65 registers below 58 and 68 from 58 to 63.
        If ((Addr = Mod_Enum_ACC7100.Addr_Config_Engine) And (Define_ACC7100.RealTimeData(66) < 58)) Then
            DO_ConfigNum = 65
        ElseIf ((Addr = Mod_Enum_ACC7100.Addr_Config_Engine) And (Define_ACC7100.RealTimeData(66) < 64)) Then
            DO_ConfigNum = 68
        End If

        ' The sensor block reads 510 registers below 65 and 522 at 65 and 66.
        If (Me Is Define_ACC7100.BigConfig_Sensor And (Define_ACC7100.RealTimeData(66) < 65)) Then
            DO_ConfigNum = 510
        ElseIf (Me Is Define_ACC7100.BigConfig_Sensor And (Define_ACC7100.RealTimeData(66) < 67)) Then
            DO_ConfigNum = 522
        End If

        If (Me Is Define_ACC7100.BigConfig_6000 And (Define_ACC7100.RealTimeData(66) < 67)) Then
            DO_ConfigNum = 2
        End If

        ' Function code 3 reads DO_ConfigNum registers starting at Addr, and the results land in
        ' Define_ACC7100.InData by index. A failed transfer returns False and leaves every entry
        ' unchanged.
        If Common_ACC7100.ReadWriteData(NorleNix.Common.ModAddr, 3, CUShort(Addr), DO_ConfigNum, 0, -1, 100) Then
            ' The fixed counts above assume the list is at least that long, or ConfigList(i)
            ' throws. Entries past DO_ConfigNum keep their earlier values.
            For i As Integer = 0 To DO_ConfigNum - 1
                ' Setting both values to the device value clears any pending edit, so WriteConfig
                ' sees nothing changed until IndataValue is edited again.
                ConfigList(i).IndataValue = Define_ACC7100.InData(i)
                ConfigList(i).ModValue = Define_ACC7100.InData(i)
                Dim str As String = ConfigList(i).Address & vbTab & ConfigList(i).InitValue & vbTab & ConfigList(i).IndataValue
                ' The debug line is tagged only when the device value differs from the built-in
                ' default.
                NorleNix.Common.debugPrint(str & IIf(ConfigList(i).InitValue.Equals(ConfigList(i).IndataValue), "", vbTab & "我们不一样"), False)
            Next
            Return True
        End If

        Return False
    End Function


    '地址起始值 读取页的参数
    Public Function ReadModValue() As Boolean
        ' The register count rules here repeat those in ReadConfig and must be kept in step with
        ' them and with the skips in WriteConfig.
        If ConfigList Is Nothing Then
            Return False
        End If
        Dim DO_ConfigNum As Integer = 0
        Dim str As String = ""
        DO_ConfigNum = ConfigList.Count
        If (Define_ACC7100.RealTimeData(66) < 40) Then
            If (Me Is Define_ACC7100.BigConfig_Compressor) Then
                DO_ConfigNum = 35
            End If
        ElseIf Define_ACC7100.RealTimeData(66) < 41 Then
            If (Me Is Define_ACC7100.BigConfig_Compressor) Then
                DO_ConfigNum = 41
            End If
        ElseIf Define_ACC7100.RealTimeData(66) < 62 Then
            If (Me Is Define_ACC7100.BigConfig_Compressor) Then
                DO_ConfigNum = 48
            End If
        ElseIf Define_ACC7100.RealTimeData(66) < 70 Then
            If (Me Is Define_ACC7100.BigConfig_Compressor) Then
                DO_ConfigNum = 49
            End If
        End If

        If (Me Is Define_ACC7100.BigConfig_Timer And Define_ACC7100.RealTimeData(66) < 54) Then
            DO_ConfigNum = 16
        ElseIf (Me Is Define_ACC7100.BigConfig_Timer And Define_ACC7100.RealTimeData(66) < 55) Then
            DO_ConfigNum = 18
        End If

        If ((Addr = Mod_Enum_ACC7100.Addr_Config_Engine) And (Define_ACC7100.RealTimeData(66) < 58)) Then
            DO_ConfigNum = 65
        ElseIf ((Addr = Mod_Enum_ACC7100.Addr_Config_Engine) And (Define_ACC7100.RealTimeData(66) < 64)) Then
            DO_ConfigNum = 68
        End If

        If (Me Is Define_ACC7100.BigConfig_Sensor And (Define_ACC7100.RealTimeData(66) < 65)) Then
            DO_ConfigNum = 510
        ElseIf (Me Is Define_ACC7100.BigConfig_Sensor And (Define_ACC7100.RealTimeData(66) < 67)) Then
            DO_ConfigNum = 522
        End If

        If (Me Is Define_ACC7100.BigConfig_6000 And (Define_ACC7100.RealTimeData(66) < 67)) Then
            DO_ConfigNum = 2
        End If

        ' Only ModValue is refreshed, so edits held in IndataValue survive. The debug tag marks
        ' entries where the device now differs from the edited value.
        If Common_ACC7100.ReadWriteData(NorleNix.Common.ModAddr, 3, CUShort(Addr), DO_ConfigNum, 0, -1, 100) Then
            For i As Integer = 0 To DO_ConfigNum - 1
                ConfigList(i).ModValue = Define_ACC7100.InData(i)
                str = IIf(ConfigList(i).ModValue.Equals(ConfigList(i).IndataValue), "", vbTab & "我们不一样")
                NorleNix.Common.debugPrint(ConfigList(i).Address & vbTab & ConfigList(i).IndataValue & vbTab & ConfigList(i).ModValue & str, False)
            Next
            Return True
        End If

        Return False
    End Function


    '写入全部参数
    Public Function WriteConfig(ByVal BarValue As Byte, ByVal AvgBar As Byte) As Boolean
        ' The progress step spreads AvgBar over the whole list. With BarValue 20, AvgBar 30 and 60
        ' entries, the step is 0.5, so at i = 10 the bar shows 25. An empty list skips the loop
        ' and returns True.
        Dim stepBarValue As Double = (AvgBar) / ConfigList.Count
        For i As Short = 0 To ConfigList.Count - 1
            ' Only entries whose edited value differs from the last device value are sent.
            ' Unchanged entries fall through to the cancel check and the progress update.
            If Not (ConfigList(i).IndataValue = ConfigList(i).ModValue) Then

                ' Entry 3 of the module block is sent only when IFWriteContrPassword is True.
                If (Me Is Define_ACC7100.BigConfig_Module) Then
                    If i = 3 And Define_ACC7100.IFWriteContrPassword = False Then
                        Continue For
                    End If
                End If

                ' These skips use the same RealTimeData(66) cutoffs as the reads, so no register
                ' past the range that was read is written. Continue For also skips the cancel
                ' check and the progress update for that entry.
                If (Define_ACC7100.RealTimeData(66) < 40) Then
                    If (Me Is Define_ACC7100.BigConfig_Compressor) Then
                        If i >= 35 Then
                            Continue For
                        End If
                    End If
                ElseIf Define_ACC7100.RealTimeData(66) < 41 Then
                    If (Me Is Define_ACC7100.BigConfig_Compressor) Then
                        If i >= 41 Then
                            Continue For
                        End If
                    End If
                ElseIf Define_ACC7100.RealTimeData(66) < 62 Then
                    If (Me Is Define_ACC7100.BigConfig_Compressor) Then
                        If (i >= 48) Then
                            Continue For
                        End If
                    End If
                ElseIf Define_ACC7100.RealTimeData(66) < 70 Then
                    If (Me Is Define_ACC7100.BigConfig_Compressor) Then
                        If (i >= 49) Then
                            Continue For
                        End If
                    End If
                End If


                If (Me Is Define_ACC7100.BigConfig_Timer) And (Define_ACC7100.RealTimeData(66) < 54) Then
                    If (i >= 16) Then
                        Continue For
                    End If
                ElseIf (Me Is Define_ACC7100.BigConfig_Timer) And (Define_ACC7100.RealTimeData(66) < 55) Then
                    If (i >= 18) Then
                        Continue For
                    End If
                End If

                ' Unlike the reads, the engine block is matched by instance here. The two tests
                ' are separate, but any index at 68 or more below 58 is already caught by the
                ' first.
                If (Me Is Define_ACC7100.BigConfig_Engine) Then
                    If i >= 65 And Define_ACC7100.RealTimeData(66) < 58 Then
                        Continue For
                    End If
                    If i >= 68 And Define_ACC7100.RealTimeData(66) < 64 Then
                        Continue For
                    End If
                End If

                If (Me Is Define_ACC7100.BigConfig_Sensor And (Define_ACC7100.RealTimeData(66) < 65)) Then
                    If (i >= 510) Then
                        Continue For
                    End If
                ElseIf (Me Is Define_ACC7100.BigConfig_Sensor And (Define_ACC7100.RealTimeData(66) < 67)) Then
                    If (i >= 522) Then
                        Continue For
                    End If
                End If

                If (Me Is Define_ACC7100.BigConfig_6000 And (Define_ACC7100.RealTimeData(66) < 67)) Then
                    If (i >= 2) Then
                        Continue For
                    End If
                End If

                ' IndataValue is logged as the new value and ModValue as the old one.
                NorleNix.Common.debugPrint("写入参数地址" & ConfigList(i).Address & vbTab & "新值是" & ConfigList(i).IndataValue & vbTab & "旧值是" & ConfigList(i).ModValue, False)
                ' CancelFlag is checked before each send, so a cancel stops the loop before that
                ' register is written.
                If Not NorleNix.Common.CancelFlag Then
                    '保存
                    If Not Common_ACC7100.ReadWriteData(NorleNix.Common.ModAddr, 6, ConfigList(i).Address, ConfigList(i).IndataValue, 0, -1, 100) Then
                        If (MsgBox(Common_ACC7100.Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.RetryCancel Or MsgBoxStyle.Exclamation) = MsgBoxResult.Retry) Then
                            ' Stepping i back makes Next revisit the same index, so Retry resends
                            ' this register. Cancel aborts with False, and registers already
                            ' written stay written.
                            i -= 1
                        Else
                            Return False
                        End If
                    End If
                Else
                    ' Clearing the flag here keeps a cancel from also ending the next operation
                    ' that checks it.
                    If NorleNix.Common.CancelFlag Then
                        NorleNix.Common.CancelFlag = False
                        Return False
                    End If
                End If
            End If
            ' A cancel raised during the send is caught here, and the flag is cleared before
            ' returning False.
            If NorleNix.Common.CancelFlag Then
                NorleNix.Common.CancelFlag = False
                Return False
            End If

            ' BarValue plus step times index must stay within the ProgressBar's range.
            NorleNix.Common.ProgressBar.Value = BarValue + CInt(stepBarValue * i)
        Next
        ' ModValue is not updated after a write, so sent entries still count as changed until the
        ' next ReadConfig or ReadModValue.
        Return True
    End Function

    ''' <summary>
    ''' This resets only the edited values to the defaults. A following WriteConfig then sends every
    ''' register whose device value differs from its default.
    ''' </summary>
    Public Sub InitValue()
        For Each cfg As Config In ConfigList
            cfg.IndataValue = cfg.InitValue
        Next
    End Sub

End Class
