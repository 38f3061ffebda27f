' Each call to Main_BigCycle runs one step of a polling state machine that talks to an ACC5100
' controller through ReadWriteData and keeps its state in WorkNum. WorkNum is raised by one on
' entry, so each case sets it to one less than the step it wants next. Any failed transfer sets it
' to 0, so the following call runs the reset step 1. Step 2 reads the controller's status,
' real-time and alarm registers, then picks one pending ComCmd request in a fixed priority order;
' steps 3 to 9 each serve one request and fall through when their flag is clear. A positive
' ComCmd.WriteJZData overrides all of this and forces step 9, while RestoreInitPassword undoes
' staged password edits from the config read and write steps.
Imports NorleNix.Common

Module WorkMain_ACC5100

    Sub Main_BigCycle()
        ' Because the increment comes before the Select, every assignment to WorkNum below names
        ' the step before the one intended: WorkNum = 2 runs case 3 on the next call, and WorkNum
        ' = 0 runs case 1.
        WorkNum = WorkNum + 1

        ' Any positive calibration write request overrides the step that was due, so case 9 runs
        ' on this same call; case 9 sets the value back to 0 when it finishes or fails, which ends
        ' the override.
        If ComCmd.WriteJZData > 0 Then
            WorkNum = 9
        End If


        Select Case WorkNum
            Case 1
                ' Reset step: every pending request is cleared except RLCDDisPlay and RModeConfig,
                ' which are set True, so the first dispatch after a reset is a mode-config pass
                ' through case 3.
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.RData = 0
                ComCmd.WriteClearFlash = False
                ComCmd.WriteChars = False
                ComCmd.RLCDDisPlay = True
                ComCmd.RModeConfig = True
                ComCmd.ReadUcode = False
                ComCmd.ClearLabelStrWord = False
                ComCmd.WriteJZData = 0
                ComCmd.RemoteControl = 0
                ComCmd.ReadEventLog = False
                ComCmd.ClrEventLog = False
                ComCmd.WritePicture = False

                AlarmType = _AlarmType.无报警
                ProgressBar.Visible = False
                ProgressBar.Value = 0
                If Com_Err = False Then Com_Refresh = True
                ' The link is tried again from the next poll on.
                Com_Err = False
            Case 2
                ' Two registers at JianKongAddr + 65 hold the name code and then the version. A
                ' wrong name sets WorkNum = 1, so the next call retries step 2 at once and skips
                ' the reset, whereas a transfer failure (WorkNum = 0) goes through step 1.
                If ReadWriteData(ModAddr, 3, JianKongAddr + 65, 2, 0) = False Then : WorkNum = 0 : Exit Sub : End If
                SetMmonitorName(InData(0))
                MonitorVersion = InData(1)
                If MonitorName <> "ACC5100" Then : WorkNum = 1 : Exit Sub : End If

                ' The 48 registers (6 * 8) from address 0 are copied into BitData; BitData(0)
                ' later supplies the alarm bits and the title tag bit.
                If ReadWriteData(ModAddr, 3, 0, 6 * 8, 0) = False Then : WorkNum = 0 : Exit Sub : End If

                Dim a As Integer
                For a = 0 To 6 * 8 - 1
                    BitData(a) = InData(a)
                Next


                If ReadWriteData(ModAddr, 3, JianKongAddr + 66, 1, 0) = False Then : WorkNum = 0 : Exit Sub : End If
                MonitorVersion = InData(0)
                ' The block read from JianKongAddr is 202 registers long for versions below 12 and
                ' 203 otherwise; both lengths cover indexes 65 and 66, which are used below.
                If MonitorVersion < 12 Then
                    If ReadWriteData(ModAddr, 3, JianKongAddr, 202, 0) = False Then : WorkNum = 0 : Exit Sub : End If

                    For a = 0 To 202 - 1
                        RealTimeData(a) = InData(a)
                    Next a
                Else
                    If ReadWriteData(ModAddr, 3, JianKongAddr, 203, 0) = False Then : WorkNum = 0 : Exit Sub : End If

                    For a = 0 To 203 - 1
                        RealTimeData(a) = InData(a)
                    Next a
                End If
                ' From version 19 on, each poll also fetches the register at Addr_Config_Module +
                ' 42 into ContrLockPassword.
                If MonitorVersion >= 19 Then
                    If ReadWriteData(ModAddr, 3, Addr_Config_Module + 42, 1, 0) = False Then : WorkNum = 0 : Exit Sub : End If
                    ContrLockPassword = InData(0)
                End If

                ' Name and version are taken again from the real-time block, so RealTimeData(66)
                ' replaces the version just read at JianKongAddr + 66 before the name check
                ' repeats.
                SetMmonitorName(RealTimeData(65))
                MonitorVersion = RealTimeData(66)

                If MonitorName <> "ACC5100" Then : WorkNum = 1 : Exit Sub : End If

                ' Bits 1 to 4 are tested in priority order, so only the first set bit counts: with
                ' bits 2 and 4 both set, AlarmType becomes 公共故障怠速报警 rather than the warning.
                If BitByteN(BitData(0), 1) Then
                    AlarmType = _AlarmType.停机报警
                ElseIf BitByteN(BitData(0), 2) Then
                    AlarmType = _AlarmType.公共故障怠速报警
                ElseIf BitByteN(BitData(0), 3) Then
                    AlarmType = _AlarmType.公共散热停机报警
                ElseIf BitByteN(BitData(0), 4) Then
                    AlarmType = _AlarmType.警告报警
                Else
                    AlarmType = _AlarmType.无报警
                End If

                ' While ReadJZData is set, each poll reads 31 registers (indexes 0 to 30) from
                ' CompanyJZAddr into JZSJData and refreshes three sensor entries; each ConfigList
                ' index equals that register's offset from Addr_Config_Sensor.
                If ComCmd.ReadJZData Then
                    If ReadWriteData(ModAddr, 3, CompanyJZAddr, 30 + 1, 0) = False Then : WorkNum = 0 : Exit Sub : End If
                    For a = 0 To 30
                        JZSJData(a) = InData(a)
                    Next




                    If ReadWriteData(ModAddr, 3, Addr_Config_Sensor + 171, 1, 0) = False Then : WorkNum = 0 : Exit Sub : End If
                    BigConfig_Sensor.ConfigList(171).ModValue = InData(0)
                    If ReadWriteData(ModAddr, 3, Addr_Config_Sensor + 333, 1, 0) = False Then : WorkNum = 0 : Exit Sub : End If
                    BigConfig_Sensor.ConfigList(333).ModValue = InData(0)

                    If ReadWriteData(ModAddr, 3, Addr_Config_Sensor + 387, 1, 0) = False Then : WorkNum = 0 : Exit Sub : End If
                    BigConfig_Sensor.ConfigList(387).ModValue = InData(0)

                End If

                ' Without ReadMonitorData the sub returns with WorkNum still 2. The following
                ' calls then walk through cases 3 to 9 one by one, each leaving early unless its
                ' own flag is set, until Case Else brings the cycle back to step 2.
                If ComCmd.ReadMonitorData = False Then
                    Exit Sub
                End If

                ' The module config values are refreshed on every 15th pass. After a refresh the
                ' counter is 15, so the next 14 passes count it down without reading; a counter at
                ' 0 or 1 triggers the refresh on the very next pass.
                ReadModdataCount = ReadModdataCount - 1
                If ReadModdataCount <= 0 Then
                    ReadModdataCount = 15
                    debugPrint("#############################################################################开始读取监控配置", False)
                    If BigConfig_Engine.ReadModValue = False Then : WorkNum = 0 : Exit Sub : End If
                    If BigConfig_Module.ReadModValue = False Then : WorkNum = 0 : Exit Sub : End If
                    If BigConfig_Input.ReadModValue = False Then : WorkNum = 0 : Exit Sub : End If
                    If BigConfig_Output.ReadModValue = False Then : WorkNum = 0 : Exit Sub : End If
                    If BigConfig_Sensor.ReadModValue = False Then : WorkNum = 0 : Exit Sub : End If
                    If BigConfig_Maintain.ReadModValue = False Then : WorkNum = 0 : Exit Sub : End If
                    ' As in steps 5 and 6, the OtherString group is used only from version 17.
                    If MonitorVersion >= 17 Then
                        If BigConfig_OtherString.ReadModValue = False Then : WorkNum = 0 : Exit Sub : End If
                    End If

                End If

                ' One request is served per pass through step 2, in this order. Each target is one
                ' below the case that handles it, e.g. RConfig sets 4 so case 5 runs next. The
                ' all-ones hex literal is the Long value -1 in VB, so that branch needs
                ' WriteJZData = -1; positive values never reach it, because the override at the
                ' top sends them to case 9.
                If ComCmd.RModeConfig Then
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
                ElseIf ComCmd.WriteJZData = &HFFFFFFFFFFFFFFFF Then
                    WorkNum = 8
                Else
                    WorkNum = 1
                End If

            Case 3
                ' The mode-config request only clears its flag here; no transfer takes place.
                If ComCmd.RModeConfig = False Then
                    Exit Sub
                End If

                ComCmd.RModeConfig = False


            Case 4   '遥控
                If ComCmd.RemoteControl = 0 Then
                    '没有遥控，要退出
                    Exit Sub
                End If

                ' The first remote command sends the value 0. RemoteContorlFlag is then set to 1
                ' and is not cleared in this module, so every later command sends &HFF00.
                ' RemoteControl counts from one, so command 1 targets address 0.
                If RemoteContorlFlag = 0 Then
                    If ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, 0, 0) = False Then : WorkNum = 0 : Exit Sub : End If
                Else
                    If ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, &HFF00, 0) = False Then : WorkNum = 0 : Exit Sub : End If
                End If
                RemoteContorlFlag = 1

                ' Clearing the command after a successful send stops it from being dispatched
                ' again. On failure it stays set until step 1's reset clears it.
                ComCmd.RemoteControl = 0
            Case 5
                If ComCmd.RConfig = False Then
                    Exit Sub
                End If

                ' While Com_Hold is set the read is skipped but RConfig stays True, so step 2
                ' dispatches it again on a later pass.
                If Com_Hold Then Exit Sub

                ProgressBar.Value = 20

                ' The version is read again first, because the OtherString and RDCurve reads and
                ' the scaling below depend on it.
                If ReadWriteData(ModAddr, 3, JianKongAddr + 66, 1, 0) = False Then
                    MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    WorkNum = 0
                    Exit Sub
                End If
                MonitorVersion = InData(0)

                ' Groups are read in a fixed order and the progress bar advances between them. Any
                ' failure clears RConfig, hides the bar and shows the read-failed message, so a
                ' partial read never reaches the scaling and form refresh at the end.
                If BigConfig_Timer.ReadConfig() = False Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If

                ProgressBar.Value = 35
                If BigConfig_Engine.ReadConfig() = False Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 50
                If BigConfig_Module.ReadConfig() = False Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                ' Staged password edits are reset once the Module group has been read;
                ' RestoreInitPassword resets that group's entries 3, 9, 10, 40 and 42.
                RestoreInitPassword()
                ProgressBar.Value = 60
                If BigConfig_Sensor.ReadConfig() = False Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 70
                If BigConfig_Input.ReadConfig() = False Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 75
                If BigConfig_Output.ReadConfig() = False Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 80
                If BigConfig_AltConfig.ReadConfig() = False Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 83
                If BigConfig_Compressor.ReadConfig() = False Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 85
                If BigConfig_Maintain.ReadConfig() = False Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If

                If MonitorVersion >= 17 Then

                    If BigConfig_OtherString.ReadConfig() = False Then
                        WorkNum = 0
                        ComCmd.RConfig = False
                        ProgressBar.Visible = False
                        MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If

                End If

                If MonitorVersion >= 24 Then

                    If BigConfig_RDCurve.ReadConfig() = False Then
                        WorkNum = 0
                        ComCmd.RConfig = False
                        ProgressBar.Visible = False
                        MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If

                End If
                ProgressBar.Value = 95
                Get_Config_string()
                ProgressBar.Value = 100
                ' For versions below 12, these nine entries are multiplied by 10 in both
                ' IndataValue and ModValue after the read, e.g. a value read as 15 is held as 150.
                If MonitorVersion < 12 Then
                    BigConfig_Engine.ConfigList(47).IndataValue = BigConfig_Engine.ConfigList(47).IndataValue * 10
                    BigConfig_Engine.ConfigList(47).ModValue = BigConfig_Engine.ConfigList(47).ModValue * 10

                    BigConfig_AltConfig.ConfigList(2).IndataValue = BigConfig_AltConfig.ConfigList(2).IndataValue * 10
                    BigConfig_AltConfig.ConfigList(2).ModValue = BigConfig_AltConfig.ConfigList(2).ModValue * 10

                    BigConfig_AltConfig.ConfigList(14).IndataValue = BigConfig_AltConfig.ConfigList(14).IndataValue * 10
                    BigConfig_AltConfig.ConfigList(14).ModValue = BigConfig_AltConfig.ConfigList(14).ModValue * 10

                    BigConfig_AltConfig.ConfigList(26).IndataValue = BigConfig_AltConfig.ConfigList(26).IndataValue * 10
                    BigConfig_AltConfig.ConfigList(26).ModValue = BigConfig_AltConfig.ConfigList(26).ModValue * 10

                    BigConfig_AltConfig.ConfigList(6).IndataValue = BigConfig_AltConfig.ConfigList(6).IndataValue * 10
                    BigConfig_AltConfig.ConfigList(6).ModValue = BigConfig_AltConfig.ConfigList(6).ModValue * 10

                    BigConfig_AltConfig.ConfigList(18).IndataValue = BigConfig_AltConfig.ConfigList(18).IndataValue * 10
                    BigConfig_AltConfig.ConfigList(18).ModValue = BigConfig_AltConfig.ConfigList(18).ModValue * 10

                    BigConfig_AltConfig.ConfigList(30).IndataValue = BigConfig_AltConfig.ConfigList(30).IndataValue * 10
                    BigConfig_AltConfig.ConfigList(30).ModValue = BigConfig_AltConfig.ConfigList(30).ModValue * 10

                    BigConfig_Compressor.ConfigList(48).IndataValue = BigConfig_Compressor.ConfigList(48).IndataValue * 10
                    BigConfig_Compressor.ConfigList(48).ModValue = BigConfig_Compressor.ConfigList(48).ModValue * 10

                    BigConfig_Compressor.ConfigList(52).IndataValue = BigConfig_Compressor.ConfigList(52).IndataValue * 10
                    BigConfig_Compressor.ConfigList(52).ModValue = BigConfig_Compressor.ConfigList(52).ModValue * 10

                End If
                ProgressBar.Visible = False
                ProgressBar.Value = 0
                ComCmd.RConfig = False

                ' ReadValueFlag is True only while fr is disabled and re-enabled, so any code that
                ' runs during that toggle sees it set. Step 6 makes the same toggle once with the
                ' flag False before it writes.
                ReadValueFlag = True
                fr.Enabled = False
                fr.Enabled = True
                ReadValueFlag = False
                ' When bit 15 of BitData(0) is set, the window title gets the -YB tag.
                If BitDataN(BitData(0), 15) Then
                    frmMain.Text = ModName + "-YB  V" + Application.ProductVersion
                Else
                    frmMain.Text = ModName + "  V" + Application.ProductVersion
                End If
                ReadOrNot = True
                MsgBox(Info(info_Text.读取配置完成), MsgBoxStyle.Information, Info(info_Text.提示))

            Case 6
                If ComCmd.WConfig = False Then
                    Exit Sub
                End If


                ' When ReadModulePassword returns 0 the write-failed message is shown, and 2 drops
                ' the request quietly; any other value goes on with the write.
                Select Case ReadModulePassword()
                    Case 0
                        ComCmd.WConfig = False
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "写配置失败", False)
                        Exit Sub
                    Case 2
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        Exit Sub
                End Select


                ReadValueFlag = False
                fr.Enabled = False
                fr.Enabled = True
                If Com_Hold Then
                    Exit Sub
                End If
                ProgressBar.Visible = True
                ProgressBar.Value = 5

                ' The version is read again so that the version-gated groups and the picture write
                ' match the connected controller.
                If ReadWriteData(ModAddr, 3, JianKongAddr + 66, 1, 0) = False Then
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    WorkNum = 0
                    Exit Sub
                End If
                MonitorVersion = InData(0)
                '开始发密码  终止发密码
                BtnCancel.Visible = True
                ProgressBar.Visible = True
                ProgressBar.Value = 5
                ' Every group's module values are read back before the first WriteConfig call, so
                ' a failure in this phase stops before any group is written. Progress runs from 5
                ' to 30 over these reads.
                If BigConfig_Timer.ReadModValue() = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If

                ProgressBar.Value = 8
                If BigConfig_Engine.ReadModValue() = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If

                ProgressBar.Value = 11
                If BigConfig_Module.ReadModValue() = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If

                ProgressBar.Value = 14
                If BigConfig_Sensor.ReadModValue() = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If

                ProgressBar.Value = 17
                If BigConfig_Input.ReadModValue() = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If

                ProgressBar.Value = 20
                If BigConfig_Output.ReadModValue() = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 22
                If BigConfig_AltConfig.ReadModValue() = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 27
                If BigConfig_Compressor.ReadModValue() = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 30
                If BigConfig_Maintain.ReadModValue() = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                If MonitorVersion >= 17 Then

                    If BigConfig_OtherString.ReadModValue() = False Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If

                End If

                If MonitorVersion >= 24 Then

                    If BigConfig_RDCurve.ReadModValue() = False Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If

                ' Groups are written in the same order they were read. The first WriteConfig
                ' arguments rise from 30 to 98, carrying on from the 30 that the reads leave on
                ' ProgressBar. A failure clears WConfig, hides the bar and the Cancel button, and
                ' calls RestoreInitPassword.
                If BigConfig_Timer.WriteConfig(15 * 2, 10) = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                If BigConfig_Engine.WriteConfig(20 * 2, 10) = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                If BigConfig_Module.WriteConfig(25 * 2, 10) = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                If BigConfig_Sensor.WriteConfig(30 * 2, 10) = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If

                If BigConfig_Input.WriteConfig(35 * 2, 10) = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                If BigConfig_Output.WriteConfig(40 * 2, 2) = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                If BigConfig_AltConfig.WriteConfig(41 * 2, 3) = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                If BigConfig_Compressor.WriteConfig(43 * 2 + 1, 2) = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                If BigConfig_Maintain.WriteConfig(45 * 2, 4) = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                If MonitorVersion >= 17 Then
                    If BigConfig_OtherString.WriteConfig(47 * 2, 4) = False Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If

                If MonitorVersion >= 24 Then
                    If BigConfig_RDCurve.WriteConfig(49 * 2, 0) = False Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If
                ' Font data is written after all config groups, with WriteFont(False), on every
                ' write request.
                If WriteFont(False) = False Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    BtnCancel.Visible = False
                    Exit Sub
                End If


                ' The picture flag is cleared before the attempt, so a failed picture write is not
                ' repeated by a later WConfig unless WritePicture is requested again. With a
                ' controller below version 22 the flag is left set.
                If MonitorVersion >= 22 And ComCmd.WritePicture = True Then
                    ComCmd.WritePicture = False
                    If WritePicture() = False Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If

                End If

                ' After a successful write, IndataValue is zeroed in ten Maintain entries spaced
                ' 33 apart, from 8 up to 8 + 33 * 9 = 305.
                BigConfig_Maintain.ConfigList(8).IndataValue = 0
                BigConfig_Maintain.ConfigList(41).IndataValue = 0
                BigConfig_Maintain.ConfigList(74).IndataValue = 0
                BigConfig_Maintain.ConfigList(107).IndataValue = 0
                BigConfig_Maintain.ConfigList(140).IndataValue = 0
                BigConfig_Maintain.ConfigList(173).IndataValue = 0
                BigConfig_Maintain.ConfigList(206).IndataValue = 0
                BigConfig_Maintain.ConfigList(239).IndataValue = 0
                BigConfig_Maintain.ConfigList(272).IndataValue = 0
                BigConfig_Maintain.ConfigList(305).IndataValue = 0


                ' This is the same fr toggle with ReadValueFlag True that ends step 5.
                ReadValueFlag = True
                fr.Enabled = False
                fr.Enabled = True
                ReadValueFlag = False
                ComCmd.WConfig = False
                ProgressBar.Visible = False
                BtnCancel.Visible = False
                MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(info_Text.提示))

            Case 7
                If ComCmd.ReadEventLog = False Then
                    Exit Sub
                End If
                ' On success the flag is cleared and WorkNum is left alone, so the cycle goes on
                ' with case 8. On failure, WorkNum = 0 sends it through the reset step.
                If ReadEventlog() Then
                    ProgressBar.Visible = False
                    ComCmd.ReadEventLog = False
                    MsgBox(Info(info_Text.读历史记录成功), MsgBoxStyle.Information, ModName)
                Else
                    WorkNum = 0
                    ComCmd.ReadEventLog = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.读历史记录失败), MsgBoxStyle.Information, ModName)
                End If
            Case 8
                If ComCmd.ClrEventLog = False Then
                    Exit Sub
                End If
                ' The same password check as step 6 applies: 0 shows the clear-failed message and
                ' 2 cancels quietly.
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

                ' ClrEventLog is cleared whatever ClearEvent returns, and a failed clear leaves
                ' WorkNum unchanged.
                If ClearEvent() = False Then
                    MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    ComCmd.ClrEventLog = False
                Else
                    MsgBox(Info(info_Text.清除历史记录成功), MsgBoxStyle.Information, Info(info_Text.提示))
                End If
                ComCmd.ClrEventLog = False


            Case 9
                ' This step is reached either by the override at the top (a positive value) or by
                ' step 2's dispatch of -1; a value of 0 just lets the cycle move on.
                If ComCmd.WriteJZData = &H0 Then
                    Exit Sub
                End If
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

                Dim a As Integer

                ' Only the low 16 bits of WriteJZData give the start register: with WriteJZData =
                ' &H12345, JZDataBuf(a) goes to &H2345 + a. Entries equal to &HFFFF are skipped
                ' unless JZFFFFEnable is set, and that flag is cleared after the loop, so it
                ' covers one write only.
                For a = 0 To (JZDataBuf.Length - 1)
                    If JZDataBuf(a) = &HFFFF And JZFFFFEnable = False Then
                        '不发 FFFF
                    Else
                        ' This call passes 0 as the first ReadWriteData argument, where the other
                        ' calls pass ModAddr. On failure the request is cleared as well, which
                        ' ends the override at the top.
                        If ReadWriteData(0, 6, (ComCmd.WriteJZData And 65535) + a, JZDataBuf(a), 0) = False Then : WorkNum = 0 : ComCmd.WriteJZData = 0 : Exit Sub : End If
                    End If
                Next
                JZFFFFEnable = False
                ' Clearing the request ends the override. WorkNum is 9 at this point, so the next
                ' call runs Case Else.
                ComCmd.WriteJZData = 0

            Case Else
                ' Any step past 9 sends the cycle back to polling: WorkNum = 1 makes the next call
                ' run step 2 and bypass the reset.
                WorkNum = 1

        End Select

    End Sub


    ''' <summary>
    ''' Pending password changes are discarded: the five IFWrite…Password flags are cleared, and
    ''' Module entries 3, 9, 10, 40 and 42 get their InitValue back in IndataValue. Entry 42 is the
    ''' index whose register step 2 reads at Addr_Config_Module + 42.
    ''' </summary>
    Sub RestoreInitPassword()
        '无条件回复初始 密码为初始。
        IFWriteContrPassword = False
        IFWriteUserPassword = False
        IFWriteMaintancePassword = False
        IFWriteYunPassword = False
        IFWriteLockPassword = False

        BigConfig_Module.ConfigList(3).IndataValue = BigConfig_Module.ConfigList(3).InitValue
        BigConfig_Module.ConfigList(9).IndataValue = BigConfig_Module.ConfigList(9).InitValue
        BigConfig_Module.ConfigList(10).IndataValue = BigConfig_Module.ConfigList(10).InitValue
        BigConfig_Module.ConfigList(40).IndataValue = BigConfig_Module.ConfigList(40).InitValue
        BigConfig_Module.ConfigList(42).IndataValue = BigConfig_Module.ConfigList(42).InitValue

    End Sub

End Module
