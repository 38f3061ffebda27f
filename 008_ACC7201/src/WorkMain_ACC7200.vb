' Drives the polling and command state machine for an ACC7201 controller over Modbus. Each call to
' Main_BigCycle adds one to the shared WorkNum counter and runs the matching case. Case 2 reads
' the model, version, flag bits and real-time registers, then picks the next case from the ComCmd
' request flags. The other cases each carry out one request (remote control, reading or writing
' the BigConfig groups, event logs, calibration writes, character tables) and clear its flag.
' Because the counter rises before the Select, a case that sets WorkNum to n hands control to case
' n + 1 on the next call, and 0 after a failure leads to the reset in case 1.
Imports NorleNix.Common

Module WorkMain_ACC7200
    ''' <summary>
    ''' Set only after a poll in case 2 passes the model check and any calibration reads, and
    ''' cleared by the reset in case 1. A pending ReadUcode request is diverted to case 13 at the
    ''' top of the call only while this is True, so the Unicode read never runs before a good poll.
    ''' </summary>
    Private ReadUnicodeFlag As Boolean = False
    ''' <summary>
    ''' Runs one step per call and returns, with no loop of its own. Progress depends on repeated
    ''' calls, and all state between calls lives in WorkNum, the ComCmd flags and the module-level
    ''' arrays and config groups it fills.
    ''' </summary>
    Public Sub Main_BigCycle()
        ' The increment comes before any dispatch, so a value set inside a case names the step
        ' before the one wanted. 0 leads to case 1 (reset), 1 to case 2 (poll), and a case that
        ' sets nothing is followed by its successor. Example: the poll sets 2 for a mode request,
        ' the next call makes it 3 and case 3 runs.
        WorkNum = WorkNum + 1
        Dim i, j As Integer
        Dim frmDa As Frm_DataAnalysis
        Dim frmDa2 As Frm_DataAnalysis
        Dim frmDa3 As Frm_DataAnalysis
        Dim result As Byte
        Dim ReadPW_GetPassword As ReadPWResult
        Dim ReadPW_SetTimeAdj As ReadPWResult
        Dim ReadPW_Calibrate As ReadPWResult
        Dim ReadPW_ClrPassword As ReadPWResult
        Dim count As Integer
        '
        If ComCmd.WriteJZData > 0 Then
            ' Overwrites the counter after the increment, so case 9 runs in this very call
            ' whatever step was due. Once case 9 finishes, WorkNum is still 9 and the next call
            ' carries on with case 10.
            WorkNum = 9 '写序列号时，limit/200b 没连续会出保护锁，会清除

        ElseIf ComCmd.ReadUcode And ReadUnicodeFlag Then
            ' Case 13 runs now only when a poll has succeeded since the last reset; otherwise the
            ' request waits, and the dispatch at the end of case 2 reaches it through WorkNum 12.
            WorkNum = 13
        End If


        ' When a handler ends without setting WorkNum, the following calls walk through the higher
        ' cases one per call. Each exits at once when its flag is clear, and the value 16 lands in
        ' Case Else, which returns to the poll.
        Select Case WorkNum
            ' Reset step, reached after any failure sets WorkNum to 0. It clears most request
            ' flags but leaves WriteLangString, ReadJZData, ReadMonitorData and the extended
            ' event-log flags alone. It re-arms the mode and Unicode reads so the next good poll
            ' fetches them again.
            Case 1
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.RData = 0
                ComCmd.WriteClearFlash = False
                ComCmd.WriteChars = False
                ComCmd.RLCDDisPlay = True
                ComCmd.RModeConfig = True '如果监控类型没有读出来，就一直读
                ComCmd.ReadUcode = True
                ComCmd.ClearLabelStrWord = False
                ComCmd.WriteJZData = 0
                ComCmd.RemoteControl = 0
                ComCmd.ReadEventLog = False
                ComCmd.ClrEventLog = False
                ' Cleared so a pending Unicode read must wait for the next successful poll before
                ' it can pre-empt the counter.
                ReadUnicodeFlag = False
                ComCmd.WritePicture = False
                AlarmType = _AlarmType.无报警
                ProgressBar.Visible = False
                ProgressBar.Value = 0
                ' Com_Refresh is raised only when no communication error is recorded. WorkNum
                ' stays 1, so the poll follows on the next call.
                If Com_Err = False Then Com_Refresh = True

            ' Poll step. Every read uses function code 3 (read holding registers), and any failed
            ' read sets WorkNum to 0, dropping the rest of the poll in favour of a reset.
            Case 2 '读监控类型
                ' These two registers at JianKongAddr + 65 are the same two that later arrive as
                ' RealTimeData(65) and RealTimeData(66) in the 127-register block, so the model
                ' and version are checked twice per poll.
                If ReadWriteData(ModAddr, 3, JianKongAddr + 65, 2, 0, -1, 100) = False Then
                    WorkNum = 0 ' 第一轮只读这间开机画面的监控类型和版本号。强制要求：这几个地址处于同一个modbus功能块
                    Exit Select
                End If
                SetMmonitorName(InData(0))
                MonitorVersion = InData(1)
                ' 20131217 判断机型不对
                If MonitorName <> "ACC7201" Then
                    ' A different model sets 1, so the next call polls again. No further data is
                    ' read and no request is served until the model matches.
                    WorkNum = 1
                Else
                    ' 47 flag registers from address 0 fill BitData(0..46); the alarm state below
                    ' is taken from BitData(0).
                    If ReadWriteData(ModAddr, 3, 0, 47, 0, -1, 100) = False Then
                        WorkNum = 0
                        Exit Select
                    End If
                    '********************读标志数据位**********************
                    For i = 0 To 46
                        BitData(i) = InData(i)
                    Next
                    ' 127 real-time registers from JianKongAddr fill RealTimeData(0..126), indexes
                    ' matching register offsets.
                    If ReadWriteData(ModAddr, 3, JianKongAddr, 127, 0, -1, 100) = False Then
                        WorkNum = 0 ' 读监控实时数据
                        Exit Select
                    End If
                    For i = 0 To 126
                        RealTimeData(i) = InData(i)
                    Next
                    ' The AIN8 blocks are read only from version 20 and 24 on; on older units they
                    ' are skipped and those arrays keep whatever they held before.
                    If MonitorVersion >= 20 Then
                        If ReadWriteData(ModAddr, 3, JianKongAIN8Addr, 16, 0, -1, 100) = False Then
                            WorkNum = 0 ' 读监控实时数据 AIN8  16个
                            Exit Select
                        End If
                        For i = 0 To 15
                            RealTimeDataAIN8(i) = InData(i)
                        Next
                    End If
                    If MonitorVersion >= 24 Then
                        If ReadWriteData(ModAddr, 3, JianKongAIN8_2Addr, 16, 0, -1, 100) = False Then
                            WorkNum = 0 ' 读监控实时数据 AIN8_2  16个
                            Exit Select
                        End If
                        For i = 0 To 15
                            RealTimeDataAIN8_2(i) = InData(i)
                        Next
                    End If
                    ' Unlike the other reads, a failure here is ignored: ContrLockPassword keeps
                    ' its old value and the poll goes on.
                    If ReadWriteData(ModAddr, 3, Addr_Config_Module + 10, 1, 0, -1, 100) = True Then
                        ContrLockPassword = InData(0) ' 读 控制保护锁密码
                    End If
                    ' MonitorVersion is replaced by the copy from the large block, so the version
                    ' gates below use this value.
                    SetMmonitorName(RealTimeData(65)) ' 20131217 再检测一次机型
                    MonitorVersion = RealTimeData(66)
                    If MonitorName <> "ACC7201" Then
                        WorkNum = 1
                    Else

                        ' The stop alarm is tested first, so when BitByteN reports both bit 1 and
                        ' bit 2 of BitData(0) the stop alarm wins. With neither, AlarmType goes
                        ' back to no alarm.
                        If BitByteN(BitData(0), 1) Then
                            AlarmType = _AlarmType.停机报警
                        ElseIf BitByteN(BitData(0), 2) Then
                            AlarmType = _AlarmType.警告报警
                        Else
                            AlarmType = _AlarmType.无报警
                        End If

                        '如果是读校准界面，读校准上下位
                        If ComCmd.ReadJZData = True Then
                            ' With the calibration screen open, 50 registers from CompanyJZAddr go
                            ' to JZSJData on every poll, while the sensor selections below are
                            ' refreshed less often.
                            If ReadWriteData(ModAddr, 3, CompanyJZAddr, 50, 0, -1, 100) = False Then
                                WorkNum = 0
                                Exit Select
                            End If
                            For i = 0 To 49
                                JZSJData(i) = InData(i)
                            Next
                            '传感器信息有改变，暂时另外处理

                            ReadModdataCount -= 1
                            ' ReadModdataCount is also decremented by the configuration read
                            ' further down, so both countdowns share one counter. Example with
                            ' ReadMonitorData also set: reaching 0 here resets it to 3, and the
                            ' later decrement in the same poll brings it to 2.
                            If ReadModdataCount <= 0 Then
                                ReadModdataCount = 3 '每读取三次7201一遍
                                ' Eight single-register reads follow at Addr_Config_Sensor offsets
                                ' 89, 133, 177 and on to 397, 44 apart. Each lands in the
                                ' ConfigList entry with the same index, and any failure aborts the
                                ' poll for a reset.
                                debugPrint("#############################################################################校准页面读取传感器配置", False)

                                ' 8
                                If ReadWriteData(ModAddr, 3, Addr_Config_Sensor + 89, 1, 0, -1, 100) = False Then
                                    WorkNum = 0
                                    Exit Select
                                End If
                                ' Only ModValue, the device copy, is updated; the edited
                                ' IndataValue of each entry is left as it is.
                                BigConfig_Sensor.ConfigList(89).ModValue = InData(0) '发动机油压传感器选择
                                ' 9
                                If ReadWriteData(ModAddr, 3, Addr_Config_Sensor + 133, 1, 0, -1, 100) = False Then
                                    WorkNum = 0
                                    Exit Select
                                End If
                                BigConfig_Sensor.ConfigList(133).ModValue = InData(0) '发动机水温传感器选择
                                ' 10
                                If ReadWriteData(ModAddr, 3, Addr_Config_Sensor + 177, 1, 0, -1, 100) = False Then
                                    WorkNum = 0
                                    Exit Select
                                End If
                                BigConfig_Sensor.ConfigList(177).ModValue = InData(0)
                                ' 11
                                If ReadWriteData(ModAddr, 3, Addr_Config_Sensor + 221, 1, 0, -1, 100) = False Then
                                    WorkNum = 0
                                    Exit Select
                                End If
                                BigConfig_Sensor.ConfigList(221).ModValue = InData(0)
                                ' 12
                                If ReadWriteData(ModAddr, 3, Addr_Config_Sensor + 265, 1, 0, -1, 100) = False Then
                                    WorkNum = 0
                                    Exit Select
                                End If
                                BigConfig_Sensor.ConfigList(265).ModValue = InData(0)
                                ' 13
                                If ReadWriteData(ModAddr, 3, Addr_Config_Sensor + 309, 1, 0, -1, 100) = False Then
                                    WorkNum = 0
                                    Exit Select
                                End If
                                BigConfig_Sensor.ConfigList(309).ModValue = InData(0)
                                ' 14
                                If ReadWriteData(ModAddr, 3, Addr_Config_Sensor + 353, 1, 0, -1, 100) = False Then
                                    WorkNum = 0
                                    Exit Select
                                End If
                                BigConfig_Sensor.ConfigList(353).ModValue = InData(0)
                                ' 15
                                If ReadWriteData(ModAddr, 3, Addr_Config_Sensor + 397, 1, 0, -1, 100) = False Then
                                    WorkNum = 0
                                    Exit Select
                                End If
                                BigConfig_Sensor.ConfigList(397).ModValue = InData(0)
                            End If
                        End If

                        ' From here on a pending Unicode read may pre-empt the counter at the top
                        ' of later calls.
                        ReadUnicodeFlag = True

                        ' Leaving here keeps WorkNum at 2 and skips the dispatch below, so the
                        ' next call runs case 3 and the cycle then walks through the higher cases
                        ' back to the poll.
                        If ComCmd.ReadMonitorData = False Then Exit Select '没按读配置就转移

                        ' ******************读监控配置
                        ReadModdataCount -= 1
                        ' Example with only this screen active: after the reset to 15, the next 14
                        ' polls count down to 1, and the 15th reaches 0 and reads every group
                        ' again.
                        If ReadModdataCount <= 0 Then
                            ReadModdataCount = 15
                            debugPrint("#############################################################################开始读取监控配置", False)
                            ' The groups are read in a fixed order and the first failure stops the
                            ' chain. Later groups are gated by MonitorVersion just as the
                            ' real-time reads are.
                            If BigConfig_Engine.ReadModValue() = False Then
                                WorkNum = 0
                                Exit Select
                            End If
                            If BigConfig_Compressor.ReadModValue() = False Then
                                WorkNum = 0
                                Exit Select
                            End If
                            If BigConfig_Module.ReadModValue() = False Then
                                WorkNum = 0
                                Exit Select
                            End If
                            If BigConfig_Optional.ReadModValue() = False Then
                                WorkNum = 0
                                Exit Select
                            End If
                            If BigConfig_Input.ReadModValue() = False Then
                                WorkNum = 0
                                Exit Select
                            End If
                            If BigConfig_Output.ReadModValue() = False Then
                                WorkNum = 0
                                Exit Select
                            End If
                            If BigConfig_Sensor.ReadModValue() = False Then
                                WorkNum = 0
                                Exit Select
                            End If
                            If BigConfig_Maintain.ReadModValue() = False Then
                                WorkNum = 0
                                Exit Select
                            End If
                            If MonitorVersion >= 20 Then ' 新添加的AIN8模拟量
                                If BigConfig_AIN8.ReadModValue() = False Then
                                    WorkNum = 0
                                    Exit Select
                                End If
                            End If
                            If MonitorVersion >= 24 Then ' 新添加的AIN8模拟量 2
                                If BigConfig_AIN8_2.ReadModValue() = False Then
                                    WorkNum = 0
                                    Exit Select
                                End If
                            End If
                            If MonitorVersion >= 31 Then ' 新添加的串口配置
                                If BigConfig_Str.ReadModValue() = False Then
                                    WorkNum = 0
                                    Exit Select
                                End If
                            End If
                        End If
                        '
                        If ComCmd.RModeConfig Then
                            ' Each target is one below the case that serves the request because of
                            ' the next increment. The order of the tests sets the priority when
                            ' several flags are up; for example, a remote-control request waits
                            ' behind a pending mode read.
                            WorkNum = 2
                        ElseIf ComCmd.RemoteControl <> 0 Then
                            WorkNum = 3
                        ElseIf ComCmd.RConfig Then
                            WorkNum = 4
                        ElseIf ComCmd.WConfig Then
                            WorkNum = 5
                        ElseIf ComCmd.ReadEventLog Then
                            WorkNum = 6
                        ElseIf ComCmd.ClrEventLog Then
                            WorkNum = 7
                        ElseIf ComCmd.WriteJZData = &HFFFFFFFFFFFFFFFFUL Then
                            WorkNum = 8
                        ElseIf ComCmd.WriteClearFlash Then
                            WorkNum = 9
                        ElseIf ComCmd.WriteChars Then
                            WorkNum = 10
                        ElseIf ComCmd.WriteLangString Then
                            WorkNum = 11
                        ElseIf ComCmd.ReadUcode Or ComCmd.ClearLabelStrWord Then
                            WorkNum = 12
                        ElseIf ComCmd.ReadMoreEventLog_Big Or ComCmd.ReadMoreEventLog_Small Then
                            WorkNum = 13
                        ElseIf ComCmd.ClrMoreEventLog Then
                            WorkNum = 14
                        Else
                            ' No request pending: 1 makes the next call poll again.
                            WorkNum = 1
                        End If
                        '
                    End If
                End If
            ' Clears the mode request raised by case 1 once a poll has got through; nothing is
            ' sent to the device.
            Case 3  '到7201主界面
                If ComCmd.RModeConfig = False Then Exit Select
                ComCmd.RModeConfig = False
            Case 4   '远程控制
                If ComCmd.RemoteControl = 0 Then Exit Select
                ' Function code 5 writes a single coil at RemoteControl - 1, so the request is a
                ' 1-based coil number and 0 means none; RemoteControl = 3 writes coil 2. While
                ' RemoteContorlFlag is 0 the value sent is 0, the Modbus coil-off value, otherwise
                ' FF00, the coil-on value.
                If RemoteContorlFlag = 0 Then
                    If ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, &H0, 0, -1, 100) = False Then
                        WorkNum = 0
                        Exit Select
                    End If
                Else
                    If ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, &HFF00, 0, -1, 100) = False Then
                        WorkNum = 0
                        Exit Select
                    End If
                End If
                ' Set after every successful command and not cleared anywhere in this module, so
                ' every command after the first sends FF00.
                RemoteContorlFlag = 1       'Add the flag of remote control each time
                ' On a failed write the cycle goes to case 1, which also clears RemoteControl, so
                ' the command is not retried.
                ComCmd.RemoteControl = 0
            Case 5 '读取配置
                If ComCmd.RConfig = False Then Exit Select
                ' Waits while a Unicode read or Com_Hold is pending. RConfig stays set, so the
                ' dispatch brings the cycle back here after a later poll.
                If ComCmd.ReadUcode Then Exit Select
                If Com_Hold Then Exit Select
                ProgressBar.Value = 5
                ' Groups are read one after another, with the progress bar advanced between them.
                ' Every failure takes the same path: reset to case 1, clear RConfig, hide the bar
                ' and show the read-failed message, so a partial read never reaches the completion
                ' steps.
                If BigConfig_Timer.ReadConfig = False Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False

                    MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                Else
                    ProgressBar.Value = 15
                    If BigConfig_Engine.ReadConfig = False Then
                        WorkNum = 0
                        ComCmd.RConfig = False
                        ProgressBar.Visible = False

                        MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Else
                        ProgressBar.Value = 25
                        If BigConfig_Compressor.ReadConfig() = False Then
                            WorkNum = 0
                            ComCmd.RConfig = False
                            ProgressBar.Visible = False

                            MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Else
                            ProgressBar.Value = 35
                            If BigConfig_Module.ReadConfig() = False Then
                                WorkNum = 0
                                ComCmd.RConfig = False
                                ProgressBar.Visible = False

                                MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                            Else
                                ProgressBar.Value = 45
                                If BigConfig_Optional.ReadConfig = False Then
                                    WorkNum = 0
                                    ComCmd.RConfig = False
                                    ProgressBar.Visible = False

                                    MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                                Else
                                    ProgressBar.Value = 50
                                    If BigConfig_Sensor.ReadConfig = False Then
                                        WorkNum = 0
                                        ComCmd.RConfig = False
                                        ProgressBar.Visible = False

                                        MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                                    Else
                                        ProgressBar.Value = 60
                                        If BigConfig_Input.ReadConfig = False Then
                                            WorkNum = 0
                                            ComCmd.RConfig = False
                                            ProgressBar.Visible = False

                                            MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                                        Else
                                            ProgressBar.Value = 65
                                            If BigConfig_Output.ReadConfig = False Then
                                                WorkNum = 0
                                                ComCmd.RConfig = False
                                                ProgressBar.Visible = False

                                                MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                                            Else
                                                ProgressBar.Value = 75
                                                If BigConfig_Maintain.ReadConfig = False Then
                                                    WorkNum = 0
                                                    ComCmd.RConfig = False
                                                    ProgressBar.Visible = False

                                                    MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                                                Else
                                                    ProgressBar.Value = 80
                                                    ' RealTimeData(66) is the version register the poll
                                                    ' also copies into MonitorVersion, so this gates
                                                    ' SensorCtrl on version 18.
                                                    If RealTimeData(66) >= 18 Then
                                                        If BigConfig_SensorCtrl.ReadConfig = False Then
                                                            WorkNum = 0
                                                            ComCmd.RConfig = False
                                                            ProgressBar.Visible = False

                                                            MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                                                            Exit Select
                                                        End If
                                                    End If
                                                    ProgressBar.Value = 90

                                                    ' Version 20 brings two groups, AIN8 and Exp, read
                                                    ' back to back.
                                                    If MonitorVersion >= 20 Then
                                                        If BigConfig_AIN8.ReadConfig = False Then
                                                            WorkNum = 0
                                                            ComCmd.RConfig = False
                                                            ProgressBar.Visible = False

                                                            MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                                                            Exit Select
                                                        End If
                                                        If BigConfig_Exp.ReadConfig = False Then
                                                            WorkNum = 0
                                                            ComCmd.RConfig = False
                                                            ProgressBar.Visible = False

                                                            MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                                                            Exit Select
                                                        End If
                                                    End If

                                                    If MonitorVersion >= 24 Then
                                                        If BigConfig_AIN8_2.ReadConfig = False Then
                                                            WorkNum = 0
                                                            ComCmd.RConfig = False
                                                            ProgressBar.Visible = False

                                                            MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                                                            Exit Select
                                                        End If
                                                    End If

                                                    If MonitorVersion >= 31 Then
                                                        If BigConfig_Str.ReadConfig = False Then
                                                            WorkNum = 0
                                                            ComCmd.RConfig = False
                                                            ProgressBar.Visible = False

                                                            MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                                                            Exit Select
                                                        End If
                                                    End If
                                                    ' Reached only when every group was read: the
                                                    ' password entries go back to their initial values
                                                    ' and Get_Config_string runs before the bar is
                                                    ' reset.
                                                    RestoreInitPassword()
                                                    ProgressBar.Value = 95
                                                    Get_Config_string(False)
                                                    ProgressBar.Value = 100
                                                    ProgressBar.Visible = False
                                                    ProgressBar.Value = 0
                                                    ComCmd.RConfig = False
                                                    ' fr is disabled and re-enabled while ReadValueFlag
                                                    ' is True, and the flag is cleared right after, so
                                                    ' only code reacting to this toggle sees it set.
                                                    ReadValueFlag = True
                                                    fr.Enabled = False
                                                    fr.Enabled = True
                                                    ReadValueFlag = False
                                                    ' The title shows ModName and the application
                                                    ' version, and ReadOrNot records that a full read
                                                    ' has completed.
                                                    frmMain.Text = ModName + "  V" + Application.ProductVersion
                                                    ReadOrNot = True
                                                    MsgBox(Info(info_Text.读取配置完成), MsgBoxStyle.Information, Info(info_Text.提示))

                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If

                    End If
                End If

            ' Write step: checks the module password and reads every group's current values back
            ' from the device. It then writes each group with WriteConfig, the font and the
            ' optional picture, and finally module entry 1. Any failure clears WConfig, resets to
            ' case 1, hides the bar and shows the write-failed message.
            Case 6 '写配置
                If ComCmd.WConfig = False Then Exit Select
                If ComCmd.ReadUcode Then Exit Select

                ' ReadModulePassword has three outcomes. A communication failure shows a message
                ' and drops the request, and a wrong password drops it with only the bar hidden.
                ' Anything else lets the write go on, and neither failure resets WorkNum.
                result = ReadModulePassword()
                If result = ReadPWResult.通讯失败 Then
                    ComCmd.WConfig = False
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "写配置失败", False)
                    Exit Select
                ElseIf result = ReadPWResult.密码错误 Then
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    Exit Select
                Else
                End If

                ' Unlike the read path, the toggle here runs with ReadValueFlag False, and it
                ' happens before Com_Hold is checked.
                ReadValueFlag = False
                fr.Enabled = False
                fr.Enabled = True
                ' With Com_Hold set, WConfig stays up, so the password check repeats the next time
                ' the dispatch selects this case.
                If Com_Hold Then Exit Select

                ' The cancel button appears with the bar, and every later exit from this case
                ' hides both again.
                ProgressBar.Visible = True
                ProgressBar.Value = 40
                BtnCancel.Visible = True

                ProgressBar.Visible = True
                ProgressBar.Value = 41

                ' ModValue reads come first for every group, in the same order and under the same
                ' version gates as the writes below, so all device values are refreshed before any
                ' write starts.
                If BigConfig_Timer.ReadModValue = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Select
                End If
                ProgressBar.Value = 42

                If BigConfig_Engine.ReadModValue = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Select
                End If
                ProgressBar.Value = 44

                If BigConfig_Compressor.ReadModValue = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Select
                End If
                ProgressBar.Value = 45
                If BigConfig_Module.ReadModValue = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Select
                End If
                ProgressBar.Value = 48
                If BigConfig_Optional.ReadModValue = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Select
                End If
                ProgressBar.Value = 50
                If BigConfig_Sensor.ReadModValue = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Select
                End If
                ProgressBar.Value = 51
                If BigConfig_Input.ReadModValue = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Select
                End If
                ProgressBar.Value = 53
                If BigConfig_Output.ReadModValue = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Select
                End If
                ProgressBar.Value = 55
                If BigConfig_Maintain.ReadModValue = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Select
                End If

                If RealTimeData(66) >= 18 Then
                    If BigConfig_SensorCtrl.ReadModValue() = False Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Select
                    End If
                End If
                If MonitorVersion >= 20 Then
                    If BigConfig_AIN8.ReadModValue() = False Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Select
                    End If
                    If BigConfig_Exp.ReadModValue = False Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Select
                    End If
                End If
                If MonitorVersion >= 24 Then
                    If BigConfig_AIN8_2.ReadModValue() = False Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Select
                    End If
                End If
                If MonitorVersion >= 31 Then
                    If BigConfig_Str.ReadModValue() = False Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Select
                    End If
                End If

                '其他配置，依次调用向对象的WriteConfig写入，与写模块配置一样
                If BigConfig_Timer.WriteConfig(58, 1) = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Select
                End If
                ' The WriteConfig chain, starting with Timer above, passes 58 to 71 as first
                ' argument in group order and 1 as second. It uses the same gates as the reads:
                ' SensorCtrl from version 18, AIN8 and Exp from 20, AIN8_2 from 24 and Str from
                ' 31.
                If BigConfig_Engine.WriteConfig(59, 1) = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Select
                End If
                If BigConfig_Compressor.WriteConfig(60, 1) = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Select
                End If
                If BigConfig_Module.WriteConfig(61, 1) = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Select
                End If
                If BigConfig_Optional.WriteConfig(62, 1) = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Select
                End If
                If BigConfig_Sensor.WriteConfig(63, 1) = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Select
                End If
                If BigConfig_Input.WriteConfig(64, 1) = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Select
                End If
                If BigConfig_Output.WriteConfig(65, 1) = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Select
                End If
                If BigConfig_Maintain.WriteConfig(66, 1) = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Select
                End If
                If RealTimeData(66) >= 18 Then
                    If BigConfig_SensorCtrl.WriteConfig(67, 1) = False Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Select
                    End If
                End If

                If MonitorVersion >= 20 Then
                    If BigConfig_AIN8.WriteConfig(68, 1) = False Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Select
                    End If
                    If BigConfig_Exp.WriteConfig(69, 1) = False Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Select
                    End If
                End If

                If MonitorVersion >= 24 Then
                    If BigConfig_AIN8_2.WriteConfig(70, 1) = False Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Select
                    End If
                End If
                If MonitorVersion >= 31 Then
                    If BigConfig_Str.WriteConfig(71, 1) = False Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Select
                    End If
                End If
                ' Font data is written after all configuration groups; a failure takes the same
                ' reset path.
                If Mod_WriteFont.WriteFont(False) = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    BtnCancel.Visible = False
                    Exit Select
                End If
                If ComCmd.WritePicture Then  '写 逆变补偿系数下限 时，也需要写自定标Logo，要不模块收到没记录的参数会恢复到default
                    ' The picture request is cleared before writing, so a failed picture write is
                    ' not repeated by a later pass.
                    ComCmd.WritePicture = False

                    If Mod_WriteFont.WritePicture = False Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Select
                    End If
                End If

                ' Module entry 1 is written last, as one register with function code 6, and only
                ' when the edited value differs from the device value. This failure path also
                ' restores the initial password entries.
                If BigConfig_Module.ConfigList(1).IndataValue <> BigConfig_Module.ConfigList(1).ModValue Then
                    If ReadWriteData(ModAddr, 6, Addr_Config_Module + 1, BigConfig_Module.ConfigList(1).IndataValue, 0, -1, 100) = False Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Select
                    End If
                End If
                ' Ten Maintain entries 23 apart from index 8 (8, 31, 54 up to 215) are checked.
                ' Any whose edited value is 1 gets both its edited and device copies set to 0
                ' locally; no register is written for this.
                For count = 0 To 9
                    If BigConfig_Maintain.ConfigList(8 + count * 23).IndataValue = 1 Then  '泵亏限制
                        BigConfig_Maintain.ConfigList(8 + count * 23).ModValue = 0
                        BigConfig_Maintain.ConfigList(8 + count * 23).IndataValue = 0  '清除所有泵亏锁
                    End If
                Next
                ' Only a Frm_Maintain form gets the toggle with ReadValueFlag True, the same
                ' signal the read path gives.
                If TypeOf fr Is Frm_Maintain Then
                    ReadValueFlag = True
                    fr.Enabled = False
                    fr.Enabled = True
                    ReadValueFlag = False
                End If

                ' WorkNum is left at 6, so the following calls walk on from case 7.
                RestoreInitPassword()
                ComCmd.WConfig = False
                ProgressBar.Visible = False
                BtnCancel.Visible = False
                MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(info_Text.提示))
            ' Reads the event log. Both outcomes clear the request, and only a failure resets the
            ' cycle to case 1.
            Case 7 '读历史记录
                If ComCmd.ReadEventLog = False Then Exit Select
                If ReadEventlog() = True Then
                    ProgressBar.Visible = False
                    ComCmd.ReadEventLog = False
                    MsgBox(Info(info_Text.读历史记录成功), MsgBoxStyle.Information, ModName) '读历史记录成功
                Else
                    WorkNum = 0
                    ComCmd.ReadEventLog = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.读历史记录失败), MsgBoxStyle.Information, ModName) '读历史记录失败
                End If

            Case 8 'Clear
                If ComCmd.ClrEventLog = False Then Exit Select
                ' Same three-way password check as the write step. The request is cleared on every
                ' path, and a failed clear shows a message without resetting the cycle.
                result = ReadModulePassword()
                If result = ReadPWResult.通讯失败 Then
                    ComCmd.ClrEventLog = False
                    MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Select
                ElseIf result = ReadPWResult.密码错误 Then
                    ComCmd.ClrEventLog = False
                    ProgressBar.Visible = False
                    Exit Select
                Else
                End If

                If ClearEvent() = False Then
                    MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    ComCmd.ClrEventLog = False
                Else
                    MsgBox(Info(info_Text.清除历史记录成功), MsgBoxStyle.Information, Info(info_Text.提示))
                End If
                ComCmd.ClrEventLog = False

            ' Calibration and single-register writes: the low 16 bits of WriteJZData give the
            ' first register, and JZDataBuf holds the values for consecutive registers from there.
            Case 9 '写校准    20140526
                If ComCmd.WriteJZData = 0 Then Exit Select
                ' Targets Addr_Config_Module + 10 and + 11 go through ReadLockPassword, + 10 being
                ' the register the poll reads into ContrLockPassword; any other target uses the
                ' module password. A failed check clears WriteJZData without resetting WorkNum.
                If (ComCmd.WriteJZData And &HFFFF) = Addr_Config_Module + 10 Or (ComCmd.WriteJZData And &HFFFF) = Addr_Config_Module + 11 Then
                    result = ReadLockPassword()
                    If result = ReadPWResult.通讯失败 Then
                        ComCmd.WriteJZData = 0
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Select
                    ElseIf result = ReadPWResult.密码错误 Then
                        ComCmd.WriteJZData = 0
                        ProgressBar.Visible = False
                        Exit Select
                    Else
                        '密码一样，暂时不处理
                    End If
                Else
                    result = ReadModulePassword()
                    If result = ReadPWResult.通讯失败 Then
                        ComCmd.WriteJZData = 0
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Select
                    ElseIf result = ReadPWResult.密码错误 Then
                        ComCmd.WriteJZData = 0
                        ProgressBar.Visible = False
                        Exit Select
                    Else
                    End If
                End If
                ' Each value goes to its own register with function code 6, and values equal to
                ' FFFF are skipped unless JZFFFFEnable is set. Example: start A, buffer {5, FFFF,
                ' 7}, flag False: A gets 5, A + 2 gets 7, and A + 1 is not written.
                For i = 0 To (JZDataBuf.Length) - 1
                    If JZDataBuf(i) = &HFFFF And JZFFFFEnable = False Then

                    Else
                        ' A failed register write stops the loop, so earlier registers hold the
                        ' new values and later ones the old.
                        If ReadWriteData(ModAddr, 6, (ComCmd.WriteJZData And &HFFFF) + i, JZDataBuf(i), 0, -1, 100) = False Then
                            WorkNum = 0
                            ComCmd.WriteJZData = 0
                            Exit Select
                        End If
                    End If
                Next
                ' 校准结束后，重新写传感器配置值到IndataValue
                If ComCmd.WriteJZData = Addr_Config_Sensor + 221 Then
                    ' WriteJZData is compared whole here, not masked. The local copy of sensor
                    ' entries 221 to 397 takes the first buffer value only when WriteJZData equals
                    ' the target exactly.
                    BigConfig_Sensor.ConfigList(221).IndataValue = JZDataBuf(0) '燃料液位
                ElseIf ComCmd.WriteJZData = Addr_Config_Sensor + 265 Then
                    BigConfig_Sensor.ConfigList(265).IndataValue = JZDataBuf(0)
                ElseIf ComCmd.WriteJZData = Addr_Config_Sensor + 309 Then
                    BigConfig_Sensor.ConfigList(309).IndataValue = JZDataBuf(0)
                ElseIf ComCmd.WriteJZData = Addr_Config_Sensor + 353 Then
                    BigConfig_Sensor.ConfigList(353).IndataValue = JZDataBuf(0)
                ElseIf ComCmd.WriteJZData = Addr_Config_Sensor + 397 Then
                    BigConfig_Sensor.ConfigList(397).IndataValue = JZDataBuf(0)
                End If

                ' Both are reset only after a complete write; WorkNum stays 9, so case 10 comes
                ' next.
                JZFFFFEnable = False
                ComCmd.WriteJZData = 0

            Case 10 'Write Clear Flash

                If ComCmd.WriteClearFlash = False Then Exit Select

            Case 11 ' Write Chars
                If ComCmd.WriteChars = False Then Exit Select
                If ComCmd.WriteClearFlash Then '20131210因为多语言没写起始，需要擦起始地址，如果这个位为1，就不写字库，直接重新读取以删除乱码
                    Exit Select
                End If
            ' Writes the language string table through WriteLongZiKu with the bar shown from 0.
            ' The request is cleared on both outcomes, and only failure resets to case 1.
            Case 12 'Write Lang Strings
                If ComCmd.WriteLangString = False Then Exit Select
                ProgressBar.Value = 0
                ProgressBar.Visible = True

                If Mod_WriteFont.WriteLongZiKu = False Then
                    WorkNum = 0
                    ComCmd.WriteLangString = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Select
                End If

                ComCmd.WriteLangString = False
                ProgressBar.Visible = False
                MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(info_Text.提示))

            Case 13 ' Read Unicode
                ' Runs either from the pre-emption at the top of the call or from the dispatch;
                ' with both flags clear it does nothing.
                If ComCmd.ReadUcode = False And ComCmd.ClearLabelStrWord = False Then Exit Select
                ' ReadUcode is cleared before the read, but a failure sends the cycle to case 1,
                ' which sets ReadUcode again, so the table is read again after the next good poll.
                ' ClearLabelStrWord is cleared with it.
                ComCmd.ReadUcode = False
                ComCmd.ClearLabelStrWord = False
                If Mod_WriteFont.ReadAllUnicode = False Then
                    WorkNum = 0
                    Exit Select
                End If
                ComCmd.ReadUcode = False
                ComCmd.ReadUcode = False
                ComCmd.ReadUcode = False

            ' Big and small logs are handled in one pass, big first, and each flag is cleared
            ' before its own read.
            Case 14 ' Read more Eventlog
                If ComCmd.ReadMoreEventLog_Big = False And ComCmd.ReadMoreEventLog_Small = False Then Exit Select ' Receive the cmd for the readMoreEventlog
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "黑匣子记录Work0", False)
                '============================大黑匣子====================================
                If ComCmd.ReadMoreEventLog_Big Then ' Only Read Big Eventlog when the cmd is True
                    ComCmd.ReadMoreEventLog_Big = False
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "黑匣子记录ReadMoreEventlog_Big()前", False)
                    If Mod_MoreEvent.ReadMoreEventlog_Big() Then
                        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "黑匣子记录ReadMoreEventlog_Big()后", False)
                        ProgressBar.Visible = False

                        ProgressBar.Visible = False
                        ' Only an open Frm_DataAnalysis is told to reload; the log is read
                        ' whatever form is shown.
                        If TypeOf fr Is Frm_DataAnalysis Then
                            frmDa = fr
                            frmDa.UI_ReadLog()
                        End If

                        MsgBox(Info(info_Text.读历史记录成功), MsgBoxStyle.Information, Info(info_Text.提示))
                    Else
                        ' A failed big read exits before the small read. Case 1 does not clear
                        ' ReadMoreEventLog_Small, so a pending small request brings the dispatch
                        ' back here after the next good poll.
                        WorkNum = 0
                        ProgressBar.Visible = False
                        ComCmd.ReadMoreEventLog_Big = False
                        MsgBox(Info(info_Text.读历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Select
                    End If
                End If

                '===========================小黑匣子=====================================
                If ComCmd.ReadMoreEventLog_Small Then
                    ComCmd.ReadMoreEventLog_Small = False

                    ' The small log is read from MoreEventRecord_SmallAddr, and unlike the big log
                    ' a success shows no message.
                    If Mod_MoreEvent.ReadMoreEventlog_Small(MoreEventRecord_SmallAddr) = True Then
                        ProgressBar.Visible = False

                        If TypeOf fr Is Frm_DataAnalysis Then
                            frmDa2 = fr
                            frmDa2.ReadLog_Small()
                        End If

                    Else
                        WorkNum = 0
                        ProgressBar.Visible = False
                        MsgBox(Info(info_Text.读历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Select
                    End If
                End If

            Case 15 ' Clear More Eventlog
                If ComCmd.ClrMoreEventLog = False Then Exit Select
                ' Cleared before the password check, so every outcome, a wrong password included,
                ' ends the request. Failures show a message but do not reset the cycle.
                ComCmd.ClrMoreEventLog = False
                result = ReadModulePassword()
                If result = ReadPWResult.通讯失败 Then
                    MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Select
                ElseIf result = ReadPWResult.密码错误 Then
                    ProgressBar.Visible = False

                    MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Select
                Else
                End If

                If ClearMoreEvent() = False Then
                    MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                Else
                    MsgBox(Info(info_Text.清除历史记录成功), MsgBoxStyle.Information, Info(info_Text.提示))
                    ' Only an open Frm_DataAnalysis is told to clear its displayed log.
                    If TypeOf fr Is Frm_DataAnalysis Then
                        frmDa3 = fr
                        frmDa3.ClearLog_Handler()
                    End If
                End If
                ComCmd.ClrMoreEventLog = False

            Case Else
                ' Reached with 16 after the walk past case 15, or with any other value that has no
                ' case; 1 makes the next call poll.
                WorkNum = 1
        End Select
    End Sub

    '写完所有后，恢复初始状态
    Public Sub RestoreInitPassword()
        ' Called after a complete configuration read, after a complete write, and when writing
        ' module entry 1 fails. Clears both password-write flags and copies InitValue back into
        ' the edited values of Module entry 3 and Maintain entry 276, leaving their ModValue
        ' untouched.
        IFWriteContrPassword = False
        IFWriteContrWHPassword = False
        BigConfig_Module.ConfigList(3).IndataValue = BigConfig_Module.ConfigList(3).InitValue

        BigConfig_Maintain.ConfigList(276).IndataValue = BigConfig_Maintain.ConfigList(276).InitValue


    End Sub

End Module
