' Runs all communication with the controller as a step machine that advances one step per call to
' Main_BigCycle. Each call first adds one to Define_ACC7201_MITARO.WorkNum and may override it for
' pending calibration writes or Unicode reads, then runs the single matching case. Case 2 is the
' polling step: it reads identity, bit, real-time and optional analogue blocks into the shared
' Define_ACC7201_MITARO arrays, then picks the next step from the ComCmd request flags. Later
' cases carry out one request each: remote control, reading or writing the full configuration,
' event logs, calibration words, language strings and Unicode text. Every case reports failure by
' setting WorkNum to 0, which makes the next call run the reset in case 1. Requests are flags on
' Common.ComCmd that the UI sets and these cases clear, and Define_ACC7201_MITARO.Indata is a
' scratch buffer that every ReadWriteData call overwrites.
Imports NorleNix
Imports NorleNix.Common
Imports ACC7201_MITARO.ParaSet_ACC7201_MITARO

Module WorkMain_ACC7201_MITARO
    ''' <summary>
    ''' Stays False from each reset in case 1 until case 2 has completed a full poll, so the
    ''' ReadUcode override in Main_BigCycle cannot jump to the Unicode step before the device is
    ''' known to answer and to have the expected name.
    ''' </summary>
    Private ReadUnicodeFlag As Boolean = False

    ''' <summary>
    ''' One step of the communication machine, meant to be called again and again. The result of a
    ''' step is the WorkNum it leaves behind, plus the Define_ACC7201_MITARO arrays and ComCmd flags
    ''' it updates. Because the increment comes before the Select, a case that sets WorkNum to N
    ''' hands control to case N+1 on the next call. For example, WorkNum = 0 leads to case 1
    ''' (reset), WorkNum = 1 leads to case 2 (poll), and WorkNum = 4 leads to case 5 (read
    ''' configuration).
    ''' </summary>
    Public Sub Main_BigCycle()

        ' This runs before the overrides and the Select on every call. A case that simply exits
        ' therefore lets the next call move on to the following case, so the steps are walked in
        ' order until Case Else returns to 1.
        Define_ACC7201_MITARO.WorkNum += 1

        ' A positive WriteJZData jumps straight to case 9 within this same call, ahead of any step
        ' in progress. The negative sentinel tested in case 2's dispatch is not caught here and
        ' goes through the normal dispatch instead.
        If Common.ComCmd.WriteJZData > 0 Then
            Define_ACC7201_MITARO.WorkNum = 9
        ElseIf (Common.ComCmd.ReadUcode) Then
            If ReadUnicodeFlag = True Then
                Define_ACC7201_MITARO.WorkNum = 13
            End If
        End If

        ' Each case below is one step. A step either returns with WorkNum unchanged, so the next
        ' case runs on the next call, or sets WorkNum to choose where to go next.
        Select Case Define_ACC7201_MITARO.WorkNum
            ' Reset step, reached after any failure because failure sets WorkNum to 0. It clears
            ' most request flags and sets RLCDDisPlay, RModeConfig and ReadUcode. Setting
            ' RModeConfig makes the first dispatch after a reset walk through every case once, and
            ' setting ReadUcode queues a fresh Unicode read. Flags that are not listed here
            ' survive a reset. These include ReadMoreEventLog_Big, ReadMoreEventLog_Small,
            ' ClrMoreEventLog, WriteLangString, ReadJZData and ReadMonitorData.
            Case 1
                Common.ComCmd.RConfig = False
                Common.ComCmd.WConfig = False
                Common.ComCmd.RData = 0
                Common.ComCmd.WriteClearFlash = False
                Common.ComCmd.WriteChars = False
                Common.ComCmd.RLCDDisPlay = True
                Common.ComCmd.RModeConfig = True
                Common.ComCmd.ReadUcode = True
                Common.ComCmd.ClearLabelStrWord = False
                Common.ComCmd.WriteJZData = 0
                Common.ComCmd.RemoteControl = 0
                Common.ComCmd.ReadEventLog = False
                Common.ComCmd.ClrEventLog = False
                ' Clearing this holds back the ReadUcode override until case 2 has succeeded
                ' again.
                ReadUnicodeFlag = False
                Common.ComCmd.WritePicture = False
                Common.AlarmType = _AlarmType.无报警
                Common.ProgressBar.Visible = False
                Common.ProgressBar.Value = 0

                ' A refresh is requested only while Com_Err is not set. WorkNum stays 1, so the
                ' next call polls in case 2.
                If Not Com_Err Then
                    Com_Refresh = True
                End If
            ' Polling step. Every failed read sets WorkNum to 0 and returns, which resets the
            ' machine, and the later reads of that pass are skipped. Results arrive in Indata,
            ' which the next ReadWriteData call overwrites, so each block is copied into its own
            ' array right after it is read.
            Case 2
                ' Function code 3 reads two registers, starting at offset 65 of the monitoring
                ' block. Indata(0) holds the device name code and Indata(1) holds the version.
                ' This small read is done first so that a device with the wrong name is rejected
                ' before the larger blocks are read.
                If (Not ReadWriteData(Common.ModAddr, 3, Mod_Enum_ACC7201_MITARO.JianKongAddr + 65, 2, 0, -1, 100)) Then
                    Define_ACC7201_MITARO.WorkNum = 0
                    Exit Sub
                End If
                ' The name and version are set from this read only so they can be checked at once.
                ' They are set again from RealTimeData(65) and RealTimeData(66) further down,
                ' which are the same two registers.
                Common.SetMmonitorName(Define_ACC7201_MITARO.Indata(0))
                Common.MonitorVersion = Define_ACC7201_MITARO.Indata(1)


                ' Any other name sets WorkNum to 1, so the next call simply polls again from case
                ' 2 rather than doing a full reset.
                If (Common.MonitorName <> "ACC7201-ZB-ZJ") Then
                    Define_ACC7201_MITARO.WorkNum = 1
                    Exit Sub
                End If
                ' Reads 47 registers from address 0. BitData(0) is later used to set the alarm
                ' state.
                If (Not ReadWriteData(Common.ModAddr, 3, 0, 47, 0, -1, 100)) Then
                    Define_ACC7201_MITARO.WorkNum = 0
                    Exit Sub
                End If
                For i = 0 To 46
                    Define_ACC7201_MITARO.BitData(i) = Define_ACC7201_MITARO.Indata(i)
                Next

                ' Reads 127 registers from the start of the monitoring block. Entries 65 and 66 of
                ' RealTimeData are the name and version registers read above, and later code also
                ' tests RealTimeData(66) as the version.
                If (Not ReadWriteData(Common.ModAddr, 3, Mod_Enum_ACC7201_MITARO.JianKongAddr, 127, 0, -1, 100)) Then
                    Define_ACC7201_MITARO.WorkNum = 0
                    Exit Sub
                End If
                For i = 0 To 126
                    Define_ACC7201_MITARO.RealTimeData(i) = Define_ACC7201_MITARO.Indata(i)
                Next
                ' The extra analogue blocks are read only when the version allows. Versions 20 and
                ' up add the AIN8 block, and versions 24 and up also add AIN8_2, each 16
                ' registers. The same version thresholds are used again in cases 5 and 6.
                If Common.MonitorVersion >= 20 Then '#AIN8
                    If Not ReadWriteData(Common.ModAddr, 3, Mod_Enum_ACC7201_MITARO.JianKongAIN8Addr, 16, 0, -1, 100) Then
                        Define_ACC7201_MITARO.WorkNum = 0
                        Exit Sub
                    End If
                    For i = 0 To 15
                        Define_ACC7201_MITARO.RealTimeDataAIN8(i) = Define_ACC7201_MITARO.Indata(i)
                    Next
                End If

                If Common.MonitorVersion >= 24 Then '#AIN8_2
                    If Not ReadWriteData(Common.ModAddr, 3, Mod_Enum_ACC7201_MITARO.JianKongAIN8_2Addr, 16, 0, -1, 100) Then
                        Define_ACC7201_MITARO.WorkNum = 0
                        Exit Sub
                    End If
                    For i = 0 To 15
                        Define_ACC7201_MITARO.RealTimeDataAIN8_2(i) = Define_ACC7201_MITARO.Indata(i)
                    Next
                End If

                ' A failed read here is not treated as an error. WorkNum is left alone, and
                ' ContrLockPassword keeps its previous value.
                If (ReadWriteData(Common.ModAddr, 3, Mod_Enum_ACC7201_MITARO.Addr_Config_Module + 10, 1, 0, -1, 100)) Then
                    Define_ACC7201_MITARO.ContrLockPassword = Define_ACC7201_MITARO.Indata(0)
                End If

                ' Sets the name and version again from the block that was just read, so both are
                ' repeated in every pass. A mismatch sends WorkNum back to 1 to poll again.
                Common.SetMmonitorName(Define_ACC7201_MITARO.RealTimeData(65))
                Common.MonitorVersion = Define_ACC7201_MITARO.RealTimeData(66)
                If (Common.MonitorName <> "ACC7201-ZB-ZJ") Then
                    Define_ACC7201_MITARO.WorkNum = 1
                    Exit Sub
                End If
                ' Bit 1 of BitData(0), as tested by BitByteN, wins over bit 2. When both bits are
                ' set, AlarmType becomes 停机报警. When neither is set, it becomes 无报警.
                If (Common.BitByteN(Define_ACC7201_MITARO.BitData(0), 1)) Then
                    Common.AlarmType = _AlarmType.停机报警
                ElseIf (Common.BitByteN(Define_ACC7201_MITARO.BitData(0), 2)) Then
                    Common.AlarmType = _AlarmType.警告报警
                Else
                    Common.AlarmType = _AlarmType.无报警
                End If
                ' While ReadJZData is set, 50 registers from CompanyJZAddr are copied into
                ' JZSJData on every pass.
                If Common.ComCmd.ReadJZData Then
                    If (Not ReadWriteData(Common.ModAddr, 3, Mod_Enum_ACC7201_MITARO.CompanyJZAddr, 50, 0, -1, 100)) Then
                        Define_ACC7201_MITARO.WorkNum = 0
                        Exit Sub
                    End If
                    For i = 0 To 49
                        Define_ACC7201_MITARO.JZSJData(i) = Define_ACC7201_MITARO.Indata(i)
                    Next
                    ' This counter is shared with the monitor-configuration refresh below, which
                    ' decrements it again in the same pass and resets it to 15. With both requests
                    ' active, the counter drops by two per pass, and the two refresh periods
                    ' affect each other.
                    Define_ACC7201_MITARO.ReadModdataCount -= 1
                    If (Define_ACC7201_MITARO.ReadModdataCount <= 0) Then
                        Define_ACC7201_MITARO.ReadModdataCount = 3

                        Common.debugPrint("#############################################################################校准页面读取传感器配置", False)
                        ' Single-register reads at sensor offsets 89 + 44k for k = 0 to 7, that is
                        ' 89, 133, 177, 221, 265, 309, 353 and 397. Each value goes into
                        ' ConfigList at the same index as its offset. For example, the register at
                        ' Addr_Config_Sensor + 221 fills ConfigList(221).ModValue.
                        If Not ReadWriteData(Common.ModAddr, 3, Mod_Enum_ACC7201_MITARO.Addr_Config_Sensor + 89, 1, 0, -1, 100) Then
                            Define_ACC7201_MITARO.WorkNum = 0
                            Exit Sub
                        End If
                        Define_ACC7201_MITARO.BigConfig_Sensor.ConfigList(89).ModValue = Define_ACC7201_MITARO.Indata(0)

                        If Not ReadWriteData(Common.ModAddr, 3, Mod_Enum_ACC7201_MITARO.Addr_Config_Sensor + 133, 1, 0, -1, 100) Then
                            Define_ACC7201_MITARO.WorkNum = 0
                            Exit Sub
                        End If
                        Define_ACC7201_MITARO.BigConfig_Sensor.ConfigList(133).ModValue = Define_ACC7201_MITARO.Indata(0)

                        If Not ReadWriteData(Common.ModAddr, 3, Mod_Enum_ACC7201_MITARO.Addr_Config_Sensor + 177, 1, 0, -1, 100) Then
                            Define_ACC7201_MITARO.WorkNum = 0
                            Exit Sub
                        End If
                        Define_ACC7201_MITARO.BigConfig_Sensor.ConfigList(177).ModValue = Define_ACC7201_MITARO.Indata(0)

                        If Not ReadWriteData(Common.ModAddr, 3, Mod_Enum_ACC7201_MITARO.Addr_Config_Sensor + 221, 1, 0, -1, 100) Then
                            Define_ACC7201_MITARO.WorkNum = 0
                            Exit Sub
                        End If
                        Define_ACC7201_MITARO.BigConfig_Sensor.ConfigList(221).ModValue = Define_ACC7201_MITARO.Indata(0)

                        If Not ReadWriteData(Common.ModAddr, 3, Mod_Enum_ACC7201_MITARO.Addr_Config_Sensor + 265, 1, 0, -1, 100) Then
                            Define_ACC7201_MITARO.WorkNum = 0
                            Exit Sub
                        End If
                        Define_ACC7201_MITARO.BigConfig_Sensor.ConfigList(265).ModValue = Define_ACC7201_MITARO.Indata(0)

                        If Not ReadWriteData(Common.ModAddr, 3, Mod_Enum_ACC7201_MITARO.Addr_Config_Sensor + 309, 1, 0, -1, 100) Then
                            Define_ACC7201_MITARO.WorkNum = 0
                            Exit Sub
                        End If
                        Define_ACC7201_MITARO.BigConfig_Sensor.ConfigList(309).ModValue = Define_ACC7201_MITARO.Indata(0)

                        If Not ReadWriteData(Common.ModAddr, 3, Mod_Enum_ACC7201_MITARO.Addr_Config_Sensor + 353, 1, 0, -1, 100) Then
                            Define_ACC7201_MITARO.WorkNum = 0
                            Exit Sub
                        End If
                        Define_ACC7201_MITARO.BigConfig_Sensor.ConfigList(353).ModValue = Define_ACC7201_MITARO.Indata(0)

                        If Not ReadWriteData(Common.ModAddr, 3, Mod_Enum_ACC7201_MITARO.Addr_Config_Sensor + 397, 1, 0, -1, 100) Then
                            Define_ACC7201_MITARO.WorkNum = 0
                            Exit Sub
                        End If
                        Define_ACC7201_MITARO.BigConfig_Sensor.ConfigList(397).ModValue = Define_ACC7201_MITARO.Indata(0)
                    End If
                End If

                ' Reaching this line means every required read in this pass succeeded, so the
                ' Unicode override at the top of Main_BigCycle may now fire.
                ReadUnicodeFlag = True

                ' Returning here skips the dispatch but leaves WorkNum at 2. The next calls then
                ' step through cases 3 to 15, each of which returns unless its own flag is set,
                ' and Case Else sends control back to polling.
                If (Not Common.ComCmd.ReadMonitorData) Then
                    Exit Sub
                End If
                ' Every 15 passes that get this far, the module values of each configuration block
                ' are refreshed through ReadModValue. A block that fails to read resets the whole
                ' machine, and the blocks after it in the list are not read in that pass.
                Define_ACC7201_MITARO.ReadModdataCount -= 1
                If (Define_ACC7201_MITARO.ReadModdataCount <= 0) Then
                    Define_ACC7201_MITARO.ReadModdataCount = 15

                    Common.debugPrint("#############################################################################开始读取监控配置", False)
                    If Not (Define_ACC7201_MITARO.BigConfig_Engine.ReadModValue()) Then
                        Define_ACC7201_MITARO.WorkNum = 0
                        Exit Sub
                    End If
                    If Not (Define_ACC7201_MITARO.BigConfig_Compressor.ReadModValue()) Then
                        Define_ACC7201_MITARO.WorkNum = 0
                        Exit Sub
                    End If
                    If Not (Define_ACC7201_MITARO.BigConfig_Module.ReadModValue()) Then
                        Define_ACC7201_MITARO.WorkNum = 0
                        Exit Sub
                    End If
                    If Not (Define_ACC7201_MITARO.BigConfig_Optional.ReadModValue()) Then
                        Define_ACC7201_MITARO.WorkNum = 0
                        Exit Sub
                    End If
                    If Not (Define_ACC7201_MITARO.BigConfig_Input.ReadModValue()) Then
                        Define_ACC7201_MITARO.WorkNum = 0
                        Exit Sub
                    End If
                    If Not (Define_ACC7201_MITARO.BigConfig_Output.ReadModValue()) Then
                        Define_ACC7201_MITARO.WorkNum = 0
                        Exit Sub
                    End If
                    If Not (Define_ACC7201_MITARO.BigConfig_Sensor.ReadModValue()) Then
                        Define_ACC7201_MITARO.WorkNum = 0
                        Exit Sub
                    End If
                    If Not (Define_ACC7201_MITARO.BigConfig_Maintain.ReadModValue()) Then
                        Define_ACC7201_MITARO.WorkNum = 0
                        Exit Sub
                    End If
                    ' The same version gates used for the real-time blocks apply here, and
                    ' versions 31 and up also add the Str block.
                    If Common.MonitorVersion >= 20 Then '#AIN8
                        If Not Define_ACC7201_MITARO.BigConfig_AIN8.ReadModValue() Then
                            Define_ACC7201_MITARO.WorkNum = 0
                            Exit Sub
                        End If
                    End If
                    If Common.MonitorVersion >= 24 Then '#AIN8_2
                        If Not Define_ACC7201_MITARO.BigConfig_AIN8_2.ReadModValue() Then
                            Define_ACC7201_MITARO.WorkNum = 0
                            Exit Sub
                        End If
                    End If
                    If Common.MonitorVersion >= 31 Then '#Str
                        If Not Define_ACC7201_MITARO.BigConfig_Str.ReadModValue() Then
                            Define_ACC7201_MITARO.WorkNum = 0
                            Exit Sub
                        End If
                    End If
                End If

                ' Chooses the next step, where a value of N runs case N+1 on the next call. The
                ' flags are checked in a fixed order, so when several are set the first one listed
                ' wins. The cases after the chosen one still check their own flags as the machine
                ' walks on toward Case Else.
                If (Common.ComCmd.RModeConfig) Then
                    Define_ACC7201_MITARO.WorkNum = 2
                ElseIf (Common.ComCmd.RemoteControl <> 0) Then
                    Define_ACC7201_MITARO.WorkNum = 3
                ElseIf (Common.ComCmd.RConfig) Then
                    Define_ACC7201_MITARO.WorkNum = 4
                ElseIf (Common.ComCmd.WConfig) Then
                    Define_ACC7201_MITARO.WorkNum = 5
                ElseIf (Common.ComCmd.ReadEventLog) Then
                    Define_ACC7201_MITARO.WorkNum = 6
                ElseIf (Common.ComCmd.ClrEventLog) Then
                    Define_ACC7201_MITARO.WorkNum = 7
                ElseIf (Common.ComCmd.WriteJZData = &HFFFFFFFFFFFFFFFF) Then
                    Define_ACC7201_MITARO.WorkNum = 8
                ElseIf (Common.ComCmd.WriteClearFlash = True) Then
                    Define_ACC7201_MITARO.WorkNum = 9
                ElseIf (Common.ComCmd.WriteChars = True) Then
                    Define_ACC7201_MITARO.WorkNum = 10
                ElseIf (Common.ComCmd.WriteLangString) Then
                    Define_ACC7201_MITARO.WorkNum = 11
                ElseIf (Common.ComCmd.ReadUcode) Or (Common.ComCmd.ClearLabelStrWord) Then
                    Define_ACC7201_MITARO.WorkNum = 12
                ElseIf (Common.ComCmd.ReadMoreEventLog_Big) Or (Common.ComCmd.ReadMoreEventLog_Small) Then
                    Define_ACC7201_MITARO.WorkNum = 13
                ElseIf (Common.ComCmd.ClrMoreEventLog) Then
                    Define_ACC7201_MITARO.WorkNum = 14
                Else
                    ' No request is pending, so the next call polls again in case 2.
                    Define_ACC7201_MITARO.WorkNum = 1
                End If
            ' Clears the RModeConfig flag that case 1 sets, and then lets the walk continue. If
            ' the flag is not set, the step just returns.
            Case 3
                If (Not Common.ComCmd.RModeConfig) Then
                    Exit Sub
                Else
                    Common.ComCmd.RModeConfig = False
                End If
            ' Remote-control step. RemoteControl is 1-based, and the coil written is RemoteControl
            ' - 1, so a value of 1 addresses coil 0.
            Case 4
                If (Common.ComCmd.RemoteControl = 0) Then
                    Exit Sub
                End If
                ' Function code 5 writes one coil, using &H0000 for off and &HFF00 for on. Only
                ' while RemoteContorlFlag is 0 is &H0000 written. This step sets the flag to 1
                ' after each successful write, so later commands write &HFF00 until something else
                ' clears the flag.
                If (RemoteContorlFlag = 0) Then
                    If (Not ReadWriteData(Common.ModAddr, 5, Common.ComCmd.RemoteControl - 1, &H0000, 0, -1, 100)) Then
                        Define_ACC7201_MITARO.WorkNum = 0
                        Exit Sub
                    End If
                Else
                    If (Not ReadWriteData(Common.ModAddr, 5, Common.ComCmd.RemoteControl - 1, &HFF00, 0, -1, 100)) Then
                        Define_ACC7201_MITARO.WorkNum = 0
                        Exit Sub
                    End If
                End If
                ' The request is cleared only after a successful write. On failure the reset in
                ' case 1 clears RemoteControl anyway.
                RemoteContorlFlag = 1
                Common.ComCmd.RemoteControl = 0

            ' Reads the whole configuration into the BigConfig blocks while stepping the progress
            ' bar from 5 to 100. Every failure path resets WorkNum to 0, clears RConfig, hides the
            ' bar and shows the read-failed message, so a half-finished read is never marked as
            ' done.
            Case 5
                If (Not Common.ComCmd.RConfig) Then
                    Exit Sub
                End If

                ' This step waits while a Unicode read is still queued. RConfig stays set, so the
                ' request is tried again on a later pass through the cases.
                If Common.ComCmd.ReadUcode Then
                    Exit Sub
                End If

                ' While Com_Hold is set, the step returns without clearing RConfig, which leaves
                ' the request pending.
                If Common.Com_Hold = True Then
                    Exit Sub
                End If

                Common.ProgressBar.Value = 5
                ' The blocks are read in a fixed order, and the progress value is set just before
                ' each read. When a block fails, the bar therefore shows how far the read got.
                If Not (BigConfig_Timer.ReadConfig()) Then
                    Define_ACC7201_MITARO.WorkNum = 0
                    Common.ComCmd.RConfig = False
                    Common.ProgressBar.Visible = False
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.读取数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    Exit Sub
                End If
                Common.ProgressBar.Value = 15
                If Not (BigConfig_Engine.ReadConfig()) Then
                    Define_ACC7201_MITARO.WorkNum = 0
                    Common.ComCmd.RConfig = False
                    Common.ProgressBar.Visible = False
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.读取数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    Exit Sub
                End If
                Common.ProgressBar.Value = 25
                If Not (BigConfig_Compressor.ReadConfig()) Then
                    Define_ACC7201_MITARO.WorkNum = 0
                    Common.ComCmd.RConfig = False
                    Common.ProgressBar.Visible = False
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.读取数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    Exit Sub
                End If
                Common.ProgressBar.Value = 35
                If Not (BigConfig_Module.ReadConfig()) Then
                    Define_ACC7201_MITARO.WorkNum = 0
                    Common.ComCmd.RConfig = False
                    Common.ProgressBar.Visible = False
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.读取数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    Exit Sub
                End If
                Common.ProgressBar.Value = 45
                If Not (BigConfig_Optional.ReadConfig()) Then
                    Define_ACC7201_MITARO.WorkNum = 0
                    Common.ComCmd.RConfig = False
                    Common.ProgressBar.Visible = False
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.读取数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    Exit Sub
                End If
                Common.ProgressBar.Value = 50
                If Not (BigConfig_Sensor.ReadConfig()) Then
                    Define_ACC7201_MITARO.WorkNum = 0
                    Common.ComCmd.RConfig = False
                    Common.ProgressBar.Visible = False
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.读取数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    Exit Sub
                End If
                Common.ProgressBar.Value = 60
                If Not (BigConfig_Input.ReadConfig()) Then
                    Define_ACC7201_MITARO.WorkNum = 0
                    Common.ComCmd.RConfig = False
                    Common.ProgressBar.Visible = False
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.读取数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    Exit Sub
                End If
                Common.ProgressBar.Value = 65
                If Not (BigConfig_Output.ReadConfig()) Then
                    Define_ACC7201_MITARO.WorkNum = 0
                    Common.ComCmd.RConfig = False
                    Common.ProgressBar.Visible = False
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.读取数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    Exit Sub
                End If
                Common.ProgressBar.Value = 75
                If Not (BigConfig_Maintain.ReadConfig()) Then
                    Define_ACC7201_MITARO.WorkNum = 0
                    Common.ComCmd.RConfig = False
                    Common.ProgressBar.Visible = False
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.读取数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    Exit Sub
                End If
                Common.ProgressBar.Value = 80
                ' RealTimeData(66) is the version register, the same value that was loaded into
                ' MonitorVersion during polling. The SensorCtrl block is read only from version
                ' 18.
                If Define_ACC7201_MITARO.RealTimeData(66) >= 18 Then
                    If Not (BigConfig_SensorCtrl.ReadConfig()) Then
                        Define_ACC7201_MITARO.WorkNum = 0
                        Common.ComCmd.RConfig = False
                        Common.ProgressBar.Visible = False
                        MsgBox(Common_ACC7201_MITARO.Info(info_Text.读取数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                        Exit Sub
                    End If
                End If

                Common.ProgressBar.Value = 90
                ' The Exp block is tied to the same version-20 gate as AIN8, so the two are read,
                ' and later written, together.
                If Common.MonitorVersion >= 20 Then '#AIN8

                    If Not BigConfig_AIN8.ReadConfig() Then
                        Define_ACC7201_MITARO.WorkNum = 0
                        Common.ComCmd.RConfig = False
                        Common.ProgressBar.Visible = False
                        MsgBox(Common_ACC7201_MITARO.Info(info_Text.读取数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                        Exit Sub
                    End If
                    If Not BigConfig_Exp.ReadConfig() Then
                        Define_ACC7201_MITARO.WorkNum = 0
                        Common.ComCmd.RConfig = False
                        Common.ProgressBar.Visible = False
                        MsgBox(Common_ACC7201_MITARO.Info(info_Text.读取数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                        Exit Sub
                    End If
                End If

                If Common.MonitorVersion >= 24 Then '#AIN8_2

                    If Not BigConfig_AIN8_2.ReadConfig() Then
                        Define_ACC7201_MITARO.WorkNum = 0
                        Common.ComCmd.RConfig = False
                        Common.ProgressBar.Visible = False
                        MsgBox(Common_ACC7201_MITARO.Info(info_Text.读取数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                        Exit Sub
                    End If
                End If
                If Common.MonitorVersion >= 31 Then '#Str
                    If Not BigConfig_Str.ReadConfig() Then
                        Define_ACC7201_MITARO.WorkNum = 0
                        Common.ComCmd.RConfig = False
                        Common.ProgressBar.Visible = False
                        MsgBox(Common_ACC7201_MITARO.Info(info_Text.读取数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                        Exit Sub
                    End If
                End If

                ' Resets the two password entries to their InitValue and clears the password-write
                ' flags, so values read from the device do not count as pending password changes.
                RestoreInitPassword()
                Common.ProgressBar.Value = 95
                Get_Config_string(False)
                Common.ProgressBar.Value = 100
                Common.ProgressBar.Visible = False
                Common.ProgressBar.Value = 0
                Common.ComCmd.RConfig = False
                ' The Enabled toggle on the current form is bracketed by ReadValueFlag = True. Any
                ' handler that reacts to it therefore sees the flag as set, and the flag goes back
                ' to False right afterwards.
                ReadValueFlag = True
                Common.fr.Enabled = False
                Common.fr.Enabled = True
                ReadValueFlag = False
                Common.frmMain.Text = Common.ModName & "  V" & Application.ProductVersion
                ' ReadOrNot records that a full configuration read has finished at least once.
                ReadOrNot = True
                MsgBox(Common_ACC7201_MITARO.Info(info_Text.读取配置完成), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))


            ' Writes the configuration. First the module password is checked. Then all blocks read
            ' their module values, then every block is written through WriteConfig, and then the
            ' font, the optional picture and the flag in Module ConfigList(1) are written. Every
            ' failure after the password check resets WorkNum to 0, clears WConfig, hides the bar
            ' and the cancel button, and shows the write-failed message.
            Case 6

                If (Not Common.ComCmd.WConfig) Then
                    Exit Sub
                End If


                If Common.ComCmd.ReadUcode Then
                    Exit Sub
                End If


                ' If communication fails or the password is wrong, WConfig is cleared, so the
                ' request is dropped rather than retried. A correct result, or any other result,
                ' continues to the write.
                Select Case ReadModulepassword()
                    Case Common_ACC7201_MITARO.ReadPWResult.通讯失败
                        Common.ComCmd.WConfig = False
                        MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                        Common.debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "写配置失败", False)
                        Exit Sub
                    Case Common_ACC7201_MITARO.ReadPWResult.密码错误
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        Exit Sub
                    Case Common_ACC7201_MITARO.ReadPWResult.密码正确
                    Case Else
                End Select


                ' ReadValueFlag is set to False before the Enabled toggle. Any handler that runs
                ' on the toggle therefore sees it as False, which is the opposite of the read path
                ' in case 5.
                ReadValueFlag = False
                Common.fr.Enabled = False
                Common.fr.Enabled = True
                ' When Com_Hold stops the write here, WConfig is still set, so the write is tried
                ' again on a later pass. On that pass the password check is repeated.
                If Common.Com_Hold = True Then
                    Exit Sub
                End If

                Common.ProgressBar.Visible = True
                Common.ProgressBar.Value = 40
                Common.BtnCancel.Visible = True

                Common.ProgressBar.Visible = True
                Common.ProgressBar.Value = 41
                ' Each block's ReadModValue runs before any WriteConfig. This way every block
                ' holds current module values before the first write begins.
                If Not (BigConfig_Timer.ReadModValue()) Then
                    Define_ACC7201_MITARO.WorkNum = 0
                    Common.ComCmd.WConfig = False
                    Common.ProgressBar.Visible = False
                    Common.BtnCancel.Visible = False
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    Exit Sub
                End If
                Common.ProgressBar.Value = 42
                If Not (BigConfig_Engine.ReadModValue()) Then
                    Define_ACC7201_MITARO.WorkNum = 0
                    Common.ComCmd.WConfig = False
                    Common.ProgressBar.Visible = False
                    Common.BtnCancel.Visible = False
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    Exit Sub
                End If
                Common.ProgressBar.Value = 44
                If Not (BigConfig_Compressor.ReadModValue()) Then
                    Define_ACC7201_MITARO.WorkNum = 0
                    Common.ComCmd.WConfig = False
                    Common.ProgressBar.Visible = False
                    Common.BtnCancel.Visible = False
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    Exit Sub
                End If
                Common.ProgressBar.Value = 45
                If Not (BigConfig_Module.ReadModValue()) Then
                    Define_ACC7201_MITARO.WorkNum = 0
                    Common.ComCmd.WConfig = False
                    Common.ProgressBar.Visible = False
                    Common.BtnCancel.Visible = False
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    Exit Sub
                End If
                Common.ProgressBar.Value = 48
                If Not (BigConfig_Optional.ReadModValue()) Then
                    Define_ACC7201_MITARO.WorkNum = 0
                    Common.ComCmd.WConfig = False
                    Common.ProgressBar.Visible = False
                    Common.BtnCancel.Visible = False
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    Exit Sub
                End If
                Common.ProgressBar.Value = 50
                If Not (BigConfig_Sensor.ReadModValue()) Then
                    Define_ACC7201_MITARO.WorkNum = 0
                    Common.ComCmd.WConfig = False
                    Common.ProgressBar.Visible = False
                    Common.BtnCancel.Visible = False
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    Exit Sub
                End If
                Common.ProgressBar.Value = 51
                If Not (BigConfig_Input.ReadModValue()) Then
                    Define_ACC7201_MITARO.WorkNum = 0
                    Common.ComCmd.WConfig = False
                    Common.ProgressBar.Visible = False
                    Common.BtnCancel.Visible = False
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    Exit Sub
                End If
                Common.ProgressBar.Value = 53
                If Not (BigConfig_Output.ReadModValue()) Then
                    Define_ACC7201_MITARO.WorkNum = 0
                    Common.ComCmd.WConfig = False
                    Common.ProgressBar.Visible = False
                    Common.BtnCancel.Visible = False
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    Exit Sub
                End If
                Common.ProgressBar.Value = 55
                If Not BigConfig_Maintain.ReadModValue() Then
                    Define_ACC7201_MITARO.WorkNum = 0
                    Common.ComCmd.WConfig = False
                    Common.ProgressBar.Visible = False
                    Common.BtnCancel.Visible = False
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    Exit Sub
                End If
                If Define_ACC7201_MITARO.RealTimeData(66) >= 18 Then
                    If Not BigConfig_SensorCtrl.ReadModValue() Then

                        Define_ACC7201_MITARO.WorkNum = 0
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        Common.BtnCancel.Visible = False
                        MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                        Exit Sub
                    End If

                End If

                If Common.MonitorVersion >= 20 Then '#AIN8
                    If Not BigConfig_AIN8.ReadModValue() Then
                        Define_ACC7201_MITARO.WorkNum = 0
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        Common.BtnCancel.Visible = False
                        MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                        Exit Sub
                    End If
                    If Not BigConfig_Exp.ReadModValue() Then
                        Define_ACC7201_MITARO.WorkNum = 0
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        Common.BtnCancel.Visible = False
                        MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                        Exit Sub
                    End If
                End If

                If Common.MonitorVersion >= 24 Then '#AIN8_2
                    If Not BigConfig_AIN8_2.ReadModValue() Then
                        Define_ACC7201_MITARO.WorkNum = 0
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        Common.BtnCancel.Visible = False
                        MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                        Exit Sub
                    End If
                End If
                If Common.MonitorVersion >= 31 Then '#Str
                    If Not BigConfig_Str.ReadModValue() Then
                        Define_ACC7201_MITARO.WorkNum = 0
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        Common.BtnCancel.Visible = False
                        MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                        Exit Sub
                    End If
                End If

                ' The blocks are written in the same order as they were read. The first argument
                ' runs from 58 to 71, one number per block, including the blocks gated by version.
                ' A failure stops the sequence, so the blocks already written stay written.
                If Not BigConfig_Timer.WriteConfig(58, 1) Then
                    Define_ACC7201_MITARO.WorkNum = 0
                    Common.ComCmd.WConfig = False
                    Common.ProgressBar.Visible = False
                    Common.BtnCancel.Visible = False
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    Exit Sub
                End If
                If Not BigConfig_Engine.WriteConfig(59, 1) Then
                    Define_ACC7201_MITARO.WorkNum = 0
                    Common.ComCmd.WConfig = False
                    Common.ProgressBar.Visible = False
                    Common.BtnCancel.Visible = False
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    Exit Sub
                End If
                If Not BigConfig_Compressor.WriteConfig(60, 1) Then
                    Define_ACC7201_MITARO.WorkNum = 0
                    Common.ComCmd.WConfig = False
                    Common.ProgressBar.Visible = False
                    Common.BtnCancel.Visible = False
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    Exit Sub
                End If
                If Not BigConfig_Module.WriteConfig(61, 1) Then
                    Define_ACC7201_MITARO.WorkNum = 0
                    Common.ComCmd.WConfig = False
                    Common.ProgressBar.Visible = False
                    Common.BtnCancel.Visible = False
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    Exit Sub
                End If
                If Not BigConfig_Optional.WriteConfig(62, 1) Then
                    Define_ACC7201_MITARO.WorkNum = 0
                    Common.ComCmd.WConfig = False
                    Common.ProgressBar.Visible = False
                    Common.BtnCancel.Visible = False
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    Exit Sub
                End If
                If Not BigConfig_Sensor.WriteConfig(63, 1) Then
                    Define_ACC7201_MITARO.WorkNum = 0
                    Common.ComCmd.WConfig = False
                    Common.ProgressBar.Visible = False
                    Common.BtnCancel.Visible = False
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    Exit Sub
                End If
                If Not BigConfig_Input.WriteConfig(64, 1) Then
                    Define_ACC7201_MITARO.WorkNum = 0
                    Common.ComCmd.WConfig = False
                    Common.ProgressBar.Visible = False
                    Common.BtnCancel.Visible = False
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    Exit Sub
                End If
                If Not BigConfig_Output.WriteConfig(65, 1) Then
                    Define_ACC7201_MITARO.WorkNum = 0
                    Common.ComCmd.WConfig = False
                    Common.ProgressBar.Visible = False
                    Common.BtnCancel.Visible = False
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    Exit Sub
                End If
                If Not BigConfig_Maintain.WriteConfig(66, 1) Then
                    Define_ACC7201_MITARO.WorkNum = 0
                    Common.ComCmd.WConfig = False
                    Common.ProgressBar.Visible = False
                    Common.BtnCancel.Visible = False
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    Exit Sub
                End If
                ' The same gate on version 18, checked through RealTimeData(66), that applies to
                ' SensorCtrl in the read and refresh passes.
                If Define_ACC7201_MITARO.RealTimeData(66) >= 18 Then
                    If Not BigConfig_SensorCtrl.WriteConfig(67, 1) Then
                        Define_ACC7201_MITARO.WorkNum = 0
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        Common.BtnCancel.Visible = False
                        MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                        Exit Sub
                    End If
                End If
                If Common.MonitorVersion >= 20 Then '#AIN8
                    If Not BigConfig_AIN8.WriteConfig(68, 1) Then
                        Define_ACC7201_MITARO.WorkNum = 0
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        Common.BtnCancel.Visible = False
                        MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                        Exit Sub
                    End If
                    If Not BigConfig_Exp.WriteConfig(69, 1) Then
                        Define_ACC7201_MITARO.WorkNum = 0
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        Common.BtnCancel.Visible = False
                        MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                        Exit Sub
                    End If
                End If
                If Common.MonitorVersion >= 24 Then '#AIN8_2
                    If Not BigConfig_AIN8_2.WriteConfig(70, 1) Then
                        Define_ACC7201_MITARO.WorkNum = 0
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        Common.BtnCancel.Visible = False
                        MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                        Exit Sub
                    End If
                End If
                If Common.MonitorVersion >= 31 Then '#Str
                    If Not BigConfig_Str.WriteConfig(71, 1) Then
                        Define_ACC7201_MITARO.WorkNum = 0
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        Common.BtnCancel.Visible = False
                        MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                        Exit Sub
                    End If
                End If

                ' The font write runs for every configuration write, no matter which flags are
                ' set.
                If Not WriteFont(False) Then
                    Define_ACC7201_MITARO.WorkNum = 0
                    Common.ComCmd.WConfig = False
                    Common.ProgressBar.Visible = False
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    Common.BtnCancel.Visible = False
                    Exit Sub
                End If


                ' The flag is cleared before the write is tried. A failed picture write is
                ' therefore reported but not tried again unless WritePicture is requested again.
                If Common.ComCmd.WritePicture Then
                    Common.ComCmd.WritePicture = False
                    If Not WritePicture() Then
                        Define_ACC7201_MITARO.WorkNum = 0
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        Common.BtnCancel.Visible = False
                        MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                        Exit Sub
                    End If

                End If

                '往模块记忆上写取消冷却时间的标志位
                If BigConfig_Module.ConfigList(1).IndataValue <> BigConfig_Module.ConfigList(1).ModValue Then
                    ' Function code 6 writes one register. It is sent only when the value entered
                    ' differs from the value last read from the module. This path also calls
                    ' RestoreInitPassword before it reports the failure.
                    If Not ReadWriteData(Common.ModAddr, 6, Mod_Enum_ACC7201_MITARO.Addr_Config_Module + 1, BigConfig_Module.ConfigList(1).IndataValue, 0, -1, 100) Then
                        Define_ACC7201_MITARO.WorkNum = 0
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        Common.BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                        Exit Sub
                    End If
                End If

                ' For i = 0 to 9, this visits Maintain entries 8 + 23i, which are 8, 31, 54 and so
                ' on up to 215. For example, i = 3 gives entry 77. Any entry whose value was 1 is
                ' set back to 0 in both IndataValue and ModValue once the write has succeeded, so
                ' it does not act again on the next write.
                For i = 0 To 9
                    If (BigConfig_Maintain.ConfigList(8 + i * 23).IndataValue = 1) Then
                        BigConfig_Maintain.ConfigList(8 + i * 23).ModValue = 0
                        BigConfig_Maintain.ConfigList(8 + i * 23).IndataValue = 0
                    End If
                Next

                ' Only the maintenance form is refreshed, so it shows the entries that were just
                ' cleared. The toggle is bracketed by ReadValueFlag = True, just as it is after a
                ' read.
                If (TypeOf Common.fr Is Frm_Maintain) Then
                    ReadValueFlag = True
                    Common.fr.Enabled = False
                    Common.fr.Enabled = True
                    ReadValueFlag = False
                End If

                ' Reached only after every write has succeeded. The password entries and write
                ' flags are reset before the success message is shown.
                RestoreInitPassword()
                Common.ComCmd.WConfig = False
                Common.ProgressBar.Visible = False
                Common.BtnCancel.Visible = False

                MsgBox(Common_ACC7201_MITARO.Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))

            ' Reads the event log. On success only the flag is cleared, and WorkNum is left alone
            ' so the walk goes on to case 8. On failure the machine resets as well.
            Case 7
                If (Not Common.ComCmd.ReadEventLog) Then
                    Exit Sub
                End If
                If (ReadEventlog()) Then
                    Common.ProgressBar.Visible = False
                    Common.ComCmd.ReadEventLog = False
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.读历史记录成功), MsgBoxStyle.Information, Common.ModName)
                Else
                    Define_ACC7201_MITARO.WorkNum = 0
                    Common.ComCmd.ReadEventLog = False
                    Common.ProgressBar.Visible = False
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.读历史记录失败), MsgBoxStyle.Information, Common.ModName)
                End If

            ' Clears the event log after the module password has been accepted. ClrEventLog is
            ' cleared on every exit path, so a failed clear is reported but not tried again.
            Case 8
                If (Not Common.ComCmd.ClrEventLog) Then
                    Exit Sub
                End If

                Select Case ReadModulepassword()
                    Case Common_ACC7201_MITARO.ReadPWResult.通讯失败
                        Common.ComCmd.ClrEventLog = False
                        MsgBox(Common_ACC7201_MITARO.Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                        Exit Sub
                    Case Common_ACC7201_MITARO.ReadPWResult.密码错误
                        Common.ComCmd.ClrEventLog = False
                        Common.ProgressBar.Visible = False
                        Exit Sub
                    Case Common_ACC7201_MITARO.ReadPWResult.密码正确
                    Case Else
                End Select
                ' Whatever ClearEvent returns, WorkNum stays at 8, so the walk goes on to case 9
                ' on the next call.
                If Not ClearEvent() Then
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    Common.ComCmd.ClrEventLog = False
                Else
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.清除历史记录成功), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                End If
                Common.ComCmd.ClrEventLog = False

            ' Writes calibration words. The low 16 bits of WriteJZData give the start address, and
            ' JZDataBuf holds the words to send. A value of 0 means there is nothing to write.
            Case 9
                If (Common.ComCmd.WriteJZData = 0) Then
                    Exit Sub
                End If

                ' The two Module registers at offsets 10 and 11 are checked against the lock
                ' password. Every other address is checked against the module password. In either
                ' case a failure clears WriteJZData, which drops the request.
                If (Common.ComCmd.WriteJZData And &HFFFF) = Mod_Enum_ACC7201_MITARO.Addr_Config_Module + 10 Or (Common.ComCmd.WriteJZData And &HFFFF) = Mod_Enum_ACC7201_MITARO.Addr_Config_Module + 11 Then
                    Select Case ReadLockPassword()
                        Case Common_ACC7201_MITARO.ReadPWResult.通讯失败
                            Common.ComCmd.WriteJZData = 0
                            MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                            Exit Sub
                        Case Common_ACC7201_MITARO.ReadPWResult.密码错误
                            Common.ComCmd.WriteJZData = 0
                            Common.ProgressBar.Visible = False
                            Exit Sub
                        Case Common_ACC7201_MITARO.ReadPWResult.密码正确
                        Case Else
                    End Select
                Else
                    Select Case ReadModulepassword()
                        Case Common_ACC7201_MITARO.ReadPWResult.通讯失败
                            Common.ComCmd.WriteJZData = 0
                            MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                            Exit Sub
                        Case Common_ACC7201_MITARO.ReadPWResult.密码错误
                            Common.ComCmd.WriteJZData = 0
                            Common.ProgressBar.Visible = False
                            Exit Sub
                        Case Common_ACC7201_MITARO.ReadPWResult.密码正确
                        Case Else
                    End Select
                End If


                ' Each word goes to the next register, at the start address plus i, using function
                ' code 6.
                For i = 0 To JZDataBuf.Length - 1
                    ' Words equal to &HFFFF are skipped unless JZFFFFEnable is set, and the
                    ' registers they map to are left as they are. For example, if the buffer holds
                    ' 10, &HFFFF and 20 with the flag off, 10 goes to the start address, 20 goes
                    ' to the start address + 2, and the start address + 1 is not written.
                    If ((JZDataBuf(i) = &HFFFF) And Not JZFFFFEnable) Then
                        Continue For
                    End If

                    ' A failed word stops the loop and resets the machine. The words before it
                    ' have already been written, and the words after it are not sent.
                    If (Not ReadWriteData(Common.ModAddr, 6, (Common.ComCmd.WriteJZData And &HFFFF) + i, CUShort(JZDataBuf(i)), 0, -1, 100)) Then
                        Define_ACC7201_MITARO.WorkNum = 0
                        Common.ComCmd.WriteJZData = 0
                        Exit Sub
                    End If
                Next
                ' This compares the whole WriteJZData, not the masked address. When it matches one
                ' of the five listed sensor offsets, the first buffer word is copied into that
                ' entry's IndataValue, which keeps the local value the same as what was just
                ' written.
                If (Common.ComCmd.WriteJZData = Mod_Enum_ACC7201_MITARO.Addr_Config_Sensor + 221) Then
                    BigConfig_Sensor.ConfigList(221).IndataValue = JZDataBuf(0)
                ElseIf (Common.ComCmd.WriteJZData = Mod_Enum_ACC7201_MITARO.Addr_Config_Sensor + 265) Then
                    BigConfig_Sensor.ConfigList(265).IndataValue = JZDataBuf(0)
                ElseIf (Common.ComCmd.WriteJZData = Mod_Enum_ACC7201_MITARO.Addr_Config_Sensor + 309) Then
                    BigConfig_Sensor.ConfigList(309).IndataValue = JZDataBuf(0)
                ElseIf (Common.ComCmd.WriteJZData = Mod_Enum_ACC7201_MITARO.Addr_Config_Sensor + 353) Then
                    BigConfig_Sensor.ConfigList(353).IndataValue = JZDataBuf(0)
                ElseIf (Common.ComCmd.WriteJZData = Mod_Enum_ACC7201_MITARO.Addr_Config_Sensor + 397) Then
                    BigConfig_Sensor.ConfigList(397).IndataValue = JZDataBuf(0)
                End If
                ' JZFFFFEnable goes back to False after each completed write. It therefore allows
                ' &HFFFF words for one write only.
                JZFFFFEnable = False
                Common.ComCmd.WriteJZData = 0


            ' This step only checks its flag. Whether or not the flag is set, WorkNum stays at 10,
            ' and the next call moves on to case 11.
            Case 10
                If (Not Common.ComCmd.WriteClearFlash) Then
                    Exit Sub
                End If

            ' This step returns while WriteChars is not set, and also while WriteClearFlash is
            ' still pending. In both cases the walk goes on.
            Case 11
                If (Not Common.ComCmd.WriteChars) Then
                    Exit Sub
                End If

                If (Common.ComCmd.WriteClearFlash) Then
                    Exit Sub
                End If

            ' Writes the language strings through WriteLongZiKu, with the progress bar reset to 0
            ' and shown. WriteLangString is cleared whether the write succeeds or fails, so a
            ' failure is reported once and not tried again automatically.
            Case 12
                If (Not Common.ComCmd.WriteLangString) Then
                    Exit Sub
                End If


                ' The condition is the constant True, so WriteLongZiKu is always the branch taken.
                If (True) Then
                    Common.ProgressBar.Value = 0
                    Common.ProgressBar.Visible = True
                    If Not WriteLongZiKu() Then
                        Define_ACC7201_MITARO.WorkNum = 0
                        Common.ComCmd.WriteLangString = False
                        Common.ProgressBar.Visible = False
                        MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    Else
                        Common.ComCmd.WriteLangString = False
                        Common.ProgressBar.Visible = False
                        MsgBox(Common_ACC7201_MITARO.Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    End If
                Else
                    Common.ComCmd.WriteLangString = False
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.写入数据失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                End If

            ' Reads the Unicode text. This step is entered either through the ReadUcode override
            ' at the top of Main_BigCycle or through the dispatch in case 2.
            Case 13
                If (Common.ComCmd.ReadUcode = False) And (Common.ComCmd.ClearLabelStrWord = False) Then
                    Exit Sub
                End If
                ' Both flags are cleared before the read. A failure sets WorkNum to 0, and the
                ' reset in case 1 sets ReadUcode to True again, so the read is tried again after
                ' the next good poll.
                Common.ComCmd.ReadUcode = False
                Common.ComCmd.ClearLabelStrWord = False
                If Not ReadAllUnicode() Then
                    Define_ACC7201_MITARO.WorkNum = 0
                Else
                    Common.ComCmd.ReadUcode = False
                    Common.ComCmd.ReadUcode = False
                    Common.ComCmd.ReadUcode = False
                End If

            ' Reads the large event log and then the small one. Each flag is cleared before its
            ' read is tried.
            Case 14
                If (Not Common.ComCmd.ReadMoreEventLog_Big) And (Not Common.ComCmd.ReadMoreEventLog_Small) Then
                    Exit Sub
                End If
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "黑匣子记录Work0", False)
                ' If the large read fails, the step exits before the small read.
                ' ReadMoreEventLog_Small stays set and is not cleared by case 1, so the small read
                ' is still pending after the reset.
                If (Common.ComCmd.ReadMoreEventLog_Big) Then
                    Common.ComCmd.ReadMoreEventLog_Big = False
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "黑匣子记录ReadMoreEventlog_Big()前", False)
                    If (ReadMoreEventlog_Big()) Then
                        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "黑匣子记录ReadMoreEventlog_Big()后", False)
                        Common.ProgressBar.Visible = False

                        Common.ProgressBar.Visible = False
                        If TypeOf fr Is Frm_DataAnalysis Then
                            Dim temp As Frm_DataAnalysis = DirectCast(fr, Frm_DataAnalysis)
                            temp.UI_ReadLog()
                        End If
                        MsgBox(Common_ACC7201_MITARO.Info(info_Text.读历史记录成功), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    Else
                        ' ReadMoreEventLog_Big was already cleared when this branch was entered,
                        ' so clearing it again here changes nothing.
                        Define_ACC7201_MITARO.WorkNum = 0
                        Common.ProgressBar.Visible = False
                        Common.ComCmd.ReadMoreEventLog_Big = False
                        MsgBox(Common_ACC7201_MITARO.Info(info_Text.读历史记录失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                        Exit Sub
                    End If

                End If

                ' The small log is read from MoreEventRecord_SmallAddr. On success, the data
                ' analysis form, if it is open, is told to reload, and no message is shown.
                If (Common.ComCmd.ReadMoreEventLog_Small) Then
                    Common.ComCmd.ReadMoreEventLog_Small = False
                    If (ReadMoreEventlog_Small(MoreEventRecord_SmallAddr)) Then
                        Common.ProgressBar.Visible = False
                        If TypeOf fr Is Frm_DataAnalysis Then

                            Dim temp As Frm_DataAnalysis = DirectCast(fr, Frm_DataAnalysis)
                            temp.ReadLog_Small()

                        End If
                    Else
                        Define_ACC7201_MITARO.WorkNum = 0
                        Common.ProgressBar.Visible = False
                        MsgBox(Common_ACC7201_MITARO.Info(info_Text.读历史记录失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    End If
                Else
                End If


            ' Clears the extended event logs. The flag is cleared before the password check, so
            ' every failure path drops the request instead of trying it again.
            Case 15
                If (Not Common.ComCmd.ClrMoreEventLog) Then
                    Exit Sub
                End If

                Common.ComCmd.ClrMoreEventLog = False
                Select Case ReadModulepassword()
                    Case Common_ACC7201_MITARO.ReadPWResult.通讯失败
                        MsgBox(Common_ACC7201_MITARO.Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                        Exit Sub
                    Case Common_ACC7201_MITARO.ReadPWResult.密码错误
                        Common.ProgressBar.Visible = False
                        MsgBox(Common_ACC7201_MITARO.Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                        Exit Sub
                    Case Common_ACC7201_MITARO.ReadPWResult.密码正确
                    Case Else
                End Select

                ' On success, the data analysis form, if it is open, is told about the clear
                ' through ClearLog_Handler, after the success message has been shown.
                If Not ClearMoreEvent() Then
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                Else
                    MsgBox(Common_ACC7201_MITARO.Info(info_Text.清除历史记录成功), MsgBoxStyle.Information, Common_ACC7201_MITARO.Info(info_Text.提示))
                    If (TypeOf fr Is Frm_DataAnalysis) Then
                        Dim temp As Frm_DataAnalysis = DirectCast(fr, Frm_DataAnalysis)
                        temp.ClearLog_Handler()
                    End If
                End If
                Common.ComCmd.ClrMoreEventLog = False
            ' Any WorkNum without its own case, including the 16 reached after case 15, sets
            ' WorkNum to 1. The next call then polls again in case 2.
            Case Else
                Define_ACC7201_MITARO.WorkNum = 1


        End Select


    End Sub
    ''' <summary>
    ''' Undoes any pending password edits. It clears the password-write flags and sets Module
    ''' ConfigList(3) and Maintain ConfigList(276) back to their InitValue. It is called after a
    ''' configuration read, after a successful configuration write, and on the failure path of the
    ''' Module ConfigList(1) write. A new password therefore has to be entered again before each
    ''' write.
    ''' </summary>
    Sub RestoreInitPassword()

        IFWriteContrPassword = False
        IFWriteContrWHPassword = False

        ' Only IndataValue is reset. ModValue keeps whatever was last read from the module, so a
        ' later write that compares the two could still see a difference here.
        BigConfig_Module.ConfigList(3).IndataValue = BigConfig_Module.ConfigList(3).InitValue

        BigConfig_Maintain.ConfigList(276).IndataValue = BigConfig_Maintain.ConfigList(276).InitValue

    End Sub
End Module
