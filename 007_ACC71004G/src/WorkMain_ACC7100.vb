' Runs communication with the controller as a staged polling loop. Each call to Main_BigCycle adds
' one to the shared WorkNum and runs the matching stage. Stage 2 checks the model register, then
' reads status bits, live values and, on newer controllers, the AIN8 block into shared arrays. It
' then picks the next stage from the pending ComCmd request flags. Each later stage serves one
' request, such as a remote command, a configuration read or write, event logs, calibration
' writes, font and string flash writes, or the Unicode table read, and does nothing when its flag
' is clear. Failures set WorkNum to 0, so the next call runs stage 1, which resets most request
' flags.
Imports NorleNix.Common


Module WorkMain_ACC7100
    ''' <summary>
    ''' Meant to be called repeatedly; each call runs exactly one stage. WorkNum is incremented
    ''' before the Select, so a stage that sets WorkNum to N hands the next call to stage N+1.
    ''' Setting 0 therefore leads to the reset in stage 1, and setting 1 leads back to the
    ''' monitoring read in stage 2. Leaving WorkNum unchanged walks on to the following stage, which
    ''' does nothing when its flag is clear. After stage 15 the Case Else wraps back to 1.
    ''' </summary>
    Public Sub Main_BigCycle()
        WorkNum = WorkNum + 1
        Dim i As Integer, StrHex As String
        Dim iHZ, iOHZ, iOASC, iLabel As Integer
        ' A positive WriteJZData overrides the normal order on every call and forces stage 9 in
        ' this same call, because the assignment comes after the increment. Stage 9 sets
        ' WriteJZData to 0 on every path past its guard. Without that, the loop would stay in
        ' stage 9 on every call. This test comes before the ReadUcode test, so a calibration write
        ' wins when both are pending.
        If NorleNix.Common.ComCmd.WriteJZData > 0 Then
            WorkNum = 9

        ElseIf (NorleNix.Common.ComCmd.ReadUcode And ReadUnicodeFlag) Then
            WorkNum = 13
        End If

        Select Case WorkNum
            Case 1
                ' Stage 1 runs after any failure (WorkNum 0) and drops pending requests.
                ' RModeConfig and ReadUcode are raised here, so the first pass after a reset reads
                ' the Unicode table and then steps through stages 3 to 15 once. WriteLangString,
                ' the extended event-log flags and ClrMoreEventLog are not touched in this stage.
                NorleNix.Common.ComCmd.RConfig = False
                NorleNix.Common.ComCmd.WConfig = False
                NorleNix.Common.ComCmd.RData = 0
                NorleNix.Common.ComCmd.WriteClearFlash = False
                NorleNix.Common.ComCmd.WriteChars = False
                NorleNix.Common.ComCmd.RLCDDisPlay = True
                NorleNix.Common.ComCmd.RModeConfig = True
                NorleNix.Common.ComCmd.ReadUcode = True
                NorleNix.Common.ComCmd.ClearLabelStrWord = False
                ' Must be 0 here; any positive value would send every following call to stage 9
                ' through the check at the top of the sub.
                NorleNix.Common.ComCmd.WriteJZData = 0
                NorleNix.Common.ComCmd.RemoteControl = 0
                NorleNix.Common.ComCmd.ReadEventLog = False
                NorleNix.Common.ComCmd.ClrEventLog = False
                ReadUnicodeFlag = False
                NorleNix.Common.ComCmd.WritePicture = False



                ' ConfigWarn is the same value stage 2 assigns when neither alarm bit is set. The
                ' indicator returns to that state until fresh status bits arrive.
                NorleNix.Common.AlarmType = NorleNix.Common._AlarmType.ConfigWarn

                NorleNix.Common.ProgressBar.Visible = False
                NorleNix.Common.ProgressBar.Value = 0
                ' Com_Refresh is raised only when no communication error is flagged; with Com_Err
                ' set, it is left as it was.
                If Not (NorleNix.Common.Com_Err) Then
                    NorleNix.Common.Com_Refresh = True
                End If

            Case 2
                '----------------读监控数据-------------------
                '-------------------JiangKongData 寄存器3-------------------
                If Not ReadWriteData(ModAddr, 3, JianKongAddr + 65, 2, 0, -1, 100) Then
                    ' WorkNum 0 becomes 1 on the next call, so every communication failure in this
                    ' stage ends in the stage-1 reset.
                    WorkNum = 0 'NOT CONNECTED TO SCU
                    Exit Sub
                End If
                '判断监控类型
                SetMmonitorName(InData(0))
                MonitorVersion = InData(1)
                If MonitorName <> "ACC7100-4G" Then '(通讯错误) 则认为是通讯串口选项错误.
                    ' Setting 1 sends the next call straight back to stage 2 rather than to the
                    ' reset, so a model mismatch just repeats the identity read on each call.
                    WorkNum = 1  '(通讯错误) 则认为是通讯串口选项错误.
                    Exit Sub
                End If
                ' Reads 47 status-bit registers from address 0. They are copied into BitData at
                ' once, because the next read reuses InData.
                If Not ReadWriteData(ModAddr, 3, 0, 47, 0, -1, 100) Then
                    WorkNum = 0 'NOT CONNECTED TO SCU
                    Exit Sub
                End If
                For i = 0 To 46
                    BitData(i) = InData(i)
                Next
                ' Reads 127 live-data registers from the start of the monitoring block. Offsets 65
                ' and 66 of this block are the same registers read first, which is why the model
                ' check below can use RealTimeData.
                If Not ReadWriteData(ModAddr, 3, JianKongAddr, 127, 0, -1, 100) Then
                    WorkNum = 0 'NOT CONNECTED TO SCU
                    Exit Sub
                End If
                For i = 0 To 126
                    RealTimeData(i) = InData(i)
                Next
                ' Only controllers of version 30 or later have the extra 16-register AIN8 block.
                ' On older ones, RealTimeDataAIN8 is not written here.
                If (MonitorVersion >= 30) Then
                    If Not ReadWriteData(ModAddr, 3, JianKongAIN8Addr, 16, 0, -1, 100) Then
                        WorkNum = 0 'NOT CONNECTED TO SCU
                        Exit Sub
                    End If
                    For i = 0 To 15
                        RealTimeDataAIN8(i) = InData(i)
                    Next
                End If

                '判断监控类型
                SetMmonitorName(RealTimeData(65))
                ' Repeats the model check against the bulk copy, so MonitorName and MonitorVersion
                ' match the data just stored.
                MonitorVersion = RealTimeData(66)
                If MonitorName <> "ACC7100-4G" Then '(通讯错误) 则认为是通讯串口选项错误.
                    WorkNum = 1  '(通讯错误) 则认为是通讯串口选项错误.
                    Exit Sub
                End If
                ' The BitByteN test with 1 is checked before the one with 2, so when both are true
                ' the warning alarm is shown rather than the shutdown alarm.
                If NorleNix.Common.BitByteN(BitData(0), 1) Then
                    NorleNix.Common.AlarmType = NorleNix.Common._AlarmType.WarnningAlarm '故障。
                ElseIf NorleNix.Common.BitByteN(BitData(0), 2) Then
                    NorleNix.Common.AlarmType = NorleNix.Common._AlarmType.ShutDownAlarm '停机。
                Else
                    NorleNix.Common.AlarmType = NorleNix.Common._AlarmType.ConfigWarn
                End If


                ' While calibration data is requested, the 50 calibration registers are read on
                ' every pass. Four single sensor settings, list entries 97, 141, 317 and 361, are
                ' refreshed only on some passes.
                If NorleNix.Common.ComCmd.ReadJZData Then

                    If Not ReadWriteData(ModAddr, 3, CompanyJZAddr, 50, 0, -1, 100) Then
                        WorkNum = 0 'NOT CONNECTED TO SCU
                        Exit Sub
                    End If
                    For i = 0 To 49

                        JZSJData(i) = InData(i)

                    Next

                    ' ReadModdataCount is shared with the configuration reload further down, so
                    ' with calibration reading on, both branches decrement it in the same pass.
                    ' Starting from 3, it goes to 2 here and 1 below. The next pass brings it to
                    ' 0, resets it to 3, and then 2. The pass after that gives 1 and then 0, which
                    ' triggers the full reload and sets it to 15.
                    ReadModdataCount = ReadModdataCount - 1
                    If (ReadModdataCount <= 0) Then
                        ReadModdataCount = 3
                        debugPrint("#############################################################################校准页面读取传感器配置", False)
                        ' Each setting is read with its own one-register call at
                        ' Addr_Config_Sensor plus its list index. The result is stored in ModValue
                        ' of the same index in BigConfig_Sensor.
                        If Not ReadWriteData(ModAddr, 3, Addr_Config_Sensor + 97, 1, 0, -1, 100) Then
                            WorkNum = 0 'NOT CONNECTED TO SCU
                            Exit Sub
                        End If
                        BigConfig_Sensor.ConfigList(97).ModValue = InData(0)
                        If Not ReadWriteData(ModAddr, 3, Addr_Config_Sensor + 141, 1, 0, -1, 100) Then
                            WorkNum = 0 'NOT CONNECTED TO SCU
                            Exit Sub
                        End If
                        BigConfig_Sensor.ConfigList(141).ModValue = InData(0)
                        If Not ReadWriteData(ModAddr, 3, Addr_Config_Sensor + 317, 1, 0, -1, 100) Then
                            WorkNum = 0 'NOT CONNECTED TO SCU
                            Exit Sub
                        End If
                        BigConfig_Sensor.ConfigList(317).ModValue = InData(0)
                        If Not ReadWriteData(ModAddr, 3, Addr_Config_Sensor + 361, 1, 0, -1, 100) Then
                            WorkNum = 0 'NOT CONNECTED TO SCU
                            Exit Sub
                        End If
                        BigConfig_Sensor.ConfigList(361).ModValue = InData(0)

                    End If
                End If
                ' Records that monitor data has been read since the last reset; the ReadUcode
                ' shortcut at the top of the sub waits for this.
                ReadUnicodeFlag = True
                ' With ReadMonitorData off, the configuration reload and the request dispatch are
                ' both skipped. WorkNum stays 2, so the following calls step through stages 3
                ' onward, each acting only if its own flag is set.
                If Not NorleNix.Common.ComCmd.ReadMonitorData Then
                    Exit Sub
                End If

                ' Every 15th pass, the module values of each configuration block are reloaded in a
                ' fixed order. Any failed block stops the rest and resets the loop.
                ReadModdataCount = ReadModdataCount - 1
                If (ReadModdataCount <= 0) Then
                    ReadModdataCount = 15
                    debugPrint("#############################################################################开始读取监控配置", False)
                    '-------------------BigConfig_Date寄存器20103-------------------
                    If Not BigConfig_Engine.ReadModValue Then
                        WorkNum = 0 'NOT CONNECTED TO SCU
                        Exit Sub
                    End If
                    If Not BigConfig_Compressor.ReadModValue Then
                        WorkNum = 0 'NOT CONNECTED TO SCU
                        Exit Sub
                    End If
                    If Not BigConfig_Module.ReadModValue Then
                        WorkNum = 0 'NOT CONNECTED TO SCU
                        Exit Sub
                    End If
                    If Not BigConfig_Optional.ReadModValue Then
                        WorkNum = 0 'NOT CONNECTED TO SCU
                        Exit Sub
                    End If
                    If Not BigConfig_Input.ReadModValue Then
                        WorkNum = 0 'NOT CONNECTED TO SCU
                        Exit Sub
                    End If
                    If Not BigConfig_Output.ReadModValue Then
                        WorkNum = 0 'NOT CONNECTED TO SCU
                        Exit Sub
                    End If
                    If Not BigConfig_Sensor.ReadModValue Then
                        WorkNum = 0 'NOT CONNECTED TO SCU
                        Exit Sub
                    End If
                    If Not BigConfig_Maintain.ReadModValue Then
                        WorkNum = 0 'NOT CONNECTED TO SCU
                        Exit Sub
                    End If
                    ' AIN8 module values exist only from version 30, so older controllers skip
                    ' this block instead of failing on it.
                    If (MonitorVersion >= 30) Then
                        If Not BigConfig_AIN8.ReadModValue Then
                            WorkNum = 0 'NOT CONNECTED TO SCU
                            Exit Sub
                        End If
                    End If

                End If
                ' ---------------------------处理读监控的数据-----------------------
                If NorleNix.Common.ComCmd.RModeConfig Then
                    ' Stage 1 always raises RModeConfig, so after a reset the dispatch goes
                    ' through stage 3 before any other request is chosen.
                    WorkNum = 2
                Else
                    If NorleNix.Common.ComCmd.RemoteControl <> 0 Then
                        WorkNum = 3
                    ElseIf NorleNix.Common.ComCmd.RConfig Then
                        WorkNum = 4 'TO READ PARAMETER CONFIG DATA
                    ElseIf NorleNix.Common.ComCmd.WConfig Then
                        WorkNum = 5 'TO WRITE PARAMETER CONFIG DATA
                    ElseIf NorleNix.Common.ComCmd.ReadEventLog Then
                        WorkNum = 6 'TO READ EVENTLOG DATA
                    ElseIf NorleNix.Common.ComCmd.ClrEventLog Then
                        WorkNum = 7 'TO CLR ALL EVENTLOG
                    ElseIf NorleNix.Common.ComCmd.WriteJZData = &HFFFFFFFF Then
                        WorkNum = 8 '写校准页数据，复杂

                    ElseIf NorleNix.Common.ComCmd.WriteClearFlash Then
                        WorkNum = 9
                    ElseIf NorleNix.Common.ComCmd.WriteChars Then
                        WorkNum = 10
                    ElseIf NorleNix.Common.ComCmd.WriteLangString Then
                        WorkNum = 11
                    ElseIf NorleNix.Common.ComCmd.ReadUcode Or NorleNix.Common.ComCmd.ClearLabelStrWord Then
                        WorkNum = 12
                    ElseIf NorleNix.Common.ComCmd.ReadMoreEventLog_Big Or NorleNix.Common.ComCmd.ReadMoreEventLog_Small Then
                        WorkNum = 13
                    ElseIf NorleNix.Common.ComCmd.ClrMoreEventLog Then
                        WorkNum = 14
                    Else '继续读取状态数据，负载数据，日志.....
                        ' Nothing pending: 1 makes the next call repeat the monitoring read in
                        ' stage 2.
                        WorkNum = 1
                    End If
                End If

            Case 3
                ' Stage 3 only consumes the RModeConfig request raised by stage 1. Clearing it
                ' lets the next dispatch in stage 2 choose from the other flags.
                If Not NorleNix.Common.ComCmd.RModeConfig Then
                    Exit Select
                End If
                NorleNix.Common.ComCmd.RModeConfig = False

            Case 4
                ' Stage 4 sends one remote command. RemoteControl holds the target address plus
                ' one, so 0 means no command. For example, RemoteControl = 5 writes address 4.
                If NorleNix.Common.ComCmd.RemoteControl = 0 Then
                    Exit Select
                End If
                ' Function 5 is sent with value 0 while RemoteContorlFlag is 0, and with &HFF00
                ' otherwise. The flag is then set to 1, so later commands use &HFF00 until the
                ' flag is set back to 0.
                If RemoteContorlFlag = 0 Then
                    If Not ReadWriteData(ModAddr, 5, NorleNix.Common.ComCmd.RemoteControl - 1, 0, 0, -1, 100) Then
                        WorkNum = 0 'NOT CONNECTED TO SCU
                        Exit Sub
                    End If
                Else
                    If Not ReadWriteData(ModAddr, 5, NorleNix.Common.ComCmd.RemoteControl - 1, &HFF00, 0, -1, 100) Then
                        WorkNum = 0 'NOT CONNECTED TO SCU
                        Exit Sub
                    End If
                End If
                RemoteContorlFlag = 1
                ' Cleared only after a successful write; after a failure, stage 1 on the next call
                ' also sets it to 0.
                NorleNix.Common.ComCmd.RemoteControl = 0

            Case 5
                ' Stage 5 reads the whole configuration. It waits while a Unicode read is pending
                ' or Com_Hold is set. RConfig stays True meanwhile, so dispatch brings control
                ' back here on later sweeps.
                If Not NorleNix.Common.ComCmd.RConfig Then
                    Exit Select
                End If
                If NorleNix.Common.ComCmd.ReadUcode Then
                    Exit Select
                End If
                If Com_Hold Then
                    Exit Select
                End If
                ' Each block has a fixed progress value. A failing block clears RConfig, hides the
                ' bar, shows the read-failure message and resets the loop through WorkNum 0.
                NorleNix.Common.ProgressBar.Value = 5
                If Not BigConfig_Timer.ReadConfig Then
                    WorkNum = 0
                    NorleNix.Common.ComCmd.RConfig = False
                    NorleNix.Common.ProgressBar.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC7100.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                    Exit Sub
                End If
                NorleNix.Common.ProgressBar.Value = 15
                If Not BigConfig_Engine.ReadConfig Then
                    WorkNum = 0
                    NorleNix.Common.ComCmd.RConfig = False
                    NorleNix.Common.ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_ACC7100.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                    Exit Sub
                End If
                NorleNix.Common.ProgressBar.Value = 25
                If Not BigConfig_Compressor.ReadConfig Then
                    WorkNum = 0
                    NorleNix.Common.ComCmd.RConfig = False
                    NorleNix.Common.ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_ACC7100.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                    Exit Sub
                End If
                NorleNix.Common.ProgressBar.Value = 35
                If Not BigConfig_Module.ReadConfig Then
                    WorkNum = 0
                    NorleNix.Common.ComCmd.RConfig = False
                    NorleNix.Common.ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_ACC7100.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                    Exit Sub
                End If
                ' Runs once the module block has been read, and also on a timer-block failure. It
                ' puts module list entry 3 back to its initial value and clears
                ' IFWriteContrPassword. Failures in the later blocks of this stage do not call it.
                RestoreInitPassword()
                NorleNix.Common.ProgressBar.Value = 45
                If Not BigConfig_Optional.ReadConfig Then
                    WorkNum = 0
                    NorleNix.Common.ComCmd.RConfig = False
                    NorleNix.Common.ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_ACC7100.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                    Exit Sub
                End If
                NorleNix.Common.ProgressBar.Value = 50
                If Not BigConfig_Sensor.ReadConfig Then
                    WorkNum = 0
                    NorleNix.Common.ComCmd.RConfig = False
                    NorleNix.Common.ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_ACC7100.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                    Exit Sub
                End If
                NorleNix.Common.ProgressBar.Value = 60
                If Not BigConfig_Input.ReadConfig Then
                    WorkNum = 0
                    NorleNix.Common.ComCmd.RConfig = False
                    NorleNix.Common.ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_ACC7100.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                    Exit Sub
                End If
                NorleNix.Common.ProgressBar.Value = 65
                If Not BigConfig_Output.ReadConfig Then
                    WorkNum = 0
                    NorleNix.Common.ComCmd.RConfig = False
                    NorleNix.Common.ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_ACC7100.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                    Exit Sub
                End If
                NorleNix.Common.ProgressBar.Value = 75
                If Not BigConfig_Maintain.ReadConfig Then
                    WorkNum = 0
                    NorleNix.Common.ComCmd.RConfig = False
                    NorleNix.Common.ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_ACC7100.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                    Exit Sub
                End If
                ' GSM and cloud settings are read only from version 18, and AIN8 settings only
                ' from version 30. On older controllers these blocks are skipped, not failed.
                If MonitorVersion >= 18 Then
                    NorleNix.Common.ProgressBar.Value = 80
                    If Not BigConfig_GSM.ReadConfig Then
                        WorkNum = 0
                        NorleNix.Common.ComCmd.RConfig = False
                        NorleNix.Common.ProgressBar.Visible = False
                        MsgBox(Info(ParaSet_ACC7100.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                        Exit Sub
                    End If
                    NorleNix.Common.ProgressBar.Value = 85
                    If Not BigConfig_Cloud.ReadConfig Then
                        WorkNum = 0
                        NorleNix.Common.ComCmd.RConfig = False
                        NorleNix.Common.ProgressBar.Visible = False
                        MsgBox(Info(ParaSet_ACC7100.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                        Exit Sub
                    End If
                End If
                If MonitorVersion >= 30 Then
                    If Not BigConfig_AIN8.ReadConfig Then
                        WorkNum = 0
                        NorleNix.Common.ComCmd.RConfig = False
                        NorleNix.Common.ProgressBar.Visible = False
                        MsgBox(Info(ParaSet_ACC7100.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                        Exit Sub
                    End If
                End If
                NorleNix.Common.ProgressBar.Value = 95
                ' Runs only after every block has been read, before the form is refreshed and the
                ' success message appears.
                Get_Config_string(False)
                NorleNix.Common.ProgressBar.Value = 100
                NorleNix.Common.ProgressBar.Visible = False
                NorleNix.Common.ProgressBar.Value = 0
                NorleNix.Common.ComCmd.RConfig = False
                ' The current form is disabled and re-enabled while ReadValueFlag is True, and the
                ' flag is reset right after. The flag is therefore True only during this toggle.
                ReadValueFlag = True
                fr.Enabled = False
                fr.Enabled = True
                ReadValueFlag = False
                frmMain.Text = ModName & "  V" & Application.ProductVersion
                ' Set only after a complete, successful read of all blocks.
                ReadOrNot = True
                MsgBox(Info(ParaSet_ACC7100.info_Text.读取配置完成), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))

            Case 6
                ' Stage 6 writes the whole configuration and is also held back while a Unicode
                ' read is pending. The module password is checked first. Fail or Cancel clears
                ' WConfig and stops; any other result carries on.
                If Not NorleNix.Common.ComCmd.WConfig Then
                    Exit Select
                End If
                If NorleNix.Common.ComCmd.ReadUcode Then
                    Exit Select
                End If
                Select Case ReadModulePassword()
                    Case ReadPWResult.Fail
                        NorleNix.Common.ComCmd.WConfig = False
                        MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "写配置失败", False)
                        Exit Sub
                    Case ReadPWResult.Cancel
                        NorleNix.Common.ComCmd.WConfig = False
                        NorleNix.Common.ProgressBar.Visible = False
                        Exit Sub
                End Select
                ' Unlike the toggle after a read, this toggle happens with ReadValueFlag False.
                ReadValueFlag = False
                fr.Enabled = False
                fr.Enabled = True
                ' With Com_Hold set, the stage is left with WConfig still True. The write is
                ' retried on a later sweep, and the password is asked for again.
                If Com_Hold Then
                    Exit Select
                End If
                ' WriteZKFlag is a one-shot request; it is moved into ZK.WriteZiKuFlag and
                ' cleared.
                If WriteZKFlag Then
                    ZK.WriteZiKuFlag = True
                    WriteZKFlag = False
                End If
                ' Must run before the checks below, which read ZK.ByteNum.
                Set_Config_string_Position()
                ' New label characters can only be sent over USB. Over other links, the write is
                ' refused and WorkNum 0 leads to stage 1, which also clears WConfig.
                If Not USB_Com And Len(ZK.ByteNum) <> 0 Then
                    MsgBox(Info(ParaSet_ACC7100.info_Text.用户自定标签中存在以下新的字符_您可以通过USB连接后写入_或者您选择其它字符代替), MsgBoxStyle.Critical)
                    WorkNum = 0
                    Exit Sub
                End If
                ' Either the character list is dropped, or both a flash clear and a character
                ' write are requested. In the second case, the configuration write stops below
                ' with WConfig still True. Stages 10 and 11, later in the same sweep, clear the
                ' flash and write the characters, and a later dispatch brings control back here.
                If Len(ZK.ByteNum) = 0 Or Not ZK.WriteZiKuFlag Then
                    ZK.ByteNum = ""
                ElseIf Len(ZK.ByteNum) <> 0 And ZK.WriteZiKuFlag Then
                    NorleNix.Common.ComCmd.WriteClearFlash = True
                    NorleNix.Common.ComCmd.WriteChars = True
                End If
                If NorleNix.Common.ComCmd.WriteChars Then
                    Exit Select
                End If
                ' The Cancel button stays visible for the whole write. Each failure path below
                ' hides it again, together with the progress bar.
                NorleNix.Common.ProgressBar.Visible = True
                NorleNix.Common.ProgressBar.Value = 40
                NorleNix.Common.BtnCancel.Visible = True
                NorleNix.Common.ProgressBar.Visible = True
                NorleNix.Common.ProgressBar.Value = 41
                ' Every block's ReadModValue runs first, in the same order as the writes. A
                ' failure here stops the stage before anything is written, resets the loop and
                ' restores the module password field.
                If Not BigConfig_Timer.ReadModValue Then
                    WorkNum = 0
                    NorleNix.Common.ComCmd.WConfig = False
                    NorleNix.Common.ProgressBar.Visible = False
                    NorleNix.Common.BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                    Exit Sub
                End If
                NorleNix.Common.ProgressBar.Value = 42
                If Not BigConfig_Engine.ReadModValue Then
                    WorkNum = 0
                    NorleNix.Common.ComCmd.WConfig = False
                    NorleNix.Common.ProgressBar.Visible = False
                    NorleNix.Common.BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                    Exit Sub
                End If
                NorleNix.Common.ProgressBar.Value = 44
                If Not BigConfig_Compressor.ReadModValue Then
                    WorkNum = 0
                    NorleNix.Common.ComCmd.WConfig = False
                    NorleNix.Common.ProgressBar.Visible = False
                    NorleNix.Common.BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                    Exit Sub
                End If
                NorleNix.Common.ProgressBar.Value = 45
                If Not BigConfig_Module.ReadModValue Then
                    WorkNum = 0
                    NorleNix.Common.ComCmd.WConfig = False
                    NorleNix.Common.ProgressBar.Visible = False
                    NorleNix.Common.BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                    Exit Sub
                End If
                NorleNix.Common.ProgressBar.Value = 48
                If Not BigConfig_Optional.ReadModValue Then
                    WorkNum = 0
                    NorleNix.Common.ComCmd.WConfig = False
                    NorleNix.Common.ProgressBar.Visible = False
                    NorleNix.Common.BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                    Exit Sub
                End If
                NorleNix.Common.ProgressBar.Value = 50
                If Not BigConfig_Sensor.ReadModValue Then
                    WorkNum = 0
                    NorleNix.Common.ComCmd.WConfig = False
                    NorleNix.Common.ProgressBar.Visible = False
                    NorleNix.Common.BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                    Exit Sub
                End If
                NorleNix.Common.ProgressBar.Value = 51
                If Not BigConfig_Input.ReadModValue Then
                    WorkNum = 0
                    NorleNix.Common.ComCmd.WConfig = False
                    NorleNix.Common.ProgressBar.Visible = False
                    NorleNix.Common.BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                    Exit Sub
                End If
                NorleNix.Common.ProgressBar.Value = 53
                If Not BigConfig_Output.ReadModValue Then
                    WorkNum = 0
                    NorleNix.Common.ComCmd.WConfig = False
                    NorleNix.Common.ProgressBar.Visible = False
                    NorleNix.Common.BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                    Exit Sub
                End If
                NorleNix.Common.ProgressBar.Value = 55
                If Not BigConfig_Maintain.ReadModValue Then
                    WorkNum = 0
                    NorleNix.Common.ComCmd.WConfig = False
                    NorleNix.Common.ProgressBar.Visible = False
                    NorleNix.Common.BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                    Exit Sub
                End If
                If MonitorVersion >= 18 Then
                    NorleNix.Common.ProgressBar.Value = 56
                    If Not BigConfig_GSM.ReadModValue Then
                        WorkNum = 0
                        NorleNix.Common.ComCmd.WConfig = False
                        NorleNix.Common.ProgressBar.Visible = False
                        NorleNix.Common.BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                        Exit Sub
                    End If
                    NorleNix.Common.ProgressBar.Value = 58
                    If Not BigConfig_Cloud.ReadModValue Then
                        WorkNum = 0
                        NorleNix.Common.ComCmd.WConfig = False
                        NorleNix.Common.ProgressBar.Visible = False
                        NorleNix.Common.BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                        Exit Sub
                    End If
                End If
                If MonitorVersion >= 30 Then
                    If Not BigConfig_AIN8.ReadModValue Then
                        WorkNum = 0
                        NorleNix.Common.ComCmd.WConfig = False
                        NorleNix.Common.ProgressBar.Visible = False
                        NorleNix.Common.BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                        Exit Sub
                    End If
                End If
                ' Each WriteConfig receives the progress value to show and 1. Blocks are written
                ' in a fixed order. When a later block fails, the earlier ones have already been
                ' sent, and nothing here undoes them.
                If Not BigConfig_Timer.WriteConfig(58, 1) Then
                    WorkNum = 0
                    NorleNix.Common.ComCmd.WConfig = False
                    NorleNix.Common.ProgressBar.Visible = False
                    NorleNix.Common.BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                    Exit Sub
                End If
                If Not BigConfig_Engine.WriteConfig(59, 1) Then
                    WorkNum = 0
                    NorleNix.Common.ComCmd.WConfig = False
                    NorleNix.Common.ProgressBar.Visible = False
                    NorleNix.Common.BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                    Exit Sub
                End If
                If Not BigConfig_Compressor.WriteConfig(60, 1) Then
                    WorkNum = 0
                    NorleNix.Common.ComCmd.WConfig = False
                    NorleNix.Common.ProgressBar.Visible = False
                    NorleNix.Common.BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                    Exit Sub
                End If
                ' For controllers below version 11, module list entry 2 is capped at 2 before
                ' writing. For example, version 10 with value 4 writes 2, while version 11 writes
                ' 4 unchanged.
                If MonitorVersion < 11 And BigConfig_Module.ConfigList(2).IndataValue > 2 Then
                    BigConfig_Module.ConfigList(2).IndataValue = 2
                End If
                If Not BigConfig_Module.WriteConfig(61, 1) Then
                    WorkNum = 0
                    NorleNix.Common.ComCmd.WConfig = False
                    NorleNix.Common.ProgressBar.Visible = False
                    NorleNix.Common.BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                    Exit Sub
                End If
                If Not BigConfig_Optional.WriteConfig(62, 1) Then
                    WorkNum = 0
                    NorleNix.Common.ComCmd.WConfig = False
                    NorleNix.Common.ProgressBar.Visible = False
                    NorleNix.Common.BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                    Exit Sub
                End If
                If Not BigConfig_Sensor.WriteConfig(63, 1) Then
                    WorkNum = 0
                    NorleNix.Common.ComCmd.WConfig = False
                    NorleNix.Common.ProgressBar.Visible = False
                    NorleNix.Common.BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                    Exit Sub
                End If
                If Not BigConfig_Input.WriteConfig(64, 1) Then
                    WorkNum = 0
                    NorleNix.Common.ComCmd.WConfig = False
                    NorleNix.Common.ProgressBar.Visible = False
                    NorleNix.Common.BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                    Exit Sub
                End If
                If Not BigConfig_Output.WriteConfig(65, 1) Then
                    WorkNum = 0
                    NorleNix.Common.ComCmd.WConfig = False
                    NorleNix.Common.ProgressBar.Visible = False
                    NorleNix.Common.BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                    Exit Sub
                End If
                If Not BigConfig_Maintain.WriteConfig(66, 1) Then
                    WorkNum = 0
                    NorleNix.Common.ComCmd.WConfig = False
                    NorleNix.Common.ProgressBar.Visible = False
                    NorleNix.Common.BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                    Exit Sub
                End If
                If MonitorVersion >= 18 Then
                    If Not BigConfig_GSM.WriteConfig(67, 1) Then
                        WorkNum = 0
                        NorleNix.Common.ComCmd.WConfig = False
                        NorleNix.Common.ProgressBar.Visible = False
                        NorleNix.Common.BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                        Exit Sub
                    End If
                    If Not BigConfig_Cloud.WriteConfig(68, 1) Then
                        WorkNum = 0
                        NorleNix.Common.ComCmd.WConfig = False
                        NorleNix.Common.ProgressBar.Visible = False
                        NorleNix.Common.BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                        Exit Sub
                    End If
                End If
                ' AIN8 settings are written only for version 30 or later, matching the version
                ' tests on the reads above.
                If MonitorVersion >= 30 Then
                    If Not BigConfig_AIN8.WriteConfig(69, 1) Then
                        WorkNum = 0
                        NorleNix.Common.ComCmd.WConfig = False
                        NorleNix.Common.ProgressBar.Visible = False
                        NorleNix.Common.BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                        Exit Sub
                    End If
                End If
                ' WritePicture is cleared before the attempt, so a failed picture write is not
                ' repeated by the next configuration write.
                If NorleNix.Common.ComCmd.WritePicture Then
                    NorleNix.Common.ComCmd.WritePicture = False
                    If Not Common_ACC7100.WritePicture(70, 100) Then
                        WorkNum = 0
                        NorleNix.Common.ComCmd.WConfig = False
                        NorleNix.Common.ProgressBar.Visible = False
                        NorleNix.Common.BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                        Exit Sub
                    End If
                End If
                ' Only reached when every write succeeded; WConfig is cleared so the dispatch
                ' stops choosing this stage.
                NorleNix.Common.ComCmd.WConfig = False
                NorleNix.Common.ProgressBar.Visible = False
                NorleNix.Common.BtnCancel.Visible = False
                MsgBox(Info(ParaSet_ACC7100.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))

            Case 7
                ' Stage 7 reads the event log. ReadEventLog is cleared on success and on failure,
                ' so a failed read is not repeated. Only the failure path resets the loop.
                If Not NorleNix.Common.ComCmd.ReadEventLog Then
                    Exit Select
                End If
                If ReadEventlog() Then
                    NorleNix.Common.ProgressBar.Visible = False
                    NorleNix.Common.ComCmd.ReadEventLog = False
                    MsgBox(Info(ParaSet_ACC7100.info_Text.读历史记录成功), MsgBoxStyle.Information, ModName)
                Else
                    WorkNum = 0
                    NorleNix.Common.ComCmd.ReadEventLog = False
                    NorleNix.Common.ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_ACC7100.info_Text.读历史记录失败), MsgBoxStyle.Information, ModName)
                End If

            Case 8
                ' Stage 8 clears the event log once the module password is accepted. ClrEventLog
                ' ends up False on every path, including a refused password.
                If Not NorleNix.Common.ComCmd.ClrEventLog Then
                    Exit Select
                End If
                Select Case ReadModulePassword()
                    Case ReadPWResult.Fail
                        NorleNix.Common.ComCmd.ClrEventLog = False
                        MsgBox(Info(ParaSet_ACC7100.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                        Exit Sub
                    Case ReadPWResult.Cancel
                        NorleNix.Common.ComCmd.ClrEventLog = False
                        NorleNix.Common.ProgressBar.Visible = False
                        Exit Sub
                End Select
                If Not ClearEvent() Then
                    MsgBox(Info(ParaSet_ACC7100.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                    NorleNix.Common.ComCmd.ClrEventLog = False
                Else
                    MsgBox(Info(ParaSet_ACC7100.info_Text.清除历史记录成功), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                End If
                NorleNix.Common.ComCmd.ClrEventLog = False

            Case 9
                '写校准页数据，复杂
                If NorleNix.Common.ComCmd.WriteJZData = 0 Then
                    Exit Select
                End If
                ' The low 16 bits of WriteJZData give the first register to write. Writes starting
                ' at Addr_Config_Module + 10 or + 11 need the lock password; all others need the
                ' module password.
                If (NorleNix.Common.ComCmd.WriteJZData And &HFFFF) = 10 + Addr_Config_Module Or (NorleNix.Common.ComCmd.WriteJZData And &HFFFF) = 11 + Addr_Config_Module Then
                    Select Case ReadLockPassword()
                        Case ReadPWResult.Fail
                            NorleNix.Common.ComCmd.WriteJZData = 0
                            MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                            Exit Sub
                        Case ReadPWResult.Cancel
                            NorleNix.Common.ComCmd.WriteJZData = 0
                            NorleNix.Common.ProgressBar.Visible = False
                            Exit Sub
                    End Select
                Else
                    Select Case ReadModulePassword()
                        Case ReadPWResult.Fail
                            NorleNix.Common.ComCmd.WriteJZData = 0
                            MsgBox(Info(ParaSet_ACC7100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                            Exit Sub
                        Case ReadPWResult.Cancel
                            NorleNix.Common.ComCmd.WriteJZData = 0
                            NorleNix.Common.ProgressBar.Visible = False
                            Exit Sub
                    End Select
                End If
                ' Each JZDataBuf word goes to its own register, start + i, with one function-6
                ' write per word. Words equal to 65535 are skipped unless JZFFFFEnable is True.
                ' For example, buffer {5, 65535, 7} with JZFFFFEnable False writes 5 to start and
                ' 7 to start + 2, and leaves start + 1 untouched.
                For i = 0 To JZDataBuf.Length - 1
                    If Not (JZDataBuf(i) = 65535 And Not JZFFFFEnable) Then
                        If Not ReadWriteData(ModAddr, 6, (NorleNix.Common.ComCmd.WriteJZData And &HFFFF) + i, JZDataBuf(i), 0, -1, 100) Then
                            WorkNum = 0 'NOT CONNECTED TO SCU
                            NorleNix.Common.ComCmd.WriteJZData = 0
                            Exit Sub
                        End If
                    End If
                Next
                ' JZFFFFEnable lasts for one write request only; it is reset after a complete
                ' loop.
                JZFFFFEnable = False
                NorleNix.Common.ComCmd.WriteJZData = 0

            Case 10
                ' Stage 10 clears the character flash once and drops the request. Stage 11 and
                ' stage 12 both wait for this to finish.
                If Not NorleNix.Common.ComCmd.WriteClearFlash Then
                    Exit Select
                End If
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "########################################################################ClrFlashZK()", False)
                ClrFlashZK()
                NorleNix.Common.ComCmd.WriteClearFlash = False

            Case 11
                ' Stage 11 writes the new characters and then their Unicode codes, but only after
                ' the flash clear is done. If the character write reports failure, the codes are
                ' not written. WorkNum 0 then leads to stage 1, which clears WriteChars.
                If Not NorleNix.Common.ComCmd.WriteChars Then
                    Exit Select
                End If
                If NorleNix.Common.ComCmd.WriteClearFlash Then
                    Exit Select
                End If
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "########################################################################WriteFlashZK()", False)
                WriteFlashZK(0, 30)
                If ZK.WriteChineseFail Then
                    ZK.WriteChineseFail = False
                    ZK.WriteZiKuFlag = False
                    WorkNum = 0
                Else
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "########################################################################WriteUcode()", False)
                    ' Runs only after a successful character write; both request flags are cleared
                    ' afterwards.
                    WriteUcode(30, 40)
                    NorleNix.Common.ComCmd.WriteChars = False
                    ZK.WriteZiKuFlag = False
                End If

            Case 12
                ' Stage 12 writes language strings only when no flash clear or character write is
                ' still pending, so the strings always go in after the characters.
                If NorleNix.Common.ComCmd.WriteClearFlash Then
                    Exit Select
                End If
                If NorleNix.Common.ComCmd.WriteChars Then
                    Exit Select
                End If
                If Not NorleNix.Common.ComCmd.WriteLangString Then
                    Exit Select
                End If
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "########################################################################WriteFlashString()  WriteClearFlash :" & NorleNix.Common.ComCmd.WriteClearFlash & "   WriteChars :" & NorleNix.Common.ComCmd.WriteChars & "   WriteLangString :" & NorleNix.Common.ComCmd.WriteLangString, False)
                WriteFlashString(40, 80)
                NorleNix.Common.ComCmd.WriteLangString = False

            Case 13
                ' Stage 13 reads the user Unicode tables from register 20000 onward. ReadUcode is
                ' cleared before any read, so a failed read is not retried automatically.
                If Not NorleNix.Common.ComCmd.ReadUcode And Not NorleNix.Common.ComCmd.ClearLabelStrWord Then
                    Exit Select
                End If
                NorleNix.Common.ComCmd.ReadUcode = False
                ' With ClearLabelStrWord set, ReadWriteZiKu is first called with function 10 at
                ' register 20002 and a string of twelve zero characters, before the counts are
                ' read back.
                If NorleNix.Common.ComCmd.ClearLabelStrWord Then
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "读扩展UCODE  清除用户Unicode计数", False)
                    ReadWriteZiKu(ModAddr, 10, 20002, 12, "000000000000", -1, -1)
                End If
                NorleNix.Common.ComCmd.ClearLabelStrWord = False
                ' Registers 20000 to 20003 hold four counts, one for each character group.
                If Not ReadWriteData(ModAddr, 3, 20000, 4, 0, -1, 100) Then
                    WorkNum = 0 'NOT CONNECTED TO SCU
                Else
                    ' A first count above 1000 is not used as a count. WStrWordUcodeFlag is set,
                    ' and the stored counts and strings keep their previous values.
                    If InData(0) > 1000 Then
                        ZK.WStrWordUcodeFlag = True
                    Else
                        ZK.ZK_Num_HZ = InData(0)
                        ZK.ZK_Num_OHZ = InData(1)
                        ZK.ZK_Num_OASC = InData(2)
                        ZK.ZK_Num_Label = InData(3)
                        ' All four groups are read in one call, with length HZ + OHZ + OASC +
                        ' Label, starting at register 20004. The words are then split in that
                        ' order. For example, counts 3, 2, 1 and 4 read 10 registers, taking
                        ' indices 0 to 2, then 3 to 4, then 5, then 6 to 9.
                        If Not ReadWriteData(ModAddr, 3, 20004, ZK.ZK_Num_HZ + ZK.ZK_Num_OHZ + ZK.ZK_Num_OASC + ZK.ZK_Num_Label, 0, -1, 100) Then
                            WorkNum = 0 'NOT CONNECTED TO SCU
                        Else
                            ' All eight strings are emptied before appending, so a shorter table
                            ' fully replaces a longer earlier one.
                            ZK.StrWord = ""
                            ZK.StrWordUcode = ""
                            ZK.OtherStrWord = ""
                            ZK.OtherStrWordUcode = ""
                            ZK.OtherStrAsc = ""
                            ZK.OtherStrAscUcode = ""
                            ZK.LabelStrWord = ""
                            ZK.LabelStrWordUcode = ""
                            For iHZ = 0 To ZK.ZK_Num_HZ - 1
                                ' For a word from 0 to 65535, adding 65536 before Hex gives a
                                ' five-digit value whose last four digits are the zero-padded
                                ' code. For example, 65 becomes 65601, Hex gives 10041, and Mid
                                ' from the second character gives 0041. That code is appended to
                                ' the Ucode string, and ChrW turns it into the character.
                                StrHex = Mid(Hex(InData(iHZ) + 65536), 2, 4)
                                ZK.StrWordUcode &= StrHex
                                ZK.StrWord &= ChrW(CInt("&h" & StrHex))
                            Next
                            For iOHZ = 0 To ZK.ZK_Num_OHZ - 1
                                ' Same conversion, offset by the HZ count so this group starts
                                ' right after the first one.
                                StrHex = Mid(Hex(InData(iOHZ + ZK.ZK_Num_HZ) + 65536), 2, 4)
                                ZK.OtherStrWordUcode &= StrHex
                                ZK.OtherStrWord &= ChrW(CInt("&h" & StrHex))
                            Next
                            For iOASC = 0 To ZK.ZK_Num_OASC - 1
                                StrHex = Mid(Hex(InData(iOASC + ZK.ZK_Num_HZ + ZK.ZK_Num_OHZ) + 65536), 2, 4)
                                ZK.OtherStrAscUcode &= StrHex
                                ZK.OtherStrAsc &= ChrW(CInt("&h" & StrHex))
                            Next
                            For iLabel = 0 To ZK.ZK_Num_Label - 1
                                StrHex = Mid(Hex(InData(iLabel + ZK.ZK_Num_HZ + ZK.ZK_Num_OHZ + ZK.ZK_Num_OASC) + 65536), 2, 4)
                                ZK.LabelStrWordUcode &= StrHex
                                ZK.LabelStrWord &= ChrW(CInt("&h" & StrHex))
                            Next
                            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "StrWord读扩展UCODE: " & ZK.StrWord.Length & vbTab & ZK.StrWord, False)
                            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "OtherStrWord读扩展UCODE: " & ZK.OtherStrWord.Length & vbTab & ZK.OtherStrWord, False)
                            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "OtherStrAsc读扩展UCODE: " & ZK.OtherStrAsc.Length & vbTab & ZK.OtherStrAsc, False)
                            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "LabelStrWord读扩展UCODE: " & ZK.LabelStrWord.Length & vbTab & ZK.LabelStrWord, False)
                            NorleNix.Common.ComCmd.ReadUcode = False
                        End If
                    End If
                End If

                '-------------小黑匣子信息读取--------------
            Case 14
                ' Stage 14 reads the extended event records. Each flag is cleared before its read,
                ' so a failure does not repeat it.
                If Not NorleNix.Common.ComCmd.ReadMoreEventLog_Big And Not NorleNix.Common.ComCmd.ReadMoreEventLog_Small Then
                    Exit Select
                End If
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "黑匣子记录Work0", False)
                ' If the large read fails, Exit Sub skips the small read. A still-set
                ' ReadMoreEventLog_Small is left for a later dispatch.
                If NorleNix.Common.ComCmd.ReadMoreEventLog_Big Then
                    NorleNix.Common.ComCmd.ReadMoreEventLog_Big = False
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "黑匣子记录ReadMoreEventlog_Big()前", False)
                    If Mod_MoreEvent.ReadMoreEventlog_Big() Then
                        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "黑匣子记录ReadMoreEventlog_Big()后", False)
                        NorleNix.Common.ProgressBar.Visible = False
                        NorleNix.Common.ProgressBar.Visible = False
                        ' The log view is updated only when the form currently held in fr is a
                        ' Frm_DataAnalysis.
                        If TypeOf fr Is Frm_DataAnalysis Then
                            Dim frmLog As Frm_DataAnalysis = CType(fr, Frm_DataAnalysis)
                            frmLog.UI_ReadLog()
                        End If
                        MsgBox(Info(ParaSet_ACC7100.info_Text.读历史记录成功), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                    Else
                        WorkNum = 0
                        NorleNix.Common.ProgressBar.Visible = False
                        NorleNix.Common.ComCmd.ReadMoreEventLog_Big = False
                        MsgBox(Info(ParaSet_ACC7100.info_Text.读历史记录失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                        Exit Sub
                    End If
                End If
                If NorleNix.Common.ComCmd.ReadMoreEventLog_Small Then
                    NorleNix.Common.ComCmd.ReadMoreEventLog_Small = False
                    If Mod_MoreEvent.ReadMoreEventlog_Small(Mod_MoreEvent.MoreEventRecord_SmallAddr) Then
                        NorleNix.Common.ProgressBar.Visible = False
                        If TypeOf fr Is Frm_DataAnalysis Then
                            Dim frmLog As Frm_DataAnalysis = CType(fr, Frm_DataAnalysis)
                            frmLog.ReadLog_Small()
                        End If
                    Else
                        WorkNum = 0
                        NorleNix.Common.ProgressBar.Visible = False
                        MsgBox(Info(ParaSet_ACC7100.info_Text.读历史记录失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                    End If
                End If

            Case 15
                ' Stage 15 clears the extended records. ClrMoreEventLog is dropped before the
                ' password check, so Fail and Cancel also end the request, and Cancel shows the
                ' failure message as well.
                If Not NorleNix.Common.ComCmd.ClrMoreEventLog Then
                    Exit Select
                End If
                NorleNix.Common.ComCmd.ClrMoreEventLog = False
                Select Case ReadModulePassword()
                    Case ReadPWResult.Fail
                        MsgBox(Info(ParaSet_ACC7100.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                        Exit Sub
                    Case ReadPWResult.Cancel
                        NorleNix.Common.ProgressBar.Visible = False
                        MsgBox(Info(ParaSet_ACC7100.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                        Exit Sub
                End Select
                If Not Mod_MoreEvent.ClearMoreEvent() Then
                    MsgBox(Info(ParaSet_ACC7100.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                Else
                    MsgBox(Info(ParaSet_ACC7100.info_Text.清除历史记录成功), MsgBoxStyle.Information, Info(ParaSet_ACC7100.info_Text.提示))
                    ' The log view is cleared only after the controller reports success, and only
                    ' when that form is the current one.
                    If TypeOf fr Is Frm_DataAnalysis Then
                        Dim frmLog As Frm_DataAnalysis = CType(fr, Frm_DataAnalysis)
                        frmLog.ClearLog_Handler()
                    End If
                End If
                NorleNix.Common.ComCmd.ClrMoreEventLog = False

            ' Past stage 15, WorkNum wraps to 1, so the next call returns to the monitoring read
            ' in stage 2.
            Case Else
                WorkNum = 1

        End Select

    End Sub
    ''' <summary>
    ''' True once stage 2 has read monitor data since the last stage-1 reset. It gates the ReadUcode
    ''' shortcut at the top of Main_BigCycle.
    ''' </summary>
    Dim ReadUnicodeFlag As Boolean = False


    ''' <summary>
    ''' Puts module list entry 3 back to its InitValue and clears IFWriteContrPassword. Stage 5
    ''' calls it after the module block is read and when the timer block fails. Stage 6 calls it on
    ''' each failure from the block reads onward.
    ''' </summary>
    Public Sub RestoreInitPassword()
        IFWriteContrPassword = False
        BigConfig_Module.ConfigList(3).IndataValue = BigConfig_Module.ConfigList(3).InitValue
    End Sub
End Module
