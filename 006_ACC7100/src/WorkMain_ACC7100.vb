' Drives all communication with a connected monitor as a step-by-step state machine kept in the
' shared WorkNum. Each call to Main_BigCycle advances WorkNum by one and runs the matching case.
' Case 2 polls the monitor's name, version, bit and real-time registers and then picks the next
' pending request from the ComCmd flags. The later cases each carry out one request (remote
' control, configuration read or write, event logs, calibration data, character library, strings,
' Unicode tables) and return early when no request for them is pending. A communication failure
' usually leaves WorkNum at 0, so the next call lands in the reset case. The functions after
' Main_BigCycle read and check the monitor's stored character library and compare this program's
' version with the monitor's.
Imports System.IO.Ports
Imports System.Math
Imports System.Net.Sockets
Imports NorleNix
Imports NorleNix.Common
Module WorkMain_ACC7100
    ''' <summary>
    ''' Set only after case 2 has finished a full poll, and cleared by case 1. Together with
    ''' ComCmd.ReadUcode it sends the next call straight to Case 16, so that jump is only taken once
    ''' a poll has filled RealTimeData.
    ''' </summary>
    Private ReadUnicodeFlag As Boolean = False
    ''' <summary>
    ''' Called repeatedly, one step per call. WorkNum is incremented before the Select, so code that
    ''' wants case N to run next stores N - 1; for example the dispatcher stores 4 for a
    ''' configuration read and the following call runs Case 5. A case that ends without touching
    ''' WorkNum lets the next call move to the next case number.
    ''' </summary>
    Public Sub Main_BigCycle()


        ' Trace: after a communication failure WorkNum is 0, so this makes it 1 and the reset case
        ' runs. After a name mismatch case 2 leaves 1, so this makes it 2 and the poll is retried
        ' without clearing any requests.
        WorkNum += 1

        ' A positive calibration request takes priority over the sequence. WorkNum is forced to 9
        ' after the increment, so Case 9 runs in this same call.
        If (ComCmd.WriteJZData > 0) Then
            WorkNum = 9
        Else
            ' Case 1 raises ReadUcode but clears ReadUnicodeFlag. After a reset the order is
            ' therefore: reset, poll, then this jump to Case 16 on the call after the poll.
            If ComCmd.ReadUcode = True And ReadUnicodeFlag = True Then
                WorkNum = 16
            End If
        End If

        Select Case WorkNum
            ' Reset state, reached whenever WorkNum was left at 0. It clears the request flags
            ' listed here and raises RModeConfig and ReadUcode, so the first poll after it leads
            ' into the mode step and the Unicode read. Flags not named here, such as ReadJZData,
            ' ReadMonitorData and the black-box record flags, keep their values across a reset.
            Case 1
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.RData = 0
                ComCmd.WriteClearFlash = False
                ComCmd.WriteChars = False
                ComCmd.RLCDDisPlay = True
                ComCmd.RModeConfig = True
                ComCmd.ReadUcode = True
                ComCmd.ClearLabelStrWord = False
                ComCmd.WriteJZData = 0
                ComCmd.RemoteControl = 0
                ComCmd.ReadEventLog = False
                ComCmd.ClrEventLog = False
                ComCmd.WritePicture = False
                ReadUnicodeFlag = False
                ZK_Info.Restore_ZK = False
                ZK_Info.Restore_BZZK = False
                ComCmd.WriteLangString = False
                ProgressBar.Visible = False
                AlarmType = _AlarmType.无报警
                ProgressBar.Visible = False
                ProgressBar.Value = 0
                If Com_Err = False Then
                    Com_Refresh = True
                End If
            ' Poll step. The name and version words are read first as a short check; a monitor
            ' that reports a different name sends the machine back to this case on the next call
            ' instead of having its registers read.
            Case 2
                ' InData holds the words returned by the most recent ReadWriteData call and is
                ' overwritten by the next one. For that reason each block below is copied out
                ' before the following read.
                If Not ReadWriteData(ModAddr, 3, JianKongAddr + 65, 2, 0, -1, 100) Then
                    WorkNum = 0
                    Exit Sub
                End If

                SetMmonitorName(InData(0))
                MonitorVersion = InData(1)

                If MonitorName <> ModName Then
                    WorkNum = 1
                    Exit Sub
                End If
                '读批次信息
                If ZK_Info.Restore_ZK Then
                    ' The request is cleared before the attempt, so a failed restore only shows a
                    ' message and is not retried on the next poll.
                    ZK_Info.Restore_ZK = False
                    ProgressBar.Visible = True
                    ProgressBar.Value = 10
                    If NewZK_Write() Then
                        ProgressBar.Visible = False
                        MsgBox(Info(info_Text.恢复成功), MsgBoxStyle.Information, Info(info_Text.提示))
                    Else
                        ProgressBar.Visible = False
                        MsgBox(Info(info_Text.恢复失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    End If

                End If
                ' On this path a single write of 0 to register 20001 must succeed before
                ' ClrFlashZK_New is tried. ReadUnicode then refreshes ZK_Info whatever the outcome
                ' was.
                If ZK_Info.Restore_BZZK Then
                    ZK_Info.Restore_BZZK = False
                    If Not ReadWriteData(0, 6, 20001, 0, 0, -1, 100) Then
                        MsgBox(Info(info_Text.恢复失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    ElseIf ClrFlashZK_New() Then
                        MsgBox(Info(info_Text.恢复成功), MsgBoxStyle.Information, Info(info_Text.提示))
                    Else
                        MsgBox(Info(info_Text.恢复失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    End If
                    ReadUnicode()
                End If
                ' 47 words from register 0 go into BitData; BitData(0) supplies the alarm bits
                ' tested further down.
                If Not ReadWriteData(ModAddr, 3, 0, 47, 0, -1, 100) Then
                    WorkNum = 0
                    Exit Sub
                End If

                For i = 0 To 46
                    BitData(i) = InData(i)
                Next

                ' The 127-word block from JianKongAddr becomes RealTimeData. Entries 65 and 66
                ' repeat the name and version words read at JianKongAddr + 65, and entry 66 is the
                ' value PD_ZK_NewMethod tests.
                If Not ReadWriteData(ModAddr, 3, JianKongAddr, 127, 0, -1, 100) Then
                    WorkNum = 0
                    Exit Sub
                End If

                For i = 0 To 126
                    RealTimeData(i) = InData(i)
                Next
                ' The AIN8 block length depends on the version. Below 30 nothing is read, 30 to 60
                ' reads 18 words, 61 to 64 reads 19, and 65 or later reads 20. For example,
                ' version 63 takes the middle branch and fills RealTimeDataAIN8(0) to (18).
                If MonitorVersion >= 30 Then
                    If MonitorVersion >= 65 Then '高低压铂电阻
                        If Not ReadWriteData(ModAddr, 3, JianKongAIN8Addr, 20, 0, -1, 100) Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        For i = 0 To 19
                            RealTimeDataAIN8(i) = InData(i)
                        Next
                    ElseIf MonitorVersion >= 61 Then '旧V061
                        If Not ReadWriteData(ModAddr, 3, JianKongAIN8Addr, 19, 0, -1, 100) Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        For i = 0 To 18
                            RealTimeDataAIN8(i) = InData(i)
                        Next
                    Else
                        If Not ReadWriteData(ModAddr, 3, JianKongAIN8Addr, 18, 0, -1, 100) Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        For i = 0 To 17
                            RealTimeDataAIN8(i) = InData(i)
                        Next
                    End If
                End If
                ' Name and version are taken again from the block just read, so a change between
                ' the two reads is still caught by the comparison below.
                SetMmonitorName(RealTimeData(65))
                MonitorVersion = RealTimeData(66)

                If MonitorName <> ModName Then
                    WorkNum = 1
                    Exit Sub
                Else
                    ' Bit 1 is tested before bit 2, so when both are set the first alarm type
                    ' wins. With neither bit set the alarm is cleared.
                    If BitByteN(BitData(0), 1) = True Then
                        AlarmType = _AlarmType.警告报警
                    ElseIf BitByteN(BitData(0), 2) = True Then
                        AlarmType = _AlarmType.停机报警
                    Else
                        AlarmType = _AlarmType.无报警
                    End If

                    ' The 50 calibration words are refreshed on every poll. The four single sensor
                    ' entries (97, 141, 317 and 361) are reread only when ReadModdataCount runs
                    ' down, which is every third decrement.
                    If ComCmd.ReadJZData = True Then
                        If Not ReadWriteData(ModAddr, 3, CompanyJZAddr, 50, 0, -1, 100) Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        For i = 0 To 49
                            JZSJData(i) = InData(i)
                        Next
                        ' ReadModdataCount is shared with the configuration refresh below, which
                        ' reloads it with 15. When both refreshes are enabled, each poll
                        ' decrements it twice, and whichever path sees it reach zero reloads it
                        ' with its own period.
                        ReadModdataCount -= 1
                        If ReadModdataCount <= 0 Then
                            ReadModdataCount = 3
                            debugPrint("#############################################################################校准页面读取传感器配置", False)
                            If Not ReadWriteData(ModAddr, 3, Addr_Config_Sensor + 97, 1, 0, -1, 100) Then
                                WorkNum = 0
                                Exit Sub
                            Else
                                BigConfig_Sensor.ConfigList(97).ModValue = InData(0)
                            End If
                            If Not ReadWriteData(ModAddr, 3, Addr_Config_Sensor + 141, 1, 0, -1, 100) Then
                                WorkNum = 0
                                Exit Sub
                            Else
                                BigConfig_Sensor.ConfigList(141).ModValue = InData(0)
                            End If
                            If Not ReadWriteData(ModAddr, 3, Addr_Config_Sensor + 317, 1, 0, -1, 100) Then
                                WorkNum = 0
                                Exit Sub
                            Else
                                BigConfig_Sensor.ConfigList(317).ModValue = InData(0)
                            End If
                            If Not ReadWriteData(ModAddr, 3, Addr_Config_Sensor + 361, 1, 0, -1, 100) Then
                                WorkNum = 0
                                Exit Sub
                            Else
                                BigConfig_Sensor.ConfigList(361).ModValue = InData(0)

                            End If

                        End If
                    End If
                    ' Raised only after a complete poll, which lets the next call reach Case 16 if
                    ' ReadUcode is still pending.
                    ReadUnicodeFlag = True

                    ' Exiting here leaves WorkNum at 2. Later calls then step through cases 3 to
                    ' 16 one per call, each returning at once unless its flag is set, until Case
                    ' Else sends the machine back to polling.
                    If ComCmd.ReadMonitorData = False Then
                        Exit Sub
                    End If
                    ReadModdataCount -= 1
                    If ReadModdataCount <= 0 Then
                        ' Full refresh of the configuration values held in the monitor. The AIN8
                        ' block is read only from version 30 and ZDYString only from version 56,
                        ' the same thresholds used by the configuration read and write steps.
                        ReadModdataCount = 15
                        debugPrint("#############################################################################开始读取监控配置", False)
                        If BigConfig_Engine.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_Compressor.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_Module.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_Optional.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_Input.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_Output.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_Sensor.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_Maintain.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        If MonitorVersion >= 30 Then
                            If BigConfig_AIN8.ReadModValue = False Then
                                WorkNum = 0
                                Exit Sub
                            End If
                        End If
                        If MonitorVersion >= 56 Then
                            If BigConfig_ZDYString.ReadModValue = False Then
                                WorkNum = 0
                                Exit Sub
                            End If
                        End If
                    End If
                    ' Dispatch by priority: the first raised flag wins. Each target stores one
                    ' less than the case it selects because the next call increments first; for
                    ' example, RConfig stores 4 and Case 5 runs. With nothing pending WorkNum
                    ' becomes 1, so the next call polls again.
                    If ComCmd.RModeConfig Then
                        WorkNum = 2 '读工作模式
                    ElseIf ComCmd.RemoteControl <> 0 Then
                        WorkNum = 3 '远程控制
                    ElseIf ComCmd.RConfig Then
                        WorkNum = 4 '读配置
                    ElseIf ComCmd.WConfig Then
                        WorkNum = 5 '写配置
                    ElseIf ComCmd.ReadEventLog Then
                        WorkNum = 6 '读历史记录
                    ElseIf ComCmd.ClrEventLog Then
                        WorkNum = 7 '清除历史记录
                    ElseIf ComCmd.WriteJZData = &HFFFFFFFF Then
                        WorkNum = 8 '写校准数据
                    ElseIf ComCmd.WriteClearFlash Then
                        WorkNum = 9 '擦除字库
                    ElseIf ComCmd.WriteChars Then
                        WorkNum = 10 '写入字库
                    ElseIf ComCmd.WriteLangString Then
                        WorkNum = 11 '更新字符串
                    ElseIf ComCmd.ReadUcode Or ComCmd.ClearLabelStrWord Then
                        WorkNum = 12 '读扩展字库
                    ElseIf ComCmd.ReadMoreEventLog_Big Or ComCmd.ReadMoreEventLog_Small Then
                        WorkNum = 13 '一组大记录对一组小记录
                    ElseIf ComCmd.ClrMoreEventLog Then
                        WorkNum = 14  '清除黑匣子记录
                    Else
                        WorkNum = 1
                    End If
                End If
            ' This step reads nothing of its own and only clears RModeConfig. A mode request
            ' therefore costs one call before the sequence moves on to the next case.
            Case 3 ''2 '读工作模式
                If ComCmd.RModeConfig = False Then
                    Exit Sub
                End If
                ComCmd.RModeConfig = False
            Case 4 '3 '远程控制
                If ComCmd.RemoteControl = 0 Then
                    Exit Sub
                End If
                ' RemoteControl holds the target address plus one (1 addresses 0), which leaves 0
                ' free to mean no request. The value 0 is sent only while RemoteContorlFlag is 0.
                ' This case then sets the flag to 1, so later commands send &HFF00.
                If RemoteContorlFlag = 0 Then
                    If Not ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, 0, 0, -1, 100) Then
                        WorkNum = 0
                        Exit Sub
                    End If
                Else
                    If Not ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, &HFF00, 0, -1, 100) Then
                        WorkNum = 0
                        Exit Sub
                    End If
                End If
                RemoteContorlFlag = 1
                ComCmd.RemoteControl = 0
            Case 5 ''4 '读配置
                If ComCmd.RConfig = False Then
                    Exit Sub
                End If
                ' The configuration read waits while a Unicode read or Com_Hold is pending.
                ' Returning here keeps RConfig set, and Case 16 routes back to this case when it
                ' finishes with RConfig still raised.
                If ComCmd.ReadUcode = True Then Exit Sub
                If Com_Hold = True Then Exit Sub
                ' PD_ACC_Ver stops the read when this program is older than the version recorded
                ' in the monitor; the check applies only to monitors using the new library method.
                If Not PD_ACC_Ver() Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    RestoreInitPassword()
                    Exit Sub
                End If
                ' Blocks are read in a fixed order with fixed progress values. Any failure hides
                ' the bar, clears RConfig and sets WorkNum to 0, so the next call resets.
                ' RestoreInitPassword runs on the version and Timer failures and again right after
                ' the Module block succeeds, but not on later failures.
                ProgressBar.Value = 5
                If Not BigConfig_Timer.ReadConfig() Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 15
                If Not BigConfig_Engine.ReadConfig() Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 25
                If Not BigConfig_Compressor.ReadConfig() Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 35
                If Not BigConfig_Module.ReadConfig() Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                Else
                    RestoreInitPassword()
                End If
                ProgressBar.Value = 45
                If Not BigConfig_Optional.ReadConfig() Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If

                ProgressBar.Value = 50
                If Not BigConfig_Sensor.ReadConfig() Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If

                ProgressBar.Value = 60
                If Not BigConfig_Input.ReadConfig() Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If

                ProgressBar.Value = 65
                If Not BigConfig_Output.ReadConfig() Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 75


                If Not BigConfig_Maintain.ReadConfig() Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If


                ' Version gates: GSM and Cloud from 18, AIN8 from 30, RisePressCurve from 43,
                ' ZDYString from 56, RDPressCurve from 61 and BigConfig_6000 from 64. The write
                ' step in Case 6 uses the same thresholds.
                If MonitorVersion >= 18 Then
                    ProgressBar.Value = 80
                    If Not BigConfig_GSM.ReadConfig() Then
                        WorkNum = 0
                        ComCmd.RConfig = False
                        ProgressBar.Visible = False
                        MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If
                    ProgressBar.Value = 85
                    If Not BigConfig_Cloud.ReadConfig() Then
                        WorkNum = 0
                        ComCmd.RConfig = False
                        ProgressBar.Visible = False
                        MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If
                If MonitorVersion >= 30 Then
                    If Not BigConfig_AIN8.ReadConfig() Then
                        WorkNum = 0
                        ComCmd.RConfig = False
                        ProgressBar.Visible = False
                        MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If
                If MonitorVersion >= 43 Then
                    ProgressBar.Value = 90
                    If Not BigConfig_RisePressCurve.ReadConfig() Then
                        WorkNum = 0
                        ComCmd.RConfig = False
                        ProgressBar.Visible = False
                        MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If
                If MonitorVersion >= 61 Then
                    ProgressBar.Value = 95
                    If Not BigConfig_RDPressCurve.ReadConfig() Then
                        WorkNum = 0
                        ComCmd.RConfig = False
                        ProgressBar.Visible = False
                        MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If
                If MonitorVersion >= 56 Then
                    If Not BigConfig_ZDYString.ReadConfig() Then
                        WorkNum = 0
                        ComCmd.RConfig = False
                        ProgressBar.Visible = False
                        MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If
                If MonitorVersion >= 64 Then
                    If Not BigConfig_6000.ReadConfig() Then
                        WorkNum = 0
                        ComCmd.RConfig = False
                        ProgressBar.Visible = False
                        MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If
                ProgressBar.Value = 95
                Get_Config_string(False)
                ProgressBar.Value = 100
                ProgressBar.Visible = False
                ProgressBar.Value = 0
                ComCmd.RConfig = False
                ' ReadValueFlag is True only across the off-and-on toggle of fr.Enabled and is
                ' lowered right after it, so the raised value is seen only by what that toggle
                ' sets off.
                ReadValueFlag = True
                fr.Enabled = False
                fr.Enabled = True
                ReadValueFlag = False
                frmMain.Text = ModName & "  V" & Application.ProductVersion
                ReadOrNot = True
                MsgBox(Info(info_Text.读取配置完成), MsgBoxStyle.Information, Info(info_Text.提示))

            Case 6 '5 '写配置
                If ComCmd.WConfig = False Then
                    Exit Sub
                End If
                ' The configuration write also waits for a pending Unicode read, keeping WConfig
                ' set so the write is retried on a later pass.
                If ComCmd.ReadUcode = True Then Exit Sub
                If Not PD_ACC_Ver() Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    Exit Sub
                End If
                ' ReadModulePassword result: 0 shows a write-failure message, 2 exits quietly
                ' after hiding the bar, and any other value lets the write go on. Neither exit
                ' changes WorkNum, so the next call moves on to Case 7.
                Select Case ReadModulePassword()
                    Case 0
                        ComCmd.WConfig = False
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "写配置失败", False)
                        Exit Sub
                    Case 2
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        Exit Sub
                End Select
                ' ReadValueFlag is lowered before the same fr.Enabled toggle used after a read.
                ' The Com_Hold check comes after the toggle, so a held port still sees the toggle
                ' and then returns with WConfig set.
                ReadValueFlag = False
                fr.Enabled = False
                fr.Enabled = True
                If Com_Hold = True Then Exit Sub
                ' WriteZKFlag is used once: it raises ZK.WriteZiKuFlag for this write and is then
                ' cleared.
                If WriteZKFlag = True Then
                    ZK.WriteZiKuFlag = True
                    WriteZKFlag = False
                End If
                Set_Config_string_Position()
                ' After Set_Config_string_Position, a non-empty ZK.ByteNum on a non-USB link stops
                ' the write with a message and WorkNum 0. The reset case then clears WConfig.
                If USB_Com = False And Len(ZK.ByteNum) <> 0 Then
                    MsgBox(Info(info_Text.用户自定标签中存在以下新的字符_您可以通过USB连接后写入_或者您选择其它字符代替), MsgBoxStyle.Critical, Nothing)
                    WorkNum = 0
                    Exit Sub
                End If
                ' Monitors whose RealTimeData(66) is 52 or more keep their characters in ZK_Info.
                ' Older monitors go through ZK.ByteNum and the separate erase and write cases.
                If PD_ZK_NewMethod() = True Then
                    ZK.WriteZiKuFlag = False
                    If USB_Com = False And ZK_Info.ReWriteZK = True Then
                        MsgBox(Info(info_Text.用户自定标签中存在以下新的字符_您可以通过USB连接后写入_或者您选择其它字符代替), MsgBoxStyle.Critical, Nothing)
                        ComCmd.WConfig = False
                        Exit Sub
                    End If

                    ' When the pending new characters exceed the monitor's limit, ClearZK asks the
                    ' user and rereads the library, and both outcomes end this call. On success
                    ' WConfig stays raised, so the dispatcher later starts the write again with
                    ' the refreshed ZK_Info. On failure, WorkNum 0 and the cleared WConfig abandon
                    ' the write.
                    If Len(ZK_Info.NewZK_Str) > ZK_Info.NewZk_MaxNum Then
                        If Not ClearZK() Then
                            WorkNum = 0
                            ComCmd.WConfig = False
                            Exit Sub
                        Else
                            Exit Sub
                        End If
                    End If

                Else
                    ' Older method: pending characters with WriteZiKuFlag set raise
                    ' WriteClearFlash and WriteChars and return with WConfig still set. Because
                    ' WorkNum stays 6, the next calls step through Case 10 (erase) and Case 11
                    ' (write). Once WriteChars is clear, the dispatcher brings the request back
                    ' here to write the configuration. Otherwise ByteNum is emptied and the
                    ' pending characters are dropped.
                    If Len(ZK.ByteNum) = 0 Or ZK.WriteZiKuFlag = False Then
                        ZK.ByteNum = ""
                    ElseIf Len(ZK.ByteNum) <> 0 And ZK.WriteZiKuFlag = True Then
                        ComCmd.WriteClearFlash = True
                        ComCmd.WriteChars = True
                    End If
                    If ComCmd.WriteChars Then Exit Sub
                End If

                ProgressBar.Visible = True
                ProgressBar.Value = 40
                BtnCancel.Visible = True
                ProgressBar.Visible = True
                ProgressBar.Value = 41
                ' Every block's ReadModValue runs, under the same version gates, before any
                ' WriteConfig call, so a failed read stops the step before the writes begin. Each
                ' failure path clears WConfig, hides the bar and Cancel button, restores the
                ' initial password and sets WorkNum 0.
                If Not BigConfig_Timer.ReadModValue() Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 42
                If Not BigConfig_Engine.ReadModValue() Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 44
                If Not BigConfig_Compressor.ReadModValue() Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 45
                If Not BigConfig_Module.ReadModValue() Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If

                ProgressBar.Value = 48
                If Not BigConfig_Optional.ReadModValue() Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If

                ProgressBar.Value = 50
                If Not BigConfig_Sensor.ReadModValue() Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If

                ProgressBar.Value = 51
                If Not BigConfig_Input.ReadModValue() Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If

                ProgressBar.Value = 53
                If Not BigConfig_Output.ReadModValue() Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If

                ProgressBar.Value = 55
                If Not BigConfig_Maintain.ReadModValue() Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If


                If MonitorVersion >= 18 Then
                    ProgressBar.Value = 56
                    If Not BigConfig_GSM.ReadModValue() Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If
                    ProgressBar.Value = 58
                    If Not BigConfig_Cloud.ReadModValue() Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If
                If MonitorVersion >= 30 Then
                    If Not BigConfig_AIN8.ReadModValue() Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If
                If MonitorVersion >= 43 Then
                    If Not BigConfig_RisePressCurve.ReadModValue() Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If
                If MonitorVersion >= 61 Then
                    If Not BigConfig_RDPressCurve.ReadModValue() Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If
                If MonitorVersion >= 56 Then
                    If Not BigConfig_ZDYString.ReadModValue() Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If
                If MonitorVersion >= 64 Then
                    If Not BigConfig_6000.ReadModValue() Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If

                ' The writes follow the read order, and a failure takes the same cleanup path as
                ' the reads. Blocks already written before the failing one keep their new values.
                If Not BigConfig_Timer.WriteConfig(58, 1) Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                If Not BigConfig_Engine.WriteConfig(59, 1) Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                If Not BigConfig_Compressor.WriteConfig(60, 1) Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                ' On monitors before version 11, Module entry 2 is limited to 2 before the write;
                ' for example, an IndataValue of 3 is lowered to 2 and stays lowered in ConfigList
                ' afterwards.
                If MonitorVersion < 11 And BigConfig_Module.ConfigList(2).IndataValue > 2 Then
                    BigConfig_Module.ConfigList(2).IndataValue = 2
                End If
                If Not BigConfig_Module.WriteConfig(61, 1) Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                If Not BigConfig_Optional.WriteConfig(62, 1) Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                If Not BigConfig_Sensor.WriteConfig(63, 1) Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                If Not BigConfig_Input.WriteConfig(64, 1) Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                If Not BigConfig_Output.WriteConfig(65, 1) Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                If Not BigConfig_Maintain.WriteConfig(66, 1) Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                If MonitorVersion >= 18 Then
                    If Not BigConfig_GSM.WriteConfig(67, 1) Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If
                    If Not BigConfig_Cloud.WriteConfig(68, 1) Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If
                If MonitorVersion >= 30 Then
                    If Not BigConfig_AIN8.WriteConfig(69, 1) Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If
                If MonitorVersion >= 43 Then
                    If Not BigConfig_RisePressCurve.WriteConfig(70, 1) Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If
                If MonitorVersion >= 61 Then
                    If Not BigConfig_RDPressCurve.WriteConfig(71, 0) Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If
                If MonitorVersion >= 56 Then
                    If Not BigConfig_ZDYString.WriteConfig(71, 5) Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If
                If MonitorVersion >= 64 Then
                    If Not BigConfig_6000.WriteConfig(76, 2) Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If
                ''写入图片帧旨令
                If (ComCmd.WritePicture) Then
                    ' The picture write is one-shot: the flag is cleared before WritePicture(80,
                    ' 100) runs, so a failed attempt is not repeated by a later write.
                    ComCmd.WritePicture = False
                    If (WritePicture(80, 100) = False) Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If


                ' With the configuration written, new-method monitors that have pending characters
                ' or an earlier failed library write (ReWriteZK) get NewZK_Write now. A failure
                ' sets ReWriteZK, so a later write repeats the library write, and over a non-USB
                ' link it refuses to start.
                ComCmd.WConfig = False
                ProgressBar.Visible = False
                BtnCancel.Visible = False
                If PD_ZK_NewMethod() = True Then
                    If Len(ZK.ByteNum) = 0 And ZK_Info.ReWriteZK = False Then
                        MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(info_Text.提示))
                    Else
                        ProgressBar.Visible = True
                        ProgressBar.Value = 10
                        If NewZK_Write() = True Then
                            ProgressBar.Visible = False
                            MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(info_Text.提示))
                        Else
                            ProgressBar.Visible = False
                            ZK_Info.ReWriteZK = True
                            MsgBox(Info(info_Text.写字库失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        End If
                    End If
                Else
                    MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(info_Text.提示))
                End If
            ' Success and failure both clear ReadEventLog, so the read is not repeated; only a
            ' failure resets through WorkNum 0.
            Case 7 '6 '读历史记录
                If ComCmd.ReadEventLog = False Then
                    Exit Sub
                End If
                If ReadEventlog() = True Then
                    ProgressBar.Visible = False
                    ComCmd.ReadEventLog = False
                    MsgBox(Info(info_Text.读历史记录成功), MsgBoxStyle.Information, ModName)
                Else
                    WorkNum = 0
                    ComCmd.ReadEventLog = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.读历史记录失败), MsgBoxStyle.Information, ModName)
                End If
            Case 8 '7 '清除历史记录
                If ComCmd.ClrEventLog = False Then
                    Exit Sub
                End If
                ' Same password rule as the configuration write. ClrEventLog is cleared on every
                ' path out of this case.
                Select Case ReadModulePassword()
                    Case 0
                        ComCmd.ClrEventLog = False
                        MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    Case 2
                        ComCmd.ClrEventLog = False
                        ProgressBar.Visible = False
                        Exit Sub
                End Select
                If Not ClearEvent() Then
                    MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    ComCmd.ClrEventLog = False
                Else
                    MsgBox(Info(info_Text.清除历史记录成功), MsgBoxStyle.Information, Info(info_Text.提示))
                End If
                ComCmd.ClrEventLog = False
            Case 9 '8 '写校准数据
                If ComCmd.WriteJZData = 0 Then
                    Exit Sub
                End If
                '纯铂电阻
                If (ComCmd.WriteJZData And 65535) = 10 + Mod_Enum_ACC7100.Addr_Config_Module Or (ComCmd.WriteJZData And 65535) = 11 + Mod_Enum_ACC7100.Addr_Config_Module Then
                    ' The low 16 bits of WriteJZData hold the first register to write; for
                    ' example, &H12345 gives &H2345. Targets 10 or 11 above Addr_Config_Module use
                    ' the lock password, and any other target uses the module password, with the
                    ' same 0 and 2 results as elsewhere.
                    Select Case ReadLockPassword()
                        Case 0
                            ComCmd.WriteJZData = 0
                            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                            Exit Sub
                        Case 2
                            ComCmd.WriteJZData = 0
                            ProgressBar.Visible = False
                            Exit Sub
                    End Select
                Else
                    Select Case ReadModulePassword()
                        Case 0
                            ComCmd.WriteJZData = 0
                            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                            Exit Sub
                        Case 2
                            ComCmd.WriteJZData = 0
                            ProgressBar.Visible = False
                            Exit Sub
                    End Select
                End If

                ' One word is written per JZDataBuf entry, at consecutive registers; for example,
                ' a start of 500 with three entries writes 500, 501 and 502. JZFFFFEnable is reset
                ' after a complete pass, so it covers one write only.
                For i = 0 To JZDataBuf.Length - 1
                    If JZDataBuf(i) = 65535 And JZFFFFEnable = False Then
                        '纯铂电阻配置0xFFFF时不写
                    Else
                        ' A failed write abandons the rest of the buffer, clears the request and
                        ' resets. Registers already written keep their new values, and
                        ' JZFFFFEnable is left as it was.
                        If Not ReadWriteData(ModAddr, 6, (ComCmd.WriteJZData And 65535) + i, JZDataBuf(i), 0, -1, 100) Then
                            WorkNum = 0
                            ComCmd.WriteJZData = 0
                            Exit Sub
                        End If
                    End If
                Next
                JZFFFFEnable = False
                ComCmd.WriteJZData = 0
            ' The request is cleared after ClrFlashZK without any result being checked. Case 11
            ' waits on this flag, so the character write cannot run while an erase is still
            ' requested.
            Case 10  '9 '擦除字库
                If ComCmd.WriteClearFlash = False Then
                    Exit Sub
                End If
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString() & "########################################################################ClrFlashZK()", False)
                ClrFlashZK()
                ComCmd.WriteClearFlash = False
            Case 11 '10 '写入字库
                If ComCmd.WriteChars = False Then
                    Exit Sub
                End If
                If ComCmd.WriteClearFlash Then
                    Exit Sub
                End If
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString() & "########################################################################WriteFlashZK()", False)
                ' ZK.WriteChineseFail decides the outcome. On failure the Unicode step is skipped
                ' and WorkNum 0 resets, and the reset case also clears WriteChars. On success both
                ' WriteChars and WriteZiKuFlag are cleared.
                WriteFlashZK(0, 30)

                ''加载自定义字符串
                If (ZK.WriteChineseFail = True) Then
                    ZK.WriteChineseFail = False
                    ZK.WriteZiKuFlag = False
                    WorkNum = 0
                Else
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString() & "########################################################################WriteUcode()", False)
                    WriteUcode(30, 40)
                    ComCmd.WriteChars = False
                    ZK.WriteZiKuFlag = False
                End If

            ' The string update waits until both the erase and the character-write requests are
            ' clear, so after a library write the strings are written last.
            Case 12 '11 '更新字符串
                If (ComCmd.WriteClearFlash = True) Then
                    Exit Sub
                End If
                If (ComCmd.WriteChars = True) Then
                    Exit Sub
                End If
                If (ComCmd.WriteLangString = False) Then
                    Exit Sub
                End If
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString() & "########################################################################WriteFlashString()  WriteClearFlash :" &
                           ComCmd.WriteClearFlash.ToString() & "   WriteChars :" & ComCmd.WriteChars.ToString() & "   WriteLangString :" & ComCmd.WriteLangString.ToString(), False)
                ' New method: after WriteFlashString, if ZK_Info.LangString_WriteZk is set the new
                ' characters are written too. When they exceed NewZk_MaxNum the library is first
                ' cleared through ClearZK. A successful ClearZK ends the call with WriteLangString
                ' still set, so the dispatcher comes back here later; every other ending clears
                ' the flag.
                If (PD_ZK_NewMethod()) Then
                    WriteFlashString(40, 80)
                    If (ZK_Info.LangString_WriteZk = True) Then
                        If Len(ZK_Info.NewZK_Str) > ZK_Info.NewZk_MaxNum Then
                            If Not ClearZK() Then
                                WorkNum = 0
                                ComCmd.WriteLangString = False
                                ProgressBar.Visible = False
                                Exit Sub
                            Else
                                Exit Sub
                            End If
                        End If
                        If NewZK_Write() = False Then
                            WorkNum = 0
                            ComCmd.WriteLangString = False
                            ProgressBar.Visible = False
                            MsgBox(Info(info_Text.写字库失败), MsgBoxStyle.Information, Info(info_Text.提示))
                            Exit Sub
                        End If
                    End If
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(info_Text.提示))   '写字库
                Else
                    WriteFlashString(40, 80)
                End If
                ComCmd.WriteLangString = False




            ' Unicode read on the older layout. The four words at 20000 give the sizes of four
            ' groups, and the words from 20004 hold the groups back to back in the order HZ, OHZ,
            ' OASC, Label.
            Case 13 '12 '读扩展字库
                If ComCmd.ReadUcode = False And ComCmd.ClearLabelStrWord = False Then
                    Exit Sub
                End If
                ComCmd.ReadUcode = False
                ' ClearLabelStrWord first sends the twelve-character "0" string to register 20002
                ' through ReadWriteZiKu. Its result is not checked, and the flag is cleared either
                ' way.
                If ComCmd.ClearLabelStrWord Then
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString() & "读扩展UCODE  清除用户Unicode计数", False)
                    ReadWriteZiKu(ModAddr, 10, 20002, 12, "000000000000", -1, -1)
                End If
                ComCmd.ClearLabelStrWord = False
                If Not ReadWriteData(ModAddr, 3, 20000, 4, 0, -1, 100) Then
                    WorkNum = 0
                    Exit Sub
                End If

                ' A first count above 1000 is treated as invalid: WStrWordUcodeFlag is raised and
                ' no ZK field changes. ReadUcode was already cleared above, so the read is not
                ' retried.
                If (InData(0) > 1000) Then
                    ZK.WStrWordUcodeFlag = True
                    Exit Sub
                End If

                ZK.ZK_Num_HZ = InData(0)
                ZK.ZK_Num_OHZ = InData(1)
                ZK.ZK_Num_OASC = InData(2)
                ZK.ZK_Num_Label = InData(3)

                ' One read covers all four groups, so the sum of the counts sets its length. A sum
                ' of 0 still calls ReadWriteData, with a length of 0.
                If Not ReadWriteData(ModAddr, 3, 20004, ZK.ZK_Num_HZ + ZK.ZK_Num_OHZ + ZK.ZK_Num_OASC + ZK.ZK_Num_Label, 0, -1, 100) Then
                    WorkNum = 0
                    Exit Sub
                End If

                ZK.StrWord = ""
                ZK.StrWordUcode = ""

                ZK.OtherStrWord = ""
                ZK.OtherStrWordUcode = ""
                ZK.OtherStrAsc = ""
                ZK.OtherStrAscUcode = ""
                ZK.LabelStrWord = ""
                ZK.LabelStrWordUcode = ""
                For i As Integer = 0 To ZK.ZK_Num_HZ - 1
                    ' Each word becomes four hex digits. Adding &H10000 forces a five-digit Hex
                    ' result and Mid drops the leading 1, so &H41 gives "10041" and then "0041".
                    ' ChrW turns the same digits back into the character, "A".
                    Dim btmp As String = Mid(Hex(InData(i) + &H10000), 2, 4)
                    ZK.StrWordUcode = ZK.StrWordUcode & btmp
                    ZK.StrWord = ZK.StrWord + ChrW(CInt("&h" & btmp))
                Next
                ' The InData offsets add up the earlier counts. For example, with counts 3, 2, 0
                ' and 1, the OHZ words are InData(3) and (4) and the single Label word is
                ' InData(5).
                For i As Integer = 0 To ZK.ZK_Num_OHZ - 1
                    Dim btmp As String = Mid(Hex(InData(i + ZK.ZK_Num_HZ) + &H10000), 2, 4)
                    ZK.OtherStrWordUcode = ZK.OtherStrWordUcode & btmp
                    ZK.OtherStrWord = ZK.OtherStrWord + ChrW(CInt("&h" & btmp))
                Next
                For i As Integer = 0 To ZK.ZK_Num_OASC - 1
                    Dim btmp As String = Mid(Hex(InData(i + ZK.ZK_Num_HZ + ZK.ZK_Num_OHZ) + &H10000), 2, 4)
                    ZK.OtherStrAscUcode = ZK.OtherStrAscUcode & btmp
                    ZK.OtherStrAsc = ZK.OtherStrAsc + ChrW(CInt("&h" & btmp))
                Next
                For i As Integer = 0 To ZK.ZK_Num_Label - 1
                    Dim btmp As String = Mid(Hex(InData(i + ZK.ZK_Num_HZ + ZK.ZK_Num_OHZ + ZK.ZK_Num_OASC) + &H10000), 2, 4)
                    ZK.LabelStrWordUcode = ZK.LabelStrWordUcode & btmp
                    ZK.LabelStrWord = ZK.LabelStrWord + ChrW(CInt("&h" & btmp))
                Next

                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString() & "StrWord读扩展UCODE: " & ZK.StrWord.Length & vbTab & ZK.StrWord, False)
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString() & "OtherStrWord读扩展UCODE: " & ZK.OtherStrWord.Length & vbTab & ZK.OtherStrWord, False)
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString() & "OtherStrAsc读扩展UCODE: " & ZK.OtherStrAsc.Length & vbTab & ZK.OtherStrAsc, False)
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString() & "LabelStrWord读扩展UCODE: " & ZK.LabelStrWord.Length & vbTab & ZK.LabelStrWord, False)
                ' This is the second clear of ReadUcode; the first, at the start of the case,
                ' comes before any read could fail.
                ComCmd.ReadUcode = False
            Case 14 '13 '一组大记录对一组小记录
                If ComCmd.ReadMoreEventLog_Big = False And ComCmd.ReadMoreEventLog_Small = False Then
                    Exit Sub
                End If
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString() & "黑匣子记录Work0", False)
                ' Big and small record reads run in the same call, big first. Each flag is cleared
                ' before its read, so a failed read is not retried, and a failed big read resets
                ' and skips the small read. The form is refreshed only when fr is a
                ' Frm_DataAnalysis.
                If ComCmd.ReadMoreEventLog_Big Then
                    ComCmd.ReadMoreEventLog_Big = False '清除标志位
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString() & "黑匣子记录ReadMoreEventlog_Big()前", False)
                    If ReadMoreEventlog_Big() Then
                        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString() & "黑匣子记录ReadMoreEventlog_Big()后", False)
                        ProgressBar.Visible = False
                        ProgressBar.Visible = False
                        If TypeOf (fr) Is Frm_DataAnalysis Then
                            Dim DAfrm As Frm_DataAnalysis = fr
                            DAfrm.UI_ReadLog()

                        End If
                        MsgBox(Info(info_Text.读历史记录成功), MsgBoxStyle.Information, Info(info_Text.提示))
                    Else
                        WorkNum = 0
                        ProgressBar.Visible = False
                        ComCmd.ReadMoreEventLog_Big = False
                        MsgBox(Info(info_Text.读历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If

                If ComCmd.ReadMoreEventLog_Small Then
                    ComCmd.ReadMoreEventLog_Small = False '清除标志位
                    If ReadMoreEventlog_Small(MoreEventRecord_SmallAddr) Then
                        ProgressBar.Visible = False

                        If TypeOf (fr) Is Frm_DataAnalysis Then
                            Dim DAfrm As Frm_DataAnalysis = fr
                            DAfrm.ReadLog_Small()
                        End If
                    Else
                        WorkNum = 0
                        ProgressBar.Visible = False
                        MsgBox(Info(info_Text.读历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If
                Else
                End If
            Case 15 '14 '清除黑匣子记录
                If ComCmd.ClrMoreEventLog = False Then
                    Exit Sub
                End If
                ' The request is used up before the password prompt, so a failed or declined
                ' password ends it. Unlike the other password checks, result 2 here also shows the
                ' failure message.
                ComCmd.ClrMoreEventLog = False
                Select Case ReadModulePassword()
                    Case 0
                        MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    Case 2
                        ProgressBar.Visible = False
                        MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                End Select
                If Not ClearMoreEvent() Then
                    MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                Else
                    MsgBox(Info(info_Text.清除历史记录成功), MsgBoxStyle.Information, Info(info_Text.提示))
                    If TypeOf (fr) Is Frm_DataAnalysis Then
                        Dim DAfrm As Frm_DataAnalysis = fr
                        DAfrm.ClearLog_Handler()
                    End If
                End If

                ComCmd.ClrMoreEventLog = False


            Case 16
                ' Unicode read reached from the top of Main_BigCycle. ReadConVer first refreshes
                ' the version words, so PD_ZK_NewMethod decides on current data.
                If ComCmd.ReadUcode = False Then
                    Exit Sub
                End If


                ''''读监控版本号，主要是为了适配其它模块，
                ''''减小测试工作量  
                ''''ACC7100不需要单独读取
                If ReadConVer() = False Then
                    WorkNum = 0
                    Exit Sub
                End If

                If PD_ZK_NewMethod() = True Then
                    If ReadUnicode() = False Then
                        ' ReadUnicode sets WorkNum 0 only on a communication failure. When it
                        ' returns False with WorkNum still 16, the stored counts were invalid, so
                        ' the request is dropped instead of resetting.
                        If WorkNum <> 0 Then
                            ComCmd.ReadUcode = False
                            Exit Sub
                        End If
                        WorkNum = 0
                        Exit Sub
                    End If

                    ' The library check runs only over USB and only when new characters are
                    ' present. CheckZK result 1 marks the library good, 0 resets, and any other
                    ' value asks whether to rewrite. Declining, or a failed rewrite, leaves
                    ' ReWriteZK set, which makes later configuration writes over a non-USB link
                    ' refuse to start.
                    If USB_Com = True And ZK_Info.NewZK_Num > 0 Then
                        Dim iStatus As Integer = CheckZK()
                        If iStatus = 1 Then
                            ZK_Info.ReWriteZK = False
                        ElseIf iStatus = 0 Then
                            WorkNum = 0
                            Exit Sub
                        Else
                            Dim result As MsgBoxResult = MsgBox(Info(info_Text.字库不正确是否重写字库), MsgBoxStyle.OkCancel + MsgBoxStyle.Information, Info(info_Text.提示))
                            If result = MsgBoxResult.Ok Then
                                ProgressBar.Visible = True
                                ProgressBar.Value = 10
                                If NewZK_Write() Then
                                    ProgressBar.Visible = False
                                    ZK_Info.ReWriteZK = False
                                    MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(info_Text.提示))
                                Else
                                    ProgressBar.Visible = False
                                    ZK_Info.ReWriteZK = True
                                    MsgBox(Info(info_Text.写字库失败), MsgBoxStyle.Information, Info(info_Text.提示))
                                End If
                            ElseIf result = MsgBoxResult.Cancel Then
                                ZK_Info.ReWriteZK = True
                            End If
                        End If
                    End If


                Else
                    ''旧版小字库UCODE数量读取
                    If Not ReadWriteData(ModAddr, 3, 20000, 4, 0, -1, 100) Then
                        WorkNum = 0
                        Exit Sub
                    End If

                    ' Same invalid-count rule as Case 13, except that ReadUcode is cleared here
                    ' because this case has not cleared it yet.
                    If (InData(0) > 1000) Then
                        ZK.WStrWordUcodeFlag = True
                        ComCmd.ReadUcode = False
                        Exit Sub
                    End If

                    ZK.ZK_Num_HZ = InData(0)
                    ZK.ZK_Num_OHZ = InData(1)
                    ZK.ZK_Num_OASC = InData(2)
                    ZK.ZK_Num_Label = InData(3)

                    If Not ReadWriteData(ModAddr, 3, 20004, ZK.ZK_Num_HZ + ZK.ZK_Num_OHZ + ZK.ZK_Num_OASC + ZK.ZK_Num_Label, 0, -1, 100) Then
                        WorkNum = 0
                        Exit Sub
                    End If
                    ZK.StrWordUcode = ""
                    ZK.StrWord = ""
                    ZK.OtherStrWordUcode = ""
                    ZK.OtherStrWord = ""
                    ZK.OtherStrAscUcode = ""
                    ZK.OtherStrAsc = ""
                    ZK.LabelStrWordUcode = ""
                    ZK.LabelStrWord = ""
                    For i As Integer = 0 To ZK.ZK_Num_HZ - 1
                        Dim btmp As String = Mid(Hex(InData(i) + &H10000), 2, 4)

                        ZK.StrWordUcode = ZK.StrWordUcode & btmp
                        ZK.StrWord = ZK.StrWord + ChrW(CInt("&h" & btmp))
                    Next
                    For i As Integer = 0 To ZK.ZK_Num_OHZ - 1
                        Dim btmp As String = Mid(Hex(InData(i + ZK.ZK_Num_HZ) + &H10000), 2, 4)
                        ZK.OtherStrWordUcode = ZK.OtherStrWordUcode & btmp
                        ZK.OtherStrWord = ZK.OtherStrWord + ChrW(CInt("&h" & btmp))
                    Next
                    For i As Integer = 0 To ZK.ZK_Num_OASC - 1
                        Dim btmp As String = Mid(Hex(InData(i + ZK.ZK_Num_HZ + ZK.ZK_Num_OHZ) + &H10000), 2, 4)
                        ZK.OtherStrAscUcode = ZK.OtherStrAscUcode & btmp
                        ZK.OtherStrAsc = ZK.OtherStrAsc + ChrW(CInt("&h" & btmp))
                    Next
                    For i As Integer = 0 To ZK.ZK_Num_Label - 1
                        Dim btmp As String = Mid(Hex(InData(i + ZK.ZK_Num_HZ + ZK.ZK_Num_OHZ + ZK.ZK_Num_OASC) + &H10000), 2, 4)
                        ZK.LabelStrWordUcode = ZK.LabelStrWordUcode & btmp
                        ZK.LabelStrWord = ZK.LabelStrWord + ChrW(CInt("&h" & btmp))
                    Next
                End If
                ' ReadUcode is cleared here; the exits above keep it set, except where the counts
                ' are invalid.
                ComCmd.ReadUcode = False
                ' A fresh real-time block is read after the Unicode step. If a configuration read
                ' is pending, WorkNum 4 makes the next call run Case 5. Otherwise WorkNum stays 16
                ' and Case Else sends the machine back to polling.
                If Not ReadWriteData(ModAddr, 3, JianKongAddr, 127, 0, -1, 100) Then
                    WorkNum = 0
                    Exit Sub
                End If
                If ComCmd.RConfig = True Then WorkNum = 4

        ''----------------------------------------------------------------------------------       
            Case Else
                ' Any value past the last case, including the 17 reached after Case 16, becomes 1,
                ' so the following call polls.
                WorkNum = 1
        End Select
    End Sub
    ''' <summary>
    ''' Clears the factory-debug password state and puts Module entry 3 back to its InitValue. The
    ''' configuration read and write steps call it on their failure paths, and the read calls it
    ''' once more right after the Module block loads.
    ''' </summary>
    Public Sub RestoreInitPassword()
        '工厂调试密码还原
        IFWriteContrPassword = False
        '管理员密码还原到初始值
        BigConfig_Module.ConfigList(3).IndataValue = BigConfig_Module.ConfigList(3).InitValue
    End Sub
    '读字库新方法
    Public Function ReadUnicode() As Boolean
        ' Refreshes ZK_Info from the monitor on new-method monitors and returns True without
        ' reading on older ones. It reads the repaired-character block (count at 14000, characters
        ' from 14001) and then the new-character block (four words at 20000, characters from
        ' 20004). A communication failure sets WorkNum 0 and returns False. Invalid counts return
        ' False without touching WorkNum, which lets Case 16 tell the two apart.
        Dim TmpStr As String
        If PD_ZK_NewMethod() Then

            If ProgressBar.Visible Then
                ' Each step moves the bar by 10 and wraps around, keeping Value below 100; for
                ' example, 95 becomes 5.
                ProgressBar.Value = (ProgressBar.Value + 10) Mod 100
            End If
            ''修复的字符
            If Not ReadWriteData(ModAddr, 3, 14000, 1, 0, -1, 100) Then
                WorkNum = 0
                Return False
            End If
            If ProgressBar.Visible Then
                ProgressBar.Value = (ProgressBar.Value + 10) Mod 100
            End If
            ' With a count of 0 the repaired-character fields are not touched and keep what an
            ' earlier read left in them.
            If InData(0) > 0 Then
                ZK_Info.FixZK_Num = InData(0)
                If Not ReadWriteData(ModAddr, 3, 14001, ZK_Info.FixZK_Num, 0, -1, 100) Then
                    WorkNum = 0
                    Return False
                End If

                ZK_Info.FixZk_Str = ""
                For i As Integer = 0 To ZK_Info.FixZK_Num - 1
                    ZK_Info.FixZk_Str = ZK_Info.FixZk_Str & ChrW(InData(i))
                Next
            End If
            If ProgressBar.Visible Then
                ProgressBar.Value = (ProgressBar.Value + 10) Mod 100
            End If
            ''新增的字符
            If Not ReadWriteData(ModAddr, 3, 20000, 4, 0, -1, 100) Then
                WorkNum = 0
                Return False
            End If
            ' InData(1) is used as the stored count and InData(3) as the limit. A count above the
            ' limit clears the new-character fields, raises WStrWordUcodeFlag and returns False
            ' without changing WorkNum.
            If InData(1) > InData(3) Then
                ZK_Info.NewZK_Num = 0
                ZK_Info.NewZK_Str = ""
                ZK_Info.NewZK_Unicode = ""
                ZK.WStrWordUcodeFlag = True
                Return False
            End If
            ZK_Info.NewZK_Num = InData(1)
            ZK_Info.NewZk_MaxNum = InData(3)
            ZK_Info.NewZK_Str = ""

            ZK_Info.NewZK_Unicode = ""
            If ProgressBar.Visible Then
                ProgressBar.Value = (ProgressBar.Value + 10) Mod 100
            End If
            If ZK_Info.NewZK_Num > 0 Then
                If Not ReadWriteData(ModAddr, 3, 20004, ZK_Info.NewZK_Num, 0, -1, 100) Then
                    WorkNum = 0
                    Return False
                End If
                ' hasZero is set by any entry other than 0, and hasFFFF by any entry other than
                ' 65535. The list is kept only if it is neither all zeros nor all 65535: [0, 0]
                ' and [65535] clear it, while [0, 65535] keeps it.
                Dim hasZero As Boolean = False
                Dim hasFFFF As Boolean = False
                For i As Integer = 0 To ZK_Info.NewZK_Num - 1

                    If InData(i) <> 0 Then
                        hasZero = True
                    End If
                    If InData(i) <> 65535 Then
                        hasFFFF = True
                    End If

                    ' NewZK_Unicode gets four hex digits per character by the same +&H10000 step
                    ' used in Case 13, and NewZK_Str gets the character itself through ChrW.
                    TmpStr = Mid(Hex(InData(i) + &H10000), 2, 4)
                    ZK_Info.NewZK_Unicode = ZK_Info.NewZK_Unicode & TmpStr
                    ZK_Info.NewZK_Str = ZK_Info.NewZK_Str + ChrW(InData(i))
                Next
                If Not hasZero Or Not hasFFFF Then
                    ZK_Info.NewZK_Num = 0
                    ZK_Info.NewZK_Str = ""
                    ZK_Info.NewZK_Unicode = ""
                End If
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' The library method is chosen from the cached version word RealTimeData(66): 52 or more
    ''' selects the new ZK_Info method. Callers therefore refresh RealTimeData, through a poll or
    ''' ReadConVer, before relying on the result.
    ''' </summary>
    Public Function PD_ZK_NewMethod() As Boolean
        If RealTimeData(66) >= 52 Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Asks before clearing. On Ok it writes 0 to register 20001 and tries ClrFlashZK_New up to
    ''' three times, then shows the outcome. Whether the user agreed or not, ReadUnicode then
    ''' reloads ZK_Info, and only that reload decides the return value, so a failed clear followed
    ''' by a good reload still returns True.
    ''' </summary>
    Public Function ClearZK() As Boolean


        Dim result As MsgBoxResult = MsgBox(Info(info_Text.字库超限), MsgBoxStyle.OkCancel + MsgBoxStyle.Information, Info(info_Text.提示))

        If result = MsgBoxResult.Ok Then
            If Not ReadWriteData(0, 6, 20001, 0, 0, -1, 100) Then
                MsgBox(Info(info_Text.清空字库失败), MsgBoxStyle.Information, Info(info_Text.提示))
                Return False
            End If

            Dim bSuccess As Boolean = False
            For i As Integer = 0 To 2
                If ClrFlashZK_New() Then
                    bSuccess = True
                    Exit For
                End If
            Next
            If bSuccess = False Then
                MsgBox(Info(info_Text.清空字库失败), MsgBoxStyle.Information, Info(info_Text.提示))
            Else
                MsgBox(Info(info_Text.清空字库成功), MsgBoxStyle.Information, Info(info_Text.提示))
            End If
        End If
        If Not ReadUnicode() Then
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Same two-word read as the start of the poll, but stored into RealTimeData(65) and (66) so
    ''' that PD_ZK_NewMethod and PD_ACC_Ver see the current values.
    ''' </summary>
    Public Function ReadConVer() As Boolean
        If Not ReadWriteData(ModAddr, 3, JianKongAddr + 65, 2, 0, -1, 100) Then
            WorkNum = 0
            Return False
        End If
        RealTimeData(65) = InData(0)
        RealTimeData(66) = InData(1)
        Return True
    End Function
    ''' <summary>
    ''' Compares this program's version with the version recorded in the monitor. Monitors below the
    ''' new-method threshold skip the check and return True.
    ''' </summary>
    Public Function PD_ACC_Ver() As Boolean
        If PD_ZK_NewMethod() Then
            '比较上位机版本与读取到的版本，如果上位机版本大于等于读取到的下位机版本号，就返回True，否则，返回false
            Dim curVer As New Version(Application.ProductVersion.Split("+"c)(0))
            Dim clientVer As New Version(CUInt(RealTimeData(25) >> 8) & "." & (RealTimeData(25) And &HFF) & "." & CUInt(RealTimeData(26) >> 8) & "." & (RealTimeData(26) And &HFF))
            Dim intRes As Integer = curVer.CompareTo(clientVer)
            If intRes >= 0 Then
                Return True
            Else
                MsgBox(Info(info_Text.上位机版本低请使用最新版本上位机), MsgBoxStyle.Information, Info(info_Text.提示))
                Return False
            End If
        Else
            Return True
        End If
    End Function
End Module
