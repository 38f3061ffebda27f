' Drives all traffic with the ACC1700 module as a step machine in which every call to
' Main_BigCycle first increments the shared WorkNum and then runs exactly one case, so a case that
' stores n makes the next call run case n + 1. Case 2 polls the identity, bit and real-time
' registers and derives AlarmType. When a ComCmd flag is set, Case 2 jumps to the case that serves
' it; otherwise cases 3 to 13 are walked one per call, each leaving at once unless its flag is
' set, and Case Else returns to polling. A failure that stores 0 makes the next call run Case 1,
' which drops pending ComCmd flags and UI state. The configuration read and write cases handle the
' BigConfig groups in a fixed order, moving ProgressBar and calling RestoreInitPassword on their
' failure exits.
Imports NorleNix
Imports NorleNix.Common
Module WorkMain_ACC1700
    ''' <summary>
    ''' Taken from RealTimeData(66) on each full monitor read and zeroed by the Case 1 reset;
    ''' nothing else in this module reads it.
    ''' </summary>
    Private Vnum As Integer = 0
    ''' <summary>
    ''' Advances one step per call, so it must be called repeatedly: a command set in ComCmd is
    ''' served only once WorkNum walks or jumps to its case.
    ''' </summary>
    Sub Main_BigCycle()
        ' Because the increment comes first, every case stores one less than the case it wants
        ' next: WorkNum = 12 in Case 1 makes the next call run Case 13.
        WorkNum += 1
        ' A nonzero WriteJZData overrides the step on every call, so a pending register write runs
        ' Case 9 before anything else, even before the Case 1 reset when WorkNum was 0.
        If ComCmd.WriteJZData > 0 Then WorkNum = 9
        Select Case WorkNum
            Case 1 'DO SOME CLEAR WORK
                ' Reached when a failure left WorkNum at 0; it cancels pending commands, clears
                ' the alarm and progress display, and arms RModeConfig and ReadUcode so that both
                ' are consumed on the following passes.
                Vnum = 0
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

                AlarmType = _AlarmType.无报警
                ProgressBar.Visible = False
                ProgressBar.Value = 0
                If Not Com_Err Then Com_Refresh = True
                WriteModemFlag = False
                JZFFFFEnable = False
                ' Jumps to Case 13, so the Unicode read armed above runs before polling resumes
                ' through Case Else and Case 2.
                WorkNum = 12
            Case 2 ' READ MONITOR proc
                ' Function 3 reads two registers at offset &H41 (65) from JianKongAddr; the first
                ' goes to SetMmonitorName and the second becomes MonitorVersion, and a failed read
                ' resets through Case 1.
                If Not ReadWriteData(ModAddr, &H3, Mod_Enum_ACC1700.JianKongAddr + &H41, &H2, 0) Then WorkNum = 0 : Exit Sub
                SetMmonitorName(InData(0))
                MonitorVersion = InData(1)
                ' A module that does not report ACC1700 stores 1, so the next call retries Case 2
                ' without the Case 1 reset.
                If MonitorName <> "ACC1700" Then 'if the modname is not right
                    WorkNum = 1
                    Exit Sub
                End If
                NewReadWriteFont.ModAddr = ModAddr
                ' NewReadWriteFont gets the current ModAddr before monitorCheck, just as Case 13
                ' sets it before ReadUnicode.
                NewReadWriteFont.monitorCheck()
                '----------------------------------------------------------------------------
                If Not ReadWriteData(ModAddr, &H3, &H0, &H30, 0) Then WorkNum = 0 : Exit Sub
                ' The read above fetched &H30 = 48 registers from address 0; all 48 are copied,
                ' and BitData(0) feeds the alarm choice below.
                For m As Integer = 0 To 47
                    BitData(m) = InData(m)
                Next
                '--------------------------------------------------------------------------------
                If Not ReadWriteData(ModAddr, &H3, Mod_Enum_ACC1700.JianKongAddr, &H98, 0) Then WorkNum = 0 : Exit Sub
                ' &H98 = 152 registers from JianKongAddr fill RealTimeData(0..151); index 65 is
                ' the same register as the &H41 read above, so the name is set again from this
                ' bulk copy.
                For m As Integer = 0 To 151
                    RealTimeData(m) = InData(m)
                Next
                Vnum = RealTimeData(66)
                '----------------------------------------------------------------------------
                SetMmonitorName(RealTimeData(65))
                ' Bits are tested in this order and the first one set wins, so the 停机报警 test hides
                ' every later one; with none set the result is 无报警.
                If (BitByteN(BitData(0), 1)) Then
                    AlarmType = _AlarmType.停机报警
                ElseIf (BitByteN(BitData(0), 2)) Then
                    AlarmType = _AlarmType.警告报警
                ElseIf (BitByteN(BitData(0), 3)) Then
                    AlarmType = _AlarmType.公共散热停机报警
                ElseIf (BitByteN(BitData(0), 4)) Then
                    AlarmType = _AlarmType.公共故障怠速报警
                Else
                    AlarmType = _AlarmType.无报警
                End If
                ' With ReadJZData set, &H19 = 25 registers from CompanyJZAddr fill
                ' JZSJData(0..&H18).
                If ComCmd.ReadJZData Then
                    If ReadWriteData(ModAddr, &H3, Mod_Enum_ACC1700.CompanyJZAddr, &H19, 0) = False Then WorkNum = 0 : Exit Sub
                    For m As Integer = 0 To &H18
                        JZSJData(m) = InData(m)
                    Next
                End If
                ' Leaving here keeps WorkNum at 2, so commands are not jumped to directly but are
                ' still reached as the following calls walk cases 3 to 13.
                If Not ComCmd.ReadMonitorData Then Exit Sub
                ReadModdataCount -= 1
                ' ReadModdataCount counts monitor passes and is reset to 15 when it reaches 0, so
                ' the six group refreshes run on one pass in fifteen; for example, a count of 1
                ' drops to 0 and refreshes now.
                If ReadModdataCount <= 0 Then
                    ReadModdataCount = 15
                    debugPrint("#############################################################################开始读取监控配置", False)
                    ' A failed refresh of any group resets through Case 1 and skips the groups
                    ' after it.
                    If (Not BigConfig_Engine.ReadModValue()) Then WorkNum = 0 : Exit Sub
                    If (Not BigConfig_Module.ReadModValue()) Then WorkNum = 0 : Exit Sub 'module config
                    If (Not BigConfig_Input.ReadModValue()) Then WorkNum = 0 : Exit Sub 'input configures
                    If (Not BigConfig_Output.ReadModValue()) Then WorkNum = 0 : Exit Sub 'output configures
                    If (Not BigConfig_Sensor.ReadModValue()) Then WorkNum = 0 : Exit Sub 'sensor configures
                    If (Not BigConfig_Maintain.ReadModValue()) Then WorkNum = 0 : Exit Sub  'maintain configures
                End If


                ' Dispatch in priority order, each flag storing one less than its serving case:
                ' mode 3, remote 4, read 5, write 6, event read 7, event clear 8, JZ write 9,
                ' flash clear 10, chars 11, strings 12, Unicode 13; with none set, 1 makes the
                ' next call poll again.
                If ComCmd.RModeConfig Then WorkNum = 2 : Exit Sub
                If ComCmd.RemoteControl <> 0 Then WorkNum = 3 : Exit Sub
                If ComCmd.RConfig Then WorkNum = 4 : Exit Sub
                If ComCmd.WConfig Then WorkNum = 5 : Exit Sub
                If ComCmd.ReadEventLog Then WorkNum = 6 : Exit Sub
                If ComCmd.ClrEventLog Then WorkNum = 7 : Exit Sub

                If ComCmd.WriteJZData = &HFFFFFFFFFFFFFFFFUL Then WorkNum = 8 : Exit Sub
                If ComCmd.WriteClearFlash Then WorkNum = 9 : Exit Sub
                If ComCmd.WriteChars Then WorkNum = 10 : Exit Sub
                If ComCmd.WriteLangString Then WorkNum = 11 : Exit Sub
                If ComCmd.ReadUcode Or ComCmd.ClearLabelStrWord Then WorkNum = 12 : Exit Sub '读标签字库或清标签字库
                WorkNum = 1
            Case 3
                If Not (ComCmd.RModeConfig) Then Exit Sub
                ' Only consumes RModeConfig; this case performs no transfer.
                ComCmd.RModeConfig = False
            Case 4
                If Not (ComCmd.RemoteControl <> 0) Then Exit Sub
                ' Function 5 writes coil RemoteControl - 1 (RemoteControl 3 gives coil 2) with 0
                ' while RemoteContorlFlag is 0 and &HFF00 otherwise; after a success the flag is
                ' set to 1, so later commands here send &HFF00.
                If (RemoteContorlFlag = 0) Then
                    If ReadWriteData(ModAddr, &H5, CUShort(ComCmd.RemoteControl - 1), 0, 0) = False Then
                        WorkNum = 0 : Exit Sub
                    End If
                Else
                    If ReadWriteData(ModAddr, &H5, CUShort(ComCmd.RemoteControl - 1), &HFF00, 0) = False Then
                        WorkNum = 0 : Exit Sub
                    End If
                End If
                RemoteContorlFlag = 1
                ' The command is cleared only after success; a failed write resets through Case 1,
                ' which also zeroes RemoteControl.
                ComCmd.RemoteControl = 0
            Case 5
                If Not (ComCmd.RConfig) Then Exit Sub
                ' An exit here leaves WorkNum at 5 and RConfig set, so the next call moves on and
                ' the read is served again on a later dispatch from Case 2.
                If (ComCmd.ReadUcode) Then Exit Sub

                If Com_Hold Then Exit Sub

                ' Groups are read in a fixed order with rising progress values; each failure
                ' clears RConfig, hides the bar, shows 读取数据失败 and stores 0 for a Case 1 reset.
                ProgressBar.Value = 20

                '定时器配置
                '--------------------------------------------------
                If Not BigConfig_Timer.ReadConfig Then
                    WorkNum = 0 : ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    ' Only this Timer failure restores the initial Module entries before the
                    ' message; the later read failures in this case do not call
                    ' RestoreInitPassword.
                    RestoreInitPassword()

                    MsgBox(Info(ParaSet_ACC1700.info_Text.读取数据失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 35
                '发电机组配置
                '--------------------------------------------------
                If Not BigConfig_Engine.ReadConfig() Then
                    WorkNum = 0 : ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_ACC1700.info_Text.读取数据失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 50

                '--------------------------------------------------
                '保护配置(记录配置)
                If Not BigConfig_Module.ReadConfig() Then
                    WorkNum = 0 : ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_ACC1700.info_Text.读取数据失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                    Exit Sub
                End If
                ' Once the Module group has been read, the entries that RestoreInitPassword
                ' handles are set back to their InitValue.
                RestoreInitPassword()
                '传感器配置
                '--------------------------------------------------
                ProgressBar.Value = 60
                If Not BigConfig_Sensor.ReadConfig() Then
                    WorkNum = 0 : ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_ACC1700.info_Text.读取数据失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 70
                '开关量配置
                '--------------------------------------------------
                If Not BigConfig_Input.ReadConfig Then
                    WorkNum = 0 : ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_ACC1700.info_Text.读取数据失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 75
                '继电器配置
                '--------------------------------------------------
                If Not BigConfig_Output.ReadConfig Then
                    WorkNum = 0 : ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_ACC1700.info_Text.读取数据失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 80
                '--------------------------------------------------
                If Not BigConfig_SelectConfig.ReadConfig() Then
                    WorkNum = 0 : ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_ACC1700.info_Text.读取数据失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 83
                '  空气压缩机应用设置
                '--------------------------------------------------
                If Not BigConfig_Compressor.ReadConfig() Then
                    WorkNum = 0 : ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_ACC1700.info_Text.读取数据失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 85
                '维护配置
                '--------------------------------------------------
                If Not BigConfig_Maintain.ReadConfig() Then
                    WorkNum = 0 : ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_ACC1700.info_Text.读取数据失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                    Exit Sub
                End If
                ' Get_Config_string(False) runs only after all nine groups are read and before the
                ' bar is reset.
                ProgressBar.Value = 95
                '-------------------------------------------------
                RWWords_ACC1700.Get_Config_string(False)
                '--------------------------------------------------
                ProgressBar.Value = 100
                ProgressBar.Visible = False
                ProgressBar.Value = 0
                ComCmd.RConfig = False
                ' ReadValueFlag is True only while fr.Enabled is switched off and on, and is
                ' cleared right after; Case 6 makes the same toggle with it False before writing.
                ReadValueFlag = True
                fr.Enabled = False
                fr.Enabled = True
                ReadValueFlag = False
                ' The title becomes ModName plus the application's ProductVersion, and ReadOrNot
                ' records that a full read has succeeded.
                frmMain.Text = ModName + "  V" + System.Windows.Forms.Application.ProductVersion
                ReadOrNot = True
                '------------------------------------------------------------------------------
                MsgBox(Info(ParaSet_ACC1700.info_Text.读取配置完成), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
            Case 6 'WRITE configure proc
                If Not (ComCmd.WConfig) Then Exit Sub
                If (ComCmd.ReadUcode) Then Exit Sub
                ' ReadModulePassword gates the write: 通讯失败 logs a timestamped line and reports
                ' failure, 密码错误 stops quietly, and any other result continues; both stop paths
                ' clear WConfig but leave WorkNum at 6.
                Select Case ReadModulePassword()
                    Case Common_ACC1700.ReadPWResult.通讯失败
                        ComCmd.WConfig = False
                        MsgBox(Info(ParaSet_ACC1700.info_Text.写入数据失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "写配置失败", False)
                        Return
                    Case Common_ACC1700.ReadPWResult.密码错误
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        Return
                    Case Else
                End Select
                ReadValueFlag = False
                fr.Enabled = False
                fr.Enabled = True
                ' With Com_Hold set the write is postponed, and WConfig stays set for a later
                ' dispatch from Case 2.
                If Com_Hold Then Exit Sub

                '--------------------------------------------------
                If WriteZKFlag Then
                    ZK.WriteZiKuFlag = True
                    WriteZKFlag = False
                End If

                ' When NewReWriteZK is set the user is asked first; Cancel, or OK followed by a
                ' failed NewZK_Write, keeps the flag set and abandons the write, so the question
                ' comes back on the next write.
                If (NewReadWriteFont.NewReWriteZK) Then
                    Dim answer As MsgBoxResult = MsgBox(Info(ParaSet_ACC1700.info_Text.字库不正确是否重写字库), vbOKCancel + vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                    If answer = MsgBoxResult.Ok Then
                        If Not NewReadWriteFont.NewZK_Write() Then
                            NewReadWriteFont.NewReWriteZK = True
                            MsgBox(Info(ParaSet_ACC1700.info_Text.写字库失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                            ComCmd.WConfig = False
                            Exit Sub
                        Else
                            NewReadWriteFont.NewReWriteZK = False
                        End If
                    ElseIf answer = MsgBoxResult.Cancel Then
                        NewReadWriteFont.NewReWriteZK = True
                        ComCmd.WConfig = False
                        Exit Sub
                    End If
                End If


                '---------------------每次重新组织语言文本-------------------------
                RWWords_ACC1700.Set_Config_string_Position() '获取通用字库  获取语言文本的所有字符和索引
                ' If AddFontStr is longer than AddFontUumMax, the font area is cleared and the
                ' write stops; after a successful ClearZK, WConfig stays set so the write is
                ' served again later, while a failed ClearZK resets through Case 1.
                If Len(NewReadWriteFont.AddFontStr) > NewReadWriteFont.AddFontUumMax Then
                    If Not NewReadWriteFont.ClearZK() Then
                        WorkNum = 0 : ComCmd.WConfig = False
                    End If
                    Exit Sub
                End If

                '-------------------------------------------------------------------------------------------
                ProgressBar.Visible = True
                ProgressBar.Value = 5
                BtnCancel.Visible = True
                ProgressBar.Visible = True
                ProgressBar.Value = 5

                ' Every group's ReadModValue must succeed, in the same group order the writes use,
                ' before any WriteConfig is sent; each failure clears WConfig, hides the bar and
                ' cancel button, restores the initial Module entries and stores 0.
                If Not BigConfig_Timer.ReadModValue Then
                    WorkNum = 0 : ComCmd.WConfig = False
                    ProgressBar.Visible = False : BtnCancel.Visible = False
                    RestoreInitPassword()

                    MsgBox(Info(ParaSet_ACC1700.info_Text.写入数据失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                    Exit Sub
                End If

                ProgressBar.Value = 8

                If Not BigConfig_Engine.ReadModValue Then
                    WorkNum = 0 : ComCmd.WConfig = False
                    ProgressBar.Visible = False : BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC1700.info_Text.写入数据失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 11

                '保护配置(记录配置)
                If Not BigConfig_Module.ReadModValue Then
                    WorkNum = 0 : ComCmd.WConfig = False
                    ProgressBar.Visible = False : BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC1700.info_Text.写入数据失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 14
                '传感器配置

                If Not BigConfig_Sensor.ReadModValue Then
                    WorkNum = 0 : ComCmd.WConfig = False
                    ProgressBar.Visible = False : BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC1700.info_Text.写入数据失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 17

                '开关量配置

                If Not BigConfig_Input.ReadModValue Then
                    WorkNum = 0 : ComCmd.WConfig = False
                    ProgressBar.Visible = False : BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC1700.info_Text.写入数据失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                    Exit Sub
                End If

                ProgressBar.Value = 20
                '继电器配置

                If Not BigConfig_Output.ReadModValue Then
                    WorkNum = 0 : ComCmd.WConfig = False
                    ProgressBar.Visible = False : BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC1700.info_Text.写入数据失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                    Exit Sub
                End If

                If Not BigConfig_SelectConfig.ReadModValue Then
                    WorkNum = 0 : ComCmd.WConfig = False
                    ProgressBar.Visible = False : BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC1700.info_Text.写入数据失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 27

                '  空气压缩机应用设置
                '--------------------------------------------------
                If Not BigConfig_Compressor.ReadModValue Then
                    WorkNum = 0 : ComCmd.WConfig = False
                    ProgressBar.Visible = False : BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC1700.info_Text.写入数据失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                    Exit Sub
                End If
                ' The first WriteConfig below receives 30, the progress value reached here, and
                ' the first arguments rise with the group order up to 66 for Maintain.
                ProgressBar.Value = 30

                '维护配置

                If Not BigConfig_Maintain.ReadModValue Then
                    WorkNum = 0 : ComCmd.WConfig = False
                    ProgressBar.Visible = False : BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC1700.info_Text.写入数据失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                    Exit Sub
                End If
                ' 定时器配置
                If Not BigConfig_Timer.WriteConfig(30, 5) Then
                    WorkNum = 0 : ComCmd.WConfig = False
                    ProgressBar.Visible = False : BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC1700.info_Text.写入数据失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                    Exit Sub
                End If
                '发电机组配置
                If Not BigConfig_Engine.WriteConfig(35, 6) Then
                    WorkNum = 0 : ComCmd.WConfig = False
                    ProgressBar.Visible = False : BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC1700.info_Text.写入数据失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                    Exit Sub

                End If
                ' 保护配置
                If Not BigConfig_Module.WriteConfig(41, 5) Then
                    WorkNum = 0 : ComCmd.WConfig = False
                    ProgressBar.Visible = False : BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC1700.info_Text.写入数据失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                    Exit Sub
                End If

                '传感器配置
                If Not BigConfig_Sensor.WriteConfig(46, 8) Then
                    WorkNum = 0 : ComCmd.WConfig = False
                    ProgressBar.Visible = False : BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC1700.info_Text.写入数据失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                    Exit Sub
                End If
                '开关量配置
                If Not BigConfig_Input.WriteConfig(54, 5) Then
                    WorkNum = 0 : ComCmd.WConfig = False
                    ProgressBar.Visible = False : BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC1700.info_Text.写入数据失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                    Exit Sub
                End If
                '继电器配置
                If Not BigConfig_Output.WriteConfig(59, 5) Then
                    WorkNum = 0 : ComCmd.WConfig = False
                    ProgressBar.Visible = False : BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC1700.info_Text.写入数据失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                    Exit Sub
                End If
                If Not BigConfig_SelectConfig.WriteConfig(60, 4) Then
                    WorkNum = 0 : ComCmd.WConfig = False
                    ProgressBar.Visible = False : BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC1700.info_Text.写入数据失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                    Exit Sub
                End If
                '  空气压缩机应用设置
                '--------------------------------------------------
                If Not BigConfig_Compressor.WriteConfig(64, 2) Then
                    WorkNum = 0 : ComCmd.WConfig = False
                    ProgressBar.Visible = False : BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC1700.info_Text.写入数据失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                    Exit Sub
                End If

                '维护配置
                If Not BigConfig_Maintain.WriteConfig(66, 4) Then
                    WorkNum = 0 : ComCmd.WConfig = False
                    ProgressBar.Visible = False : BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(ParaSet_ACC1700.info_Text.写入数据失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                    Exit Sub
                End If
                '--------------------------------------------------
                If ComCmd.WritePicture Then
                    ' The picture flag is cleared before WritePicture runs, so a failed picture
                    ' write is not retried by a later write.
                    ComCmd.WritePicture = False
                    If Not WritePicture(70, 100) Then
                        WorkNum = 0 : ComCmd.WConfig = False
                        ProgressBar.Visible = False : BtnCancel.Visible = False : RestoreInitPassword()
                        MsgBox(Info(ParaSet_ACC1700.info_Text.写入数据失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                        Exit Sub
                    End If
                End If
                '---------------------------------------------------------------------
                For m As Integer = 1 To 10
                    BigConfig_Maintain.ConfigList(8 + (m - 1) * 20).IndataValue = 0
                    BigConfig_Maintain.ConfigList(8 + (m - 1) * 20).ModValue = 0
                Next
                '启动写字库
                If Len(ZK.ByteNum) = 0 And Not NewReadWriteFont.NewReWriteZK Then GoTo WriteDone
                ' The font write runs when ZK.ByteNum is non-empty or NewReWriteZK is set; a
                ' failure sets NewReWriteZK so the next write asks again, and it still falls
                ' through to WriteDone and the completion message.
                ProgressBar.Visible = True
                ProgressBar.Value = 10
                If Not NewReadWriteFont.NewZK_Write() Then
                    ProgressBar.Visible = False
                    NewReadWriteFont.NewReWriteZK = True
                    MsgBox(Info(ParaSet_ACC1700.info_Text.写字库失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                Else
                    ProgressBar.Visible = False
                End If
WriteDone:
                ' WriteDone is the common end of a write: WConfig, the bar and the cancel button
                ' are cleared, and the same ReadValueFlag toggle as after a read is made.
                ComCmd.WConfig = False
                ProgressBar.Visible = False
                BtnCancel.Visible = False
                ReadValueFlag = True
                fr.Enabled = False
                fr.Enabled = True
                ReadValueFlag = False
                MsgBox(Info(ParaSet_ACC1700.info_Text.模块配置写入完成), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                '模块配置写入完成

            Case 7 'READ event proc
                If Not (ComCmd.ReadEventLog) Then Exit Sub
                ' A successful read leaves WorkNum at 7 so the walk continues, and a failure
                ' resets through Case 1; ReadEventLog is cleared either way.
                If ReadEventlog() Then
                    ProgressBar.Visible = False
                    ComCmd.ReadEventLog = False
                    MsgBox(Info(ParaSet_ACC1700.info_Text.读历史记录成功), vbInformation, ModName)
                Else
                    WorkNum = 0
                    ComCmd.ReadEventLog = False
                    ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_ACC1700.info_Text.读历史记录失败), vbInformation, ModName)
                End If
            Case 8 'clear event proc
                If Not (ComCmd.ClrEventLog) Then Exit Sub
                ' Uses the same password gate as Case 6; ClrEventLog is cleared on every path, so
                ' a failed ClearEvent is not retried.
                Select Case ReadModulePassword()
                    Case Common_ACC1700.ReadPWResult.通讯失败
                        ComCmd.ClrEventLog = False
                        MsgBox(Info(ParaSet_ACC1700.info_Text.清除历史记录失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                        Return
                    Case Common_ACC1700.ReadPWResult.密码错误
                        ComCmd.ClrEventLog = False
                        ProgressBar.Visible = False
                        Return
                    Case Else
                End Select
                If Not ClearEvent() Then
                    MsgBox(Info(ParaSet_ACC1700.info_Text.清除历史记录失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                    ComCmd.ClrEventLog = False
                Else
                    MsgBox(Info(ParaSet_ACC1700.info_Text.清除历史记录成功), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                End If

                ComCmd.ClrEventLog = False
            Case 9  '写入信息
                If ComCmd.WriteJZData = 0 Then Exit Sub
                ' WriteModemFlag selects ReadModulePassword_YM instead of ReadModulePassword;
                ' either stop path zeroes WriteJZData, so the check before the Select stops
                ' forcing Case 9.
                If Not WriteModemFlag Then
                    Select Case ReadModulePassword()
                        Case Common_ACC1700.ReadPWResult.通讯失败
                            ComCmd.WriteJZData = 0
                            MsgBox(Info(ParaSet_ACC1700.info_Text.写入数据失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                            Return
                        Case Common_ACC1700.ReadPWResult.密码错误
                            ComCmd.WriteJZData = 0
                            ProgressBar.Visible = False
                            Return
                        Case Else
                    End Select
                Else
                    Select Case ReadModulePassword_YM()
                        Case Common_ACC1700.ReadPWResult.通讯失败
                            ComCmd.WriteJZData = 0
                            MsgBox(Info(ParaSet_ACC1700.info_Text.写入数据失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                            Return
                        Case Common_ACC1700.ReadPWResult.密码错误
                            ComCmd.WriteJZData = 0
                            ProgressBar.Visible = False
                            Return
                        Case Else
                    End Select
                End If
                For l As Integer = 0 To JZDataBuf.Length - 1
                    If ((JZDataBuf(l) = &HFFFF) And Not (JZFFFFEnable)) Then Continue For
                    ' Function 6 writes one register per buffer entry to device address 0, at the
                    ' low 16 bits of WriteJZData plus the index: WriteJZData &H10020 with l = 2
                    ' gives register &H22.
                    If Not (ReadWriteData(0, 6, CUShort((ComCmd.WriteJZData) And &HFFFFUL) + l, CUShort(JZDataBuf(l)), 0)) Then
                        WorkNum = 0 : ComCmd.WriteJZData = 0
                        ' In this single-line If, both the flag reset and the message depend on
                        ' WriteModemFlag, so a failure is reported only when that flag was set.
                        If WriteModemFlag Then WriteModemFlag = False : MsgBox(Info(ParaSet_ACC1700.info_Text.写入数据失败), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                        Exit Sub
                    End If
                Next
                ' Only writes with WriteModemFlag set show a completion message; other JZ writes
                ' finish silently.
                If WriteModemFlag Then MsgBox(Info(ParaSet_ACC1700.info_Text.模块配置写入完成), vbInformation, Info(ParaSet_ACC1700.info_Text.提示))
                ' After a full pass, JZFFFFEnable, WriteJZData and WriteModemFlag are cleared, and
                ' WorkNum 9 lets the next call walk on to Case 10.
                JZFFFFEnable = False
                ComCmd.WriteJZData = 0
                WriteModemFlag = False

            Case 10  '写字库清除
                If Not ComCmd.WriteClearFlash Then Exit Sub
                ' Flash clear, character write and label-string write run on consecutive calls,
                ' and Cases 11 and 12 wait while an earlier step's flag is still set.
                RWWords_ACC1700.ClrFlashZK()
                ComCmd.WriteClearFlash = False
            Case 11  '写字库

                If Not ComCmd.WriteChars Then Exit Sub
                If ComCmd.WriteClearFlash Then Exit Sub
                '写字库

                RWWords_ACC1700.WriteFlashZK()
                ' WriteChineseFail resets through Case 1, which drops WriteChars; otherwise the
                ' Unicode codes are written and WriteLangString is armed, so the next call, Case
                ' 12, writes the strings.
                If ZK.WriteChineseFail Then  '失败情况下
                    ZK.WriteChineseFail = False
                    ZK.WriteZiKuFlag = False
                    WorkNum = 0
                Else
                    ''写Ucode码
                    RWWords_ACC1700.WriteUcode()
                    ComCmd.WriteChars = False
                    ComCmd.WriteLangString = True
                    ZK.WriteZiKuFlag = False
                End If
            Case 12
                If ComCmd.WriteClearFlash Then Exit Sub
                If ComCmd.WriteChars Then Exit Sub
                If Not ComCmd.WriteLangString Then Exit Sub
                '写标签
                RWWords_ACC1700.WriteFlashString()
                ComCmd.WriteLangString = False

            Case 13  '读ucode码（标签字库）
                ' Not binds tighter than And, so this case runs when either ReadUcode or
                ' ClearLabelStrWord is set.
                If Not ComCmd.ReadUcode And Not ComCmd.ClearLabelStrWord Then Exit Sub
                NewReadWriteFont.ModAddr = ModAddr
                ' A failed ReadUnicode resets through Case 1, which re-arms ReadUcode; both flags
                ' are cleared only after success.
                If Not NewReadWriteFont.ReadUnicode() Then
                    WorkNum = 0
                Else
                    ComCmd.ReadUcode = False
                    ComCmd.ClearLabelStrWord = False
                End If
            Case Else
                ' Reached at WorkNum 14 after the walk through cases 3 to 13; storing 1 makes the
                ' next call poll in Case 2.
                WorkNum = 1
        End Select
    End Sub
    ''' <summary>
    ''' Clears IFWriteContrPassword and sets Module entries 3, 9, 18 and 19 back to their InitValue;
    ''' Cases 5 and 6 of Main_BigCycle call it.
    ''' </summary>
    Sub RestoreInitPassword()
        IFWriteContrPassword = False
        BigConfig_Module.ConfigList(3).IndataValue = BigConfig_Module.ConfigList(3).InitValue
        BigConfig_Module.ConfigList(9).IndataValue = BigConfig_Module.ConfigList(9).InitValue
        BigConfig_Module.ConfigList(18).IndataValue = BigConfig_Module.ConfigList(18).InitValue
        BigConfig_Module.ConfigList(19).IndataValue = BigConfig_Module.ConfigList(19).InitValue
    End Sub

End Module
