' Runs the polling and command cycle for one device model over a register-based link.
' Main_BigCycle is a state machine that performs one case per call and adds one to WorkNum on
' entry. Case 1 resets the command flags. Case 2 polls identity, status and live values, then
' picks the next pending command by setting WorkNum one below the case that handles it, and cases
' 3 to 13 act only when their own flag is set. Nothing resets WorkNum after a command case, so
' later calls walk through the remaining cases in order until Case Else returns to polling.
' Failures set WorkNum to 0, so the next call starts again at case 1.
Imports NorleNix.Common

Module WorkMain_ACC4100
    ''' <summary>
    ''' Device version, copied from RealTimeData(66) on each successful poll and zeroed in case 1.
    ''' The read and write paths use it to decide which optional groups exist: a value of 40
    ''' includes Maintenance (above 20) and Compressor (35 or more) but not RDPressCurve (70 or
    ''' more) or EngineKZ (76 or more).
    ''' </summary>
    Private Vnum As Integer = 0
    ''' <summary>
    ''' Set only in case 2 after its polling reads succeed, and cleared in case 1, so the direct
    ''' jump to case 13 cannot happen before the device has been identified.
    ''' </summary>
    Private ReadUnicodeFlag As Boolean = False  '在读完设定数据后再读unicode串

    ''' <summary>
    ''' Meant to be called repeatedly, one step per call. As an example, WorkNum 1 on entry becomes
    ''' 2 and case 2 polls; if it then sets WorkNum to 4 because RConfig is pending, the next call
    ''' enters case 5 and reads the configuration.
    ''' </summary>
    Public Sub Main_BigCycle()

        ' The increment comes first, so every WorkNum assignment in the cases below selects the
        ' case one higher on the next call: 0 leads to case 1, and 1 leads to case 2.
        WorkNum = WorkNum + 1
        ' Any nonzero WriteJZData overrides the sequence and sends every call to case 9 until that
        ' case clears it. A pending Unicode read is honoured only once ReadUnicodeFlag shows that
        ' a poll has completed.
        If ComCmd.WriteJZData > 0 Then
            WorkNum = 9
        ElseIf ComCmd.ReadUcode And ReadUnicodeFlag Then
            WorkNum = 13
        End If

        Select Case WorkNum
            ' Resets state after start-up or any failure. Pending write and control commands are
            ' dropped, while the mode config, LCD display and Unicode reads are requested again so
            ' they run after the next successful poll.
            Case 1   ' 通信连接及读相关数据。
                '======================================================== '把通讯谅解用的计数器清零
                Vnum = 0
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.RData = 0
                ComCmd.WriteClearFlash = False
                ComCmd.WriteChars = False
                ComCmd.RLCDDisPlay = True  '读LCD显示
                ComCmd.RModeConfig = True
                ComCmd.ReadUcode = True
                ComCmd.ClearLabelStrWord = False
                ComCmd.WriteJZData = 0
                ComCmd.RemoteControl = 0 ' 清远程控制命令
                ComCmd.ReadEventLog = False
                ComCmd.ClrEventLog = False
                ReadUnicodeFlag = False '在读完设定数据后再读unicode串
                ComCmd.WritePicture = False
                AlarmType = _AlarmType.无报警

                '需要初始化的过程变量写在此处
                ProgressBar.Visible = False
                ProgressBar.Value = 0     '进度条清零
                ' Com_Refresh is raised only when no communication error is flagged.
                If Com_Err = False Then Com_Refresh = True
                WriteModemFlag = False
            Case 2
                '****************************************************
                If ReadWriteData(ModAddr, 3, Mod_Enum_ACC4100.JianKongAddr + 65, 2, 0) = False Then
                    WorkNum = 0
                Else
                    SetMmonitorName(InData(0))
                    MonitorVersion = InData(1)
                    '如果不是ACC4100，继续读采集器型号
                    If MonitorName <> ModName Then
                        WorkNum = 1
                    ElseIf ReadWriteData(ModAddr, 3, 0, 48, 0) = False Then
                        WorkNum = 0

                    Else
                        For a As Integer = 0 To 47
                            BitData(a) = InData(a)
                        Next
                        ' Reads 127 registers from the start of the monitoring block, so
                        ' RealTimeData(65) and RealTimeData(66) are the same registers read at the
                        ' top of this case; the name is checked again from this fresher copy.
                        If ReadWriteData(ModAddr, 3, Mod_Enum_ACC4100.JianKongAddr, 127, 0) = False Then
                            WorkNum = 0
                        Else
                            For a As Integer = 0 To 126
                                RealTimeData(a) = InData(a) '遥测值写到这个变量
                            Next

                            ' Vnum is refreshed on every successful poll, so changing the
                            ' connected device changes which optional groups later reads and
                            ' writes include.
                            Vnum = RealTimeData(66)
                            SetMmonitorName(RealTimeData(65))

                            If MonitorName <> ModName Then
                                WorkNum = 1
                            Else
                                ' The first set bit among bits 1 to 4 of BitData(0) decides, in
                                ' that priority. None set means 无报警.
                                If BitByteN(BitData(0), 1) Then
                                    AlarmType = _AlarmType.停机报警
                                ElseIf BitByteN(BitData(0), 2) Then
                                    AlarmType = _AlarmType.警告报警
                                ElseIf BitByteN(BitData(0), 3) Then
                                    AlarmType = _AlarmType.公共散热停机报警
                                ElseIf BitByteN(BitData(0), 4) Then
                                    AlarmType = _AlarmType.公共故障怠速报警
                                Else
                                    AlarmType = _AlarmType.无报警
                                End If

                                ' These reads run only while ReadJZData is set. Each failure sends
                                ' WorkNum to 0 and returns before ReadUnicodeFlag is set.
                                If ComCmd.ReadJZData Then
                                    ' The 25 registers at CompanyJZAddr fill JZSJData(0) to
                                    ' JZSJData(24).
                                    If Not ReadWriteData(ModAddr, 3, Mod_Enum_ACC4100.CompanyJZAddr, 25, 0) Then
                                        WorkNum = 0
                                        Exit Sub
                                    Else
                                        For a As Integer = 0 To 24
                                            JZSJData(a) = InData(a)
                                        Next
                                    End If

                                    ' Sensor entries 141, 273 and 317 are refreshed one register
                                    ' each, at Addr_Config_Sensor plus the entry index, and each
                                    ' value goes straight into that entry's ModValue.
                                    If Not ReadWriteData(ModAddr, 3, Mod_Enum_ACC4100.Addr_Config_Sensor + 141, 1, 0) Then
                                        WorkNum = 0
                                        Exit Sub
                                    Else
                                        BigConfig_Sensor.ConfigList(141).ModValue = InData(0)
                                    End If

                                    If Not ReadWriteData(ModAddr, 3, Mod_Enum_ACC4100.Addr_Config_Sensor + 273, 1, 0) Then
                                        WorkNum = 0
                                        Exit Sub
                                    Else
                                        BigConfig_Sensor.ConfigList(273).ModValue = InData(0)
                                    End If

                                    If Not ReadWriteData(ModAddr, 3, Mod_Enum_ACC4100.Addr_Config_Sensor + 317, 1, 0) Then
                                        WorkNum = 0
                                        Exit Sub
                                    Else
                                        BigConfig_Sensor.ConfigList(317).ModValue = InData(0)
                                    End If
                                End If


                                ' Set before the ReadMonitorData check, so the Unicode read is
                                ' unlocked even when the rest of the poll is skipped.
                                ReadUnicodeFlag = True '在读完设定数据后再读unicode串

                                ' Without ReadMonitorData the case ends here with WorkNum still 2.
                                ' The next call then moves into case 3, and the command cases run
                                ' in sequence instead of being chosen by the dispatch below.
                                If Not ComCmd.ReadMonitorData Then
                                    Exit Sub
                                End If

                                ' This countdown persists across polls. The six group ModValue
                                ' reloads run on the pass where it reaches 0 or below, and it then
                                ' restarts from 15; a count of 1 reloads now, and the next 14
                                ' polls skip the reload.
                                ReadModdataCount = ReadModdataCount - 1
                                If ReadModdataCount <= 0 Then
                                    ReadModdataCount = 15

                                    debugPrint("#############################################################################开始读取监控配置", False)

                                    ' If any group fails, the reload and the poll stop and WorkNum
                                    ' 0 restarts at case 1. Groups after the failed one keep their
                                    ' previous ModValue.
                                    If Not BigConfig_Engine.ReadModValue() Then
                                        WorkNum = 0
                                        Exit Sub
                                    End If
                                    If Not BigConfig_Module.ReadModValue() Then
                                        WorkNum = 0
                                        Exit Sub
                                    End If
                                    If Not BigConfig_Input.ReadModValue() Then
                                        WorkNum = 0
                                        Exit Sub
                                    End If
                                    If Not BigConfig_Output.ReadModValue() Then
                                        WorkNum = 0
                                        Exit Sub
                                    End If
                                    If Not BigConfig_Sensor.ReadModValue() Then
                                        WorkNum = 0
                                        Exit Sub
                                    End If
                                    If Not BigConfig_Maintain.ReadModValue() Then
                                        WorkNum = 0
                                        Exit Sub
                                    End If
                                End If

                                ' Dispatch by priority: the first pending flag wins and WorkNum is
                                ' set one below its handler. RConfig, for example, gives 4, so
                                ' case 5 runs next; with nothing pending, 1 brings the next call
                                ' back to case 2 for another poll.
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
                                ElseIf ComCmd.WriteJZData = ULong.MaxValue Then
                                    WorkNum = 8
                                ElseIf ComCmd.WriteClearFlash Then
                                    WorkNum = 9
                                ElseIf ComCmd.WriteChars Then
                                    WorkNum = 10
                                ElseIf ComCmd.WriteLangString Then
                                    WorkNum = 11
                                ElseIf ComCmd.ReadUcode Or ComCmd.ClearLabelStrWord Then
                                    WorkNum = 12
                                Else
                                    WorkNum = 1
                                End If
                            End If

                        End If '读遥测值写到这个变量的if
                    End If

                End If  '读采集器类型结束
                '****************************************************
            Case 3   '读模式配置
                ' This case only consumes the RModeConfig request; nothing is read here.
                If Not ComCmd.RModeConfig Then Exit Sub
                ComCmd.RModeConfig = False
            Case 4  '启停机操作
                If ComCmd.RemoteControl = 0 Then Exit Sub
                ' While RemoteContorlFlag is 0 the coil is written with 0, otherwise with &HFF00,
                ' the Modbus off and on values for function 5. The flag is set to 1 afterwards, so
                ' only a command issued while it is 0 writes 0, and every later command writes
                ' &HFF00 unless the flag is reset.
                If RemoteContorlFlag = 0 Then
                    ' The coil address is RemoteControl minus 1, so a command value of 3 targets
                    ' coil 2.
                    If Not ReadWriteData(ModAddr, 5, CUShort(ComCmd.RemoteControl - 1), 0, 0) Then
                        WorkNum = 0
                        Exit Sub
                    End If
                Else
                    If Not ReadWriteData(ModAddr, 5, CUShort(ComCmd.RemoteControl - 1), &HFF00, 0) Then
                        WorkNum = 0
                        Exit Sub
                    End If
                End If

                ' RemoteControl is cleared here only after a successful write; after a failure,
                ' WorkNum 0 leads to case 1, which clears it as well.
                RemoteContorlFlag = 1
                ComCmd.RemoteControl = 0
            Case 5  '读配置(开关量设置，遥测值)
                ' Reading waits while a Unicode read is pending or a key is held. WorkNum still
                ' advances, so the request stays in RConfig and is dispatched again from a later
                ' poll.
                If Not ComCmd.RConfig Then Exit Sub
                If ComCmd.ReadUcode Then Exit Sub
                If Com_Hold Then Exit Sub '如果在按键中，则不刷新界面，退出
                '****************************************************
                ProgressBar.Value = 20
                ' Groups are read in a fixed order while the progress bar steps from 20 to 100.
                ' Each failure clears RConfig, hides the bar, shows a message and restarts from
                ' case 1; on this path, only the timer failure restores the initial password.
                If Not BigConfig_Timer.ReadConfig() Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    '没有密码，恢复初始密码
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC4100.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                    Exit Sub
                End If
                '****************************************************
                ProgressBar.Value = 35
                If Not BigConfig_Engine.ReadConfig() Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_ACC4100.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                    Exit Sub
                End If
                '****************************************************
                ProgressBar.Value = 50
                ' RestoreInitPassword runs right after this group succeeds and before Sensor, so
                ' Module entry 3's IndataValue ends up equal to its InitValue even if this read
                ' changed it.
                If Not BigConfig_Module.ReadConfig() Then
                    WorkNum = 0
                    ComCmd.RConfig = False   '读结束
                    ProgressBar.Visible = False

                    MsgBox(Info(ParaSet_ACC4100.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                    Exit Sub
                End If
                '没有密码，恢复初始密码
                RestoreInitPassword()
                '****************************************************
                ProgressBar.Value = 60
                If Not BigConfig_Sensor.ReadConfig() Then
                    WorkNum = 0
                    ComCmd.RConfig = False   '读结束
                    ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_ACC4100.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                    Exit Sub
                End If
                '****************************************************
                ProgressBar.Value = 70
                If Not BigConfig_Input.ReadConfig() Then
                    WorkNum = 0
                    ComCmd.RConfig = False   '读结束
                    ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_ACC4100.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                    Exit Sub
                End If
                '****************************************************
                ProgressBar.Value = 75
                If Not BigConfig_Output.ReadConfig() Then
                    WorkNum = 0
                    ComCmd.RConfig = False   '读结束
                    ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_ACC4100.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                    Exit Sub
                End If
                '****************************************************

                If Vnum > 20 Then
                    ' This and the following Vnum tests add the optional groups by device version.
                    ' Maintain is always read, but Maintenance needs a value strictly above 20, so
                    ' with Vnum 20 it is skipped.
                    ProgressBar.Value = 80
                    If Not BigConfig_Maintenance.ReadConfig() Then
                        WorkNum = 0
                        ComCmd.RConfig = False '读结束
                        ProgressBar.Visible = False
                        MsgBox(Info(ParaSet_ACC4100.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                        Exit Sub
                    End If
                End If


                If Vnum >= 35 Then
                    ProgressBar.Value = 83
                    If Not BigConfig_Compressor.ReadConfig() Then
                        WorkNum = 0
                        ComCmd.RConfig = False '读结束
                        ProgressBar.Visible = False
                        MsgBox(Info(ParaSet_ACC4100.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                        Exit Sub
                    End If
                End If

                ProgressBar.Value = 85
                If Not BigConfig_Maintain.ReadConfig() Then
                    WorkNum = 0
                    ComCmd.RConfig = False '读结束
                    ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_ACC4100.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                    Exit Sub
                End If

                If Vnum >= 70 Then
                    ProgressBar.Value = 88
                    If Not BigConfig_RDPressCurve.ReadConfig() Then
                        WorkNum = 0
                        ComCmd.RConfig = False '读结束
                        ProgressBar.Visible = False
                        MsgBox(Info(ParaSet_ACC4100.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                        Exit Sub
                    End If
                End If

                If Vnum >= 76 Then
                    ProgressBar.Value = 94
                    If Not BigConfig_EngineKZ.ReadConfig() Then
                        WorkNum = 0
                        ComCmd.RConfig = False '读结束
                        ProgressBar.Visible = False
                        MsgBox(Info(ParaSet_ACC4100.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                        Exit Sub
                    End If
                End If

                ProgressBar.Value = 95
                ' Taken after all groups are read, so the snapshot reflects every group just read
                ' from the device.
                Get_Config_string(False) '获取config的string格式用于比较是否有改动
                '****************************************************
                ProgressBar.Value = 100
                ProgressBar.Visible = False
                ProgressBar.Value = 0
                ComCmd.RConfig = False
                ' ReadValueFlag is True only around the disable and enable of fr, so any code
                ' reacting to that toggle can tell it follows a completed read. It is False again
                ' before the message box.
                ReadValueFlag = True
                fr.Enabled = False
                fr.Enabled = True
                ReadValueFlag = False
                frmMain.Text = ModName + "  V" + Application.ProductVersion
                ' Set only at the end of a complete read; none of the failure paths above change
                ' it.
                ReadOrNot = True
                MsgBox(Info(ParaSet_ACC4100.info_Text.读取配置完成), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
            Case 6 '对采集器内的寄存器配置写入
                If Not ComCmd.WConfig Then Exit Sub
                If ComCmd.ReadUcode Then Exit Sub
                ' The password check decides whether the write goes ahead: 0 aborts with a failure
                ' message, 2 aborts silently, and 1 or any other value continues.
                Select Case ReadModulePassword()
                    Case 0 '密码错误
                        ComCmd.WConfig = False
                        MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                        debugPrint(((Format(Now(), "yyyy-MM-dd HH:mm:ss.fff")).ToString) & "写配置失败", False)
                        Exit Sub
                    Case 1 '密码需要修改
                    Case 2  '没有写保护
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        Exit Sub
                End Select
                '******************************************************************************
                ReadValueFlag = False
                fr.Enabled = False
                fr.Enabled = True

                ' A held key leaves WConfig set and returns, so the write is dispatched again from
                ' a later poll.
                If Com_Hold Then Exit Sub
                '保存中文字库
                If WriteZKFlag Then
                    ' A pending character-library request is moved into ZK.WriteZiKuFlag before
                    ' the capacity check below.
                    ZK.WriteZiKuFlag = True
                    WriteZKFlag = False
                End If
                Set_Config_string_Position()
                ' With no new characters, or no library request, ZK.ByteNum is emptied so nothing
                ' is queued for the flash.
                If Len(ZK.ByteNum) = 0 Or (Not ZK.WriteZiKuFlag) Then  '如果没有定义中文字库，则令它为空
                    ZK.ByteNum = ""
                ElseIf (Len(ZK.ByteNum) <> 0) And (ZK.WriteZiKuFlag) Then
                    ' New characters plus the stored ZK_Num_HZ and ZK_Num_Label counts may not
                    ' exceed 341. For example, 300 + 30 + 12 = 342 is refused: WConfig is dropped
                    ' and a Unicode reread is requested to refresh the counts.
                    If Len(ZK.ByteNum) + ZK.ZK_Num_HZ + ZK.ZK_Num_Label > 341 Then
                        ComCmd.WConfig = False
                        MsgBox(Info(ParaSet_ACC4100.info_Text.空间不够新字), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                        ComCmd.ReadUcode = True
                        Exit Sub
                    End If
                    ' When the new characters fit, clearing and writing are queued as commands,
                    ' which cases 10 and 11 carry out.
                    ComCmd.WriteClearFlash = True
                    ComCmd.WriteChars = True
                End If

                ' The configuration write is deferred while characters are queued, and WConfig
                ' stays set. The following calls step through cases 10 to 12 to clear and write
                ' the library and strings. A later poll then dispatches case 6 again, which gets
                ' past this point because case 11 has cleared WriteChars and ZK.WriteZiKuFlag.
                If ComCmd.WriteChars Then '文字串
                    Exit Sub
                End If

                ProgressBar.Visible = True
                ProgressBar.Value = 5
                BtnCancel.Visible = True


                ProgressBar.Visible = True
                ProgressBar.Value = 5
                ' Before anything is written, each applicable group's ModValue is refreshed from
                ' the device while progress goes from 5 to 30. Any failure aborts the whole write
                ' with the password restored, so no WriteConfig call follows a failed refresh.
                If Not BigConfig_Timer.ReadModValue() Then
                    WorkNum = 0
                    ComCmd.WConfig = False   '写结束
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    '没有密码，恢复初始密码
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 8
                If Not BigConfig_Engine.ReadModValue() Then
                    WorkNum = 0
                    ComCmd.WConfig = False   '写结束
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    '没有密码，恢复初始密码
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 11
                If Not BigConfig_Module.ReadModValue() Then
                    WorkNum = 0
                    ComCmd.WConfig = False   '写结束
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    '没有密码，恢复初始密码
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 14
                If Not BigConfig_Sensor.ReadModValue() Then
                    WorkNum = 0
                    ComCmd.WConfig = False   '写结束
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    '没有密码，恢复初始密码
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 17
                If Not BigConfig_Input.ReadModValue() Then
                    WorkNum = 0
                    ComCmd.WConfig = False   '写结束
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    '没有密码，恢复初始密码
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 20
                If Not BigConfig_Output.ReadModValue() Then
                    WorkNum = 0
                    ComCmd.WConfig = False   '写结束
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    '没有密码，恢复初始密码
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                    Exit Sub
                End If

                If Vnum > 20 Then
                    ProgressBar.Value = 25
                    If Not BigConfig_Maintenance.ReadModValue() Then
                        WorkNum = 0
                        ComCmd.WConfig = False '写结束
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        '没有密码，恢复初始密码
                        RestoreInitPassword()
                        MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                        Exit Sub
                    End If
                End If


                If Vnum >= 35 Then
                    ProgressBar.Value = 27
                    If Not BigConfig_Compressor.ReadModValue() Then
                        WorkNum = 0
                        ComCmd.WConfig = False '写结束
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        '没有密码，恢复初始密码
                        RestoreInitPassword()
                        MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                        Exit Sub
                    End If
                End If


                ProgressBar.Value = 30
                If Not BigConfig_Maintain.ReadModValue() Then
                    WorkNum = 0
                    ComCmd.WConfig = False '写结束
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    '没有密码，恢复初始密码
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                    Exit Sub
                End If

                If Vnum >= 70 Then
                    ProgressBar.Value = 30
                    If Not BigConfig_RDPressCurve.ReadModValue() Then
                        WorkNum = 0
                        ComCmd.WConfig = False '写结束
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        '没有密码，恢复初始密码
                        RestoreInitPassword()
                        MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                        Exit Sub
                    End If
                End If

                If Vnum >= 76 Then
                    ProgressBar.Value = 30
                    If Not BigConfig_EngineKZ.ReadModValue() Then
                        WorkNum = 0
                        ComCmd.WConfig = False '写结束
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        '没有密码，恢复初始密码
                        RestoreInitPassword()
                        MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                        Exit Sub
                    End If
                End If

                '****************************************************
                If Not BigConfig_Timer.WriteConfig(30, 10) Then
                    ' A failed write stops the sequence, so later groups are not attempted. As on
                    ' every failure in this case, the password entry is restored and WConfig is
                    ' dropped.
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    '没有密码，恢复初始密码
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                    Exit Sub
                End If
                ' Groups are written in the same order and with the same Vnum gates as the refresh
                ' above. The first argument climbs 30, 40 and so on up to 97, continuing the
                ' progress values, and the second narrows where the steps get closer together.
                If Not BigConfig_Engine.WriteConfig(40, 10) Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    '没有密码，恢复初始密码
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                    Exit Sub
                End If
                If Not BigConfig_Module.WriteConfig(50, 10) Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    '没有密码，恢复初始密码
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                    Exit Sub
                End If
                If Not BigConfig_Sensor.WriteConfig(60, 10) Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    '没有密码，恢复初始密码
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                    Exit Sub
                End If
                If Not BigConfig_Input.WriteConfig(70, 10) Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    '没有密码，恢复初始密码
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                    Exit Sub
                End If
                If Not BigConfig_Output.WriteConfig(80, 5) Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    '没有密码，恢复初始密码
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                    Exit Sub
                End If

                If Vnum > 20 Then
                    If Not BigConfig_Maintenance.WriteConfig(85, 2) Then
                        WorkNum = 0
                        ComCmd.WConfig = False '写结束
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        '没有密码，恢复初始密码
                        RestoreInitPassword()
                        MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                        Exit Sub
                    End If
                End If

                If Vnum >= 35 Then
                    If Not BigConfig_Compressor.WriteConfig(87, 2) Then
                        WorkNum = 0
                        ComCmd.WConfig = False '写结束
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        '没有密码，恢复初始密码
                        RestoreInitPassword()
                        MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                        Exit Sub
                    End If
                End If
                If Not BigConfig_Maintain.WriteConfig(90, 5) Then
                    WorkNum = 0
                    ComCmd.WConfig = False '写结束
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    '没有密码，恢复初始密码
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                    Exit Sub
                End If

                If Vnum >= 70 Then
                    If Not BigConfig_RDPressCurve.WriteConfig(95, 2) Then
                        WorkNum = 0
                        ComCmd.WConfig = False '写结束
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        '没有密码，恢复初始密码
                        RestoreInitPassword()
                        MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                        Exit Sub
                    End If
                End If

                If Vnum >= 76 Then
                    If Not BigConfig_EngineKZ.WriteConfig(97, 2) Then
                        WorkNum = 0
                        ComCmd.WConfig = False '写结束
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        '没有密码，恢复初始密码
                        RestoreInitPassword()
                        MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                        Exit Sub
                    End If
                End If

                ' Reached only if every applicable group was written; clearing WConfig stops the
                ' poll from dispatching the write again.
                ComCmd.WConfig = False
                ProgressBar.Visible = False
                BtnCancel.Visible = False
                MsgBox(Info(ParaSet_ACC4100.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
            Case 7  '读历史记录
                ' A successful read leaves WorkNum unchanged, so the machine walks on through the
                ' later cases; a failed read restarts from case 1.
                If Not ComCmd.ReadEventLog Then Exit Sub
                If ReadEventlog() Then
                    ProgressBar.Visible = False
                    ComCmd.ReadEventLog = False
                    MsgBox(Info(ParaSet_ACC4100.info_Text.读历史记录成功), MsgBoxStyle.Information, ModName)
                Else
                    WorkNum = 0
                    ComCmd.ReadEventLog = False
                    ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_ACC4100.info_Text.读历史记录失败), MsgBoxStyle.Information, ModName)
                End If

            Case 8  '清除历史记录
                ' Once past this guard, ClrEventLog is cleared on every exit, so a failed clear is
                ' not retried automatically.
                If Not ComCmd.ClrEventLog Then Exit Sub
                Select Case ReadModulePassword()
                    Case 0 '密码错误
                        ComCmd.ClrEventLog = False
                        MsgBox(Info(ParaSet_ACC4100.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                        Exit Sub
                    Case 1 '密码需要修改
                    Case 2  '没有写保护
                        ComCmd.ClrEventLog = False
                        ProgressBar.Visible = False
                        Exit Sub
                End Select

                If Not ClearEvent() Then
                    MsgBox(Info(ParaSet_ACC4100.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                    ComCmd.ClrEventLog = False
                Else
                    MsgBox(Info(ParaSet_ACC4100.info_Text.清除历史记录成功), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                End If
                ComCmd.ClrEventLog = False

            Case 9   '升级程序,写程序
                ' Reached with WriteJZData 0 only when the machine steps here in sequence, because
                ' a pending write is routed here directly by the check at the top of
                ' Main_BigCycle.
                If ComCmd.WriteJZData = 0 Then
                    Exit Sub
                End If

                ' WriteModemFlag selects ReadModulePassword_YM instead of ReadModulePassword. Both
                ' results are handled the same way, and 0 or 2 drops the write.
                If Not WriteModemFlag Then
                    Select Case ReadModulePassword()
                        Case 0 '密码错误
                            ComCmd.WriteJZData = 0
                            MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                            Exit Sub
                        Case 1 '密码需要修改

                        Case 2  '没有写保护
                            ComCmd.WriteJZData = 0
                            ProgressBar.Visible = False
                            Exit Sub
                    End Select
                Else
                    Select Case ReadModulePassword_YM()
                        Case 0 '密码错误
                            ComCmd.WriteJZData = 0
                            MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                            Exit Sub
                        Case 1 '密码需要修改

                        Case 2  '没有写保护
                            ComCmd.WriteJZData = 0
                            ProgressBar.Visible = False
                            Exit Sub
                    End Select
                End If

                ' Each buffer word is written with function 6 to device address 0, at the low 16
                ' bits of WriteJZData plus its index. For example, WriteJZData &H10100 gives base
                ' register &H0100, so JZDataBuf(2) goes to &H0102. Words equal to 65535 are
                ' skipped unless JZFFFFEnable is set, which leaves those registers unwritten.
                For i As Integer = 0 To JZDataBuf.Length - 1
                    If (JZDataBuf(i) = 65535) And (Not JZFFFFEnable) Then  '如果是FFFF的要跳过，不能写入
                        Continue For
                    End If

                    ' A failed write abandons the remaining words and restarts through case 1. The
                    ' failure message appears only for modem writes, matching the success message
                    ' below.
                    If Not ReadWriteData(0, 6, CUShort((ComCmd.WriteJZData And 65535) + i), JZDataBuf(i), 0) Then
                        WorkNum = 0
                        ComCmd.WriteJZData = 0
                        If WriteModemFlag Then
                            WriteModemFlag = False
                            MsgBox(Info(ParaSet_ACC4100.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                        End If
                        Exit Sub
                    End If
                Next

                If WriteModemFlag Then MsgBox(Info(ParaSet_ACC4100.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_ACC4100.info_Text.提示))
                ' JZFFFFEnable lasts for one successful write only and is cleared here, together
                ' with the command and the modem flag.
                JZFFFFEnable = False
                ComCmd.WriteJZData = 0 '结束
                WriteModemFlag = False   '写结束
            Case 10  '清除旧的字库
                ' Clearing this flag releases case 11, which waits for it.
                If Not ComCmd.WriteClearFlash Then Exit Sub
                ClrFlashZK()
                ComCmd.WriteClearFlash = False
            Case 11  '写新的字库
                If Not ComCmd.WriteChars Then Exit Sub
                ' Characters must not be written before the old library is cleared. If case 10 has
                ' not run yet, this call does nothing and WriteChars stays set for a later pass.
                If ComCmd.WriteClearFlash Then Exit Sub '等清除完字库再写
                WriteFlashZK()
                ' On a failed character write, the library request is dropped and WorkNum 0
                ' restarts at case 1. Case 1 also clears WriteChars and WConfig, so the deferred
                ' configuration write is abandoned.
                If ZK.WriteChineseFail = True Then   '如果写中文出错
                    ZK.WriteChineseFail = False
                    ZK.WriteZiKuFlag = False   '等于断电后重新写中文
                    WorkNum = 0
                    Exit Sub
                End If
                ' After the characters, WriteUcode runs and WriteLangString is raised, so case 12
                ' on the next call writes the strings.
                WriteUcode()
                ComCmd.WriteChars = False
                ComCmd.WriteLangString = True
                ZK.WriteZiKuFlag = False

            Case 12  'Unicode串写程序
                ' Strings are written last; this case does nothing while clearing or character
                ' writing is still pending.
                If ComCmd.WriteClearFlash Then Exit Sub
                If ComCmd.WriteChars Then Exit Sub
                If Not ComCmd.WriteLangString Then Exit Sub
                WriteFlashString()
                ComCmd.WriteLangString = False
            Case 13  '读扩展UCODE,写印格（用于新的采集器）
                ' This case is entered either in sequence or directly from the top of
                ' Main_BigCycle once ReadUnicodeFlag is set. ReadUcode is consumed at once, and a
                ' failed read below sends WorkNum to 0, where case 1 requests it again.
                If (Not ComCmd.ReadUcode) And (Not ComCmd.ClearLabelStrWord) Then Exit Sub
                ComCmd.ReadUcode = False

                ' Clearing writes a string of zeros starting at register 20002, inside the
                ' four-register count header that is read back just below.
                If ComCmd.ClearLabelStrWord Then '清除用户unicode
                    debugPrint(((Format(Now(), "yyyy-MM-dd HH:mm:ss.fff")).ToString & "读扩展UCODE " & " 清除用户Unicode计数"), False)
                    ReadWriteZiKu(0, 10, 20002, 12, "000000000000")
                End If
                ComCmd.ClearLabelStrWord = False


                ' Registers 20000 to 20003 hold the HZ, OHZ, OASC and Label counts, in that order.
                If Not ReadWriteData(ModAddr, 3, 20000, 4, 0) Then
                    WorkNum = 0
                    Exit Sub
                End If

                ' A first count above 1000 is treated as an unusable header: ZK.WStrWordUcodeFlag
                ' is set and the existing strings are kept unchanged.
                If InData(0) > 1000 Then
                    ZK.WStrWordUcodeFlag = True
                Else
                    ZK.ZK_Num_HZ = InData(0)
                    ZK.ZK_Num_OHZ = InData(1)
                    ZK.ZK_Num_OASC = InData(2)
                    ZK.ZK_Num_Label = InData(3)

                    ' The four groups are stored back to back from register 20004 and read in one
                    ' request for the total count. Counts of 3, 2, 1 and 4, for example, read 10
                    ' registers: OHZ entries at InData(3) and InData(4), OASC at InData(5), and
                    ' labels at InData(6) to InData(9).
                    If Not ReadWriteData(ModAddr, 3, 20004, ZK.ZK_Num_HZ + ZK.ZK_Num_OHZ + ZK.ZK_Num_OASC + ZK.ZK_Num_Label, 0) Then
                        WorkNum = 0
                        Exit Sub
                    End If
                    ' All eight strings are emptied first, so each is rebuilt only from this read.
                    ZK.StrWord = ""
                    ZK.StrWordUcode = ""
                    ZK.OtherStrWord = ""
                    ZK.OtherStrWordUcode = ""
                    ZK.OtherStrAsc = ""
                    ZK.OtherStrAscUcode = ""
                    ZK.LabelStrWord = ""
                    ZK.LabelStrWordUcode = ""

                    Dim ts As String    'Ucode串中间变量

                    For i As Integer = 0 To ZK.ZK_Num_HZ - 1  '读印格汉字----2修改为-1，否则最后一个汉字变成2个字节的0000
                        ' Adding 65536 makes Hex return five digits for any register value from 0
                        ' to 65535, and Mid keeps the last four, which gives zero padding. For
                        ' example, 65 becomes &H10041 and then "0041"; that text is appended to
                        ' the Ucode string, and ChrW of the same number is appended to the
                        ' readable string.
                        ts = Mid(Hex(CInt(InData(i)) + 65536), 2, 4)  ' Unicode前面为FFFF，需要转为16位整数
                        ZK.StrWordUcode = ZK.StrWordUcode + ts
                        ZK.StrWord = ZK.StrWord & ChrW(CInt("&h" & ts))  '串最后加上；
                    Next

                    For i As Integer = 0 To ZK.ZK_Num_OHZ - 1  '读印格汉字----2修改为-1，否则最后一个汉字变成2个字节的0000
                        ts = Mid(Hex(CInt(InData(i + ZK.ZK_Num_HZ)) + 65536), 2, 4)  ' Unicode前面为FFFF，需要转为16位整数
                        ZK.OtherStrWordUcode = ZK.OtherStrWordUcode + ts
                        ZK.OtherStrWord = ZK.OtherStrWord & ChrW(CInt("&h" & ts))  '串最后加上；
                    Next

                    For i As Integer = 0 To ZK.ZK_Num_OASC - 1  '读印格汉字----2修改为-1，否则最后一个汉字变成2个字节的0000
                        ts = Mid(Hex(CInt(InData(i + ZK.ZK_Num_HZ + ZK.ZK_Num_OHZ)) + 65536), 2, 4)  ' Unicode前面为FFFF，需要转为16位整数
                        ZK.OtherStrAscUcode = ZK.OtherStrAscUcode + ts
                        ZK.OtherStrAsc = ZK.OtherStrAsc & ChrW(CInt("&h" & ts))  '串最后加上；
                    Next
                    For i As Integer = 0 To ZK.ZK_Num_Label - 1
                        ts = Mid(Hex(CInt(InData(i + ZK.ZK_Num_HZ + ZK.ZK_Num_OHZ + ZK.ZK_Num_OASC)) + 65536), 2, 4)  ' Unicode前面为FFFF，需要转为16位整数
                        ZK.LabelStrWordUcode = ZK.LabelStrWordUcode + ts
                        ZK.LabelStrWord = ZK.LabelStrWord & ChrW(CInt("&h" & ts))  '串最后加上；
                    Next
                    debugPrint(((Format(Now(), "yyyy-MM-dd HH:mm:ss.fff")).ToString & "StrWord读扩展UCODE: " & CStr(ZK.StrWord.Length) & vbTab & ZK.StrWord), False)
                    debugPrint(((Format(Now(), "yyyy-MM-dd HH:mm:ss.fff")).ToString & "OtherStrWord读扩展UCODE: " & CStr(ZK.OtherStrWord.Length) & vbTab & ZK.OtherStrWord), False)
                    debugPrint(((Format(Now(), "yyyy-MM-dd HH:mm:ss.fff")).ToString & "OtherStrAsc读扩展UCODE: " & CStr(ZK.OtherStrAsc.Length) & vbTab & ZK.OtherStrAsc), False)
                    debugPrint(((Format(Now(), "yyyy-MM-dd HH:mm:ss.fff")).ToString & "LabelStrWord读扩展UCODE: " & CStr(ZK.LabelStrWord.Length) & vbTab & ZK.LabelStrWord), False)
                    ComCmd.ReadUcode = False
                End If

            ' Any WorkNum past 13, or otherwise unmatched, returns to 1 so the next call polls in
            ' case 2. This is how the sequential walk through cases 3 to 13 ends.
            Case Else
                WorkNum = 1
        End Select
    End Sub

    ''' <summary>
    ''' Copies the InitValue of Module ConfigList entry 3 back into its IndataValue and clears
    ''' IFWriteContrPassword. It is called on every failed step of the configuration write, on a
    ''' failed timer read, and once after a successful Module read.
    ''' </summary>
    Public Sub RestoreInitPassword()
        '没有密码，恢复初始密码
        IFWriteContrPassword = False
        BigConfig_Module.ConfigList(3).IndataValue = BigConfig_Module.ConfigList(3).InitValue
    End Sub
End Module
