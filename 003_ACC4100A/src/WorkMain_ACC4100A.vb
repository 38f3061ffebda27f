' Drives one step of a polled communication state machine for an ACC4100A monitor each time
' Main_BigCycle is called. WorkNum is increased first, so each case runs on the call after the
' value one below it was stored. Case 2 polls the identity, bit and real-time registers, then
' picks the next case from the ComCmd request flags. The later cases each carry out one request:
' remote control, configuration read or write, event-log read or clear, register block write, font
' and string flash writes, and Unicode table reads. A case that leaves WorkNum alone lets the
' following calls step through every later case, each exiting unless its own flag is set, until
' Case Else returns to polling; a failed transfer stores 0 so the next call runs the Case 1 reset.
Imports NorleNix.Common

Module WorkMain_ACC4100A
    ''' <summary>
    ''' Monitor version word taken from RealTimeData(66) on each full poll. It decides whether the
    ''' Maintenance block (above 20) and the Compressor block (35 and up) are read and written, so
    ''' both are skipped until a poll has set it.
    ''' </summary>
    Dim Vnum As Integer = 0
    ''' <summary>
    ''' Set at the end of a complete poll and cleared by the reset. While it is set, a pending
    ''' ReadUcode sends the very next call straight to Case 13.
    ''' </summary>
    Dim ReadUnicodeFlag As Boolean = False
    ''' <summary>
    ''' Must be called repeatedly. One call does at most one case's work, and WorkNum carries the
    ''' state from one call to the next.
    ''' </summary>
    Sub Main_BigCycle()
        ' Because the increment comes before the Select, a stored value N runs Case N+1 on the
        ' next call. Stored 0 leads to the reset, 1 to the poll, and the request numbers 2 to 12
        ' chosen in Case 2 land on Cases 3 to 13.
        WorkNum += 1

        ' These overrides apply after the increment, so they run their case on this same call. Any
        ' nonzero WriteJZData takes priority over everything, so Case 9 repeats on each call until
        ' it clears the value.
        If ComCmd.WriteJZData > 0 Then
            WorkNum = 9
        Else
            ' A pending Unicode read may jump ahead only after a first full poll. Before that, the
            ' ReadUcode request set by Case 1 waits for the normal dispatch.
            If ComCmd.ReadUcode And ReadUnicodeFlag Then
                WorkNum = 13
            End If
        End If

        Select Case WorkNum
            Case 1 '建立通讯，同步所有命令
                ' Resetting Vnum to 0 skips the version-gated blocks until Case 2 reads the
                ' version again.
                Vnum = 0
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.RData = 0
                ComCmd.WriteClearFlash = False
                ComCmd.WriteChars = False
                ' These three requests are re-armed on every reset, so after any failure they are
                ' requested again.
                ComCmd.RLCDDisPlay = True
                ComCmd.RModeConfig = True
                ComCmd.ReadUcode = True
                ComCmd.ClearLabelStrWord = False
                ComCmd.WriteJZData = 0
                ComCmd.RemoteControl = 0
                ComCmd.ReadEventLog = False
                ComCmd.ClrEventLog = False
                ReadUnicodeFlag = False
                ComCmd.WritePicture = False
                ' This is the same value Case 2 stores when none of the four tested bits is set.
                AlarmType = 5
                ProgressBar.Visible = False
                ProgressBar.Value = 0
                ' A refresh is requested only when no communication error is flagged.
                If Com_Err = False Then
                    Com_Refresh = True
                End If
                WriteModemFlag = False
                JZFFFFEnable = False
            Case 2
                ' Reads two registers at JianKongAddr+65: InData(0) gives the monitor name and
                ' InData(1) the version. Throughout this routine, a return of 0 from ReadWriteData
                ' is treated as a failed transfer.
                If ReadWriteData(ModAddr, 3, JianKongAddr + 65, 2, 0) = 0 Then
                    WorkNum = 0
                Else
                    SetMmonitorName(InData(0))
                    MonitorVersion = InData(1)
                    ' For a different monitor model the code stores 1, so the next call repeats
                    ' this short poll and skips the larger blocks.
                    If MonitorName <> "ACC4100A" Then
                        WorkNum = 1
                    Else
                        ' Reads 48 registers from address 0 into BitData. BitData(0) selects
                        ' AlarmType below.
                        If ReadWriteData(ModAddr, 3, 0, 48, 0) = 0 Then
                            WorkNum = 0
                        Else
                            Dim i As Integer
                            For i = 0 To 47
                                BitData(i) = InData(i)
                            Next

                            ' Reads 127 registers from JianKongAddr into RealTimeData. Indexes 65
                            ' and 66 are therefore the same name and version registers that were
                            ' read first.
                            If ReadWriteData(ModAddr, 3, JianKongAddr, 127, 0) = 0 Then
                                WorkNum = 0
                            Else
                                For i = 0 To 126
                                    RealTimeData(i) = InData(i)
                                Next

                                ' Example: a version word of 35 enables both the Maintenance and
                                ' Compressor blocks, 21 enables only Maintenance, and 20 enables
                                ' neither.
                                Vnum = RealTimeData(66)

                                ' The name is checked again against the fresh block, so a model
                                ' change between the two reads sends control back to the poll.
                                SetMmonitorName(RealTimeData(65))
                                If MonitorName <> "ACC4100A" Then
                                    WorkNum = 1
                                    Exit Sub
                                End If

                                ' Bits 1 to 4 are tested in order, so the lowest one that BitByteN
                                ' reports wins. With bits 2 and 4 both reported, AlarmType becomes
                                ' 1.
                                If BitByteN(BitData(0), 1) Then
                                    AlarmType = 0
                                ElseIf BitByteN(BitData(0), 2) Then
                                    AlarmType = 1
                                ElseIf BitByteN(BitData(0), 3) Then
                                    AlarmType = 2
                                ElseIf BitByteN(BitData(0), 4) Then
                                    AlarmType = 3
                                Else
                                    AlarmType = 5
                                End If
                                If ComCmd.ReadJZData Then
                                    ' Reads 25 registers from CompanyJZAddr, then three single
                                    ' sensor settings. Each of those addresses is
                                    ' Addr_Config_Sensor plus the same number used as the
                                    ' ConfigList index.
                                    If ReadWriteData(ModAddr, 3, CompanyJZAddr, 25, 0) = 0 Then
                                        WorkNum = 0
                                        Exit Sub
                                    Else
                                        For i = 0 To 24
                                            JZSJData(i) = InData(i)
                                        Next
                                        If ReadWriteData(ModAddr, 3, Addr_Config_Sensor + 141, 1, 0) = 0 Then
                                            WorkNum = 0
                                            Exit Sub
                                        End If
                                        BigConfig_Sensor.ConfigList(141).ModValue = InData(0)

                                        If ReadWriteData(ModAddr, 3, Addr_Config_Sensor + 273, 1, 0) = 0 Then
                                            WorkNum = 0
                                            Exit Sub
                                        End If
                                        BigConfig_Sensor.ConfigList(273).ModValue = InData(0)

                                        If ReadWriteData(ModAddr, 3, Addr_Config_Sensor + 317, 1, 0) = 0 Then
                                            WorkNum = 0
                                            Exit Sub
                                        End If
                                        BigConfig_Sensor.ConfigList(317).ModValue = InData(0)
                                    End If
                                End If
                                ' Marks that a full poll has completed, which enables the Unicode
                                ' shortcut at the top of the routine.
                                ReadUnicodeFlag = True

                                ' Exiting here skips the dispatch and leaves WorkNum at 2. The
                                ' following calls then step through Cases 3 to 13, each serving
                                ' its own flag, before Case Else returns to polling, so requests
                                ' are still handled.
                                If ComCmd.ReadMonitorData = False Then
                                    Exit Sub
                                Else
                                    ' Counts polls down so the six configuration blocks are
                                    ' re-read at most once every 15 polls. When the count reaches
                                    ' 0 it is reloaded with 15 before the reads; for example, with
                                    ' the counter at 1, this poll reads and the next read comes 15
                                    ' polls later.
                                    ReadModdataCount = ReadModdataCount - 1
                                    If ReadModdataCount <= 0 Then
                                        ReadModdataCount = 15
                                        debugPrint("#############################################################################开始读取监控配置", False)
                                        If BigConfig_Engine.ReadModValue = 0 Then
                                            WorkNum = 0
                                            Exit Sub
                                        End If

                                        If BigConfig_Module.ReadModValue = 0 Then
                                            WorkNum = 0
                                            Exit Sub
                                        End If
                                        If BigConfig_Input.ReadModValue = 0 Then
                                            WorkNum = 0
                                            Exit Sub
                                        End If

                                        If BigConfig_Output.ReadModValue = 0 Then
                                            WorkNum = 0
                                            Exit Sub
                                        End If

                                        If BigConfig_Sensor.ReadModValue = 0 Then
                                            WorkNum = 0
                                            Exit Sub
                                        End If

                                        If BigConfig_Maintain.ReadModValue = 0 Then
                                            WorkNum = 0
                                            Exit Sub
                                        End If
                                    End If
                                End If

                                ' The order of these tests sets the priority when several requests
                                ' are pending. Each stored value is one below the case that serves
                                ' it, and a stored 1 means poll again.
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
                                ElseIf ComCmd.WriteJZData = UInt64.MaxValue Then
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
                        End If
                    End If
                End If
            Case 3
                ' No transfer happens here. The mode-config request is simply acknowledged after
                ' the poll that selected it.
                If ComCmd.RModeConfig = False Then Exit Sub
                ComCmd.RModeConfig = False
            Case 4
                If ComCmd.RemoteControl = 0 Then
                    Exit Sub
                End If
                ' RemoteControl holds a 1-based number; RemoteControl - 1 is the address sent with
                ' request code 5, so 3 writes address 2. The first send while RemoteContorlFlag is
                ' 0 carries value 0, and later sends carry &HFF00, because the flag is set to 1
                ' below and is not cleared in this routine.
                If RemoteContorlFlag = 0 Then
                    If ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, 0, 0) = 0 Then
                        WorkNum = 0
                        Exit Sub
                    End If
                Else
                    If ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, &HFF00&, 0) = 0 Then
                        WorkNum = 0
                        Exit Sub
                    End If
                End If

                RemoteContorlFlag = 1

                ' Clearing the command makes each request produce a single write.
                ComCmd.RemoteControl = 0
            Case 5
                If ComCmd.RConfig = False Then Exit Sub
                ' Leaving with RConfig still set keeps the request pending. A later poll
                ' dispatches it again once the Unicode read or the hold has ended.
                If ComCmd.ReadUcode Then Exit Sub
                If Com_Hold Then Exit Sub

                ProgressBar.Value = 20
                ' Blocks are read in a fixed order, with the progress bar stepped before each one.
                ' Any failure clears RConfig, hides the bar and reports a read failure, so the
                ' read is not retried until it is requested again.
                If BigConfig_Timer.ReadConfig = 0 Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    ' RestoreInitPassword runs on a Timer failure and again after the Module block
                    ' succeeds. Either way, ConfigList(3) of the Module block is back at its
                    ' initial value before the code continues.
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.读取数据失败), vbInformation, Info(info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 35
                If BigConfig_Engine.ReadConfig = 0 Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.读取数据失败), vbInformation, Info(info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 50
                If BigConfig_Module.ReadConfig = 0 Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.读取数据失败), vbInformation, Info(info_Text.提示))
                    Exit Sub
                End If
                RestoreInitPassword()
                ProgressBar.Value = 60
                If BigConfig_Sensor.ReadConfig = 0 Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.读取数据失败), vbInformation, Info(info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 70
                If BigConfig_Input.ReadConfig = 0 Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.读取数据失败), vbInformation, Info(info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 75
                If BigConfig_Output.ReadConfig = 0 Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.读取数据失败), vbInformation, Info(info_Text.提示))
                    Exit Sub
                End If

                ' Version gates: a version above 20 reads Maintenance, and 35 or more also reads
                ' Compressor. Vnum left at 0 by a reset skips both.
                If Vnum > 20 Then
                    ProgressBar.Value = 80
                    If BigConfig_Maintenance.ReadConfig = 0 Then
                        WorkNum = 0
                        ComCmd.RConfig = False
                        ProgressBar.Visible = False
                        MsgBox(Info(info_Text.读取数据失败), vbInformation, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If
                If Vnum >= 35 Then
                    ProgressBar.Value = 83
                    If BigConfig_Compressor.ReadConfig = 0 Then
                        WorkNum = 0
                        ComCmd.RConfig = False
                        ProgressBar.Visible = False
                        MsgBox(Info(info_Text.读取数据失败), vbInformation, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If

                ProgressBar.Value = 85
                If BigConfig_Maintain.ReadConfig = 0 Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.读取数据失败), vbInformation, Info(info_Text.提示))

                    Exit Sub
                End If

                ProgressBar.Value = 95
                ' Called only after every block has been read successfully.
                Get_Config_string(False)
                ProgressBar.Value = 100
                ProgressBar.Visible = False
                ProgressBar.Value = 0
                ComCmd.RConfig = False
                ' ReadValueFlag is True only across the disable and re-enable of fr. Whatever that
                ' toggle triggers can therefore see that a fresh read has just finished.
                ReadValueFlag = True
                fr.Enabled = False
                fr.Enabled = True
                ReadValueFlag = False
                frmMain.Text = ModName & "  V" & Application.ProductVersion
                ReadOrNot = True
                MsgBox(Info(info_Text.读取配置完成), vbInformation, Info(info_Text.提示))
            Case 6
                If ComCmd.WConfig = False Then Exit Sub
                If ComCmd.ReadUcode Then Exit Sub
                ' The password is checked before anything is written. A failed transfer or a wrong
                ' password drops the write request, and any other result continues.
                Select Case ReadModulePassword()
                    Case ReadPWResult.通讯失败
                        ComCmd.WConfig = False
                        MsgBox(Info(info_Text.写入数据失败), vbInformation, Info(info_Text.提示))
                        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "写配置失败", False)
                        Exit Sub
                    Case ReadPWResult.密码错误
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        Exit Sub
                End Select
                ReadValueFlag = False
                fr.Enabled = False
                fr.Enabled = True

                ' Exiting with WConfig still set keeps the write pending for a later dispatch.
                If Com_Hold Then Exit Sub

                ' WriteZKFlag is handed over to ZK.WriteZiKuFlag and then cleared, so one request
                ' causes one font write.
                If WriteZKFlag Then
                    ZK.WriteZiKuFlag = True
                    WriteZKFlag = False
                End If

                Set_Config_string_Position()

                ' When both font bytes and the flag are present, the font write is scheduled
                ' first: Case 10 clears the flash and Case 11 writes the characters on the
                ' following calls, then clears WriteZiKuFlag. WConfig stays set, so a later poll
                ' returns here, finds the flag False, empties ByteNum and goes on to write the
                ' configuration.
                If Len(ZK.ByteNum) = 0 Or (ZK.WriteZiKuFlag = False) Then
                    ZK.ByteNum = ""
                ElseIf Len(ZK.ByteNum) <> 0 And ZK.WriteZiKuFlag Then
                    'write data
                    ComCmd.WriteClearFlash = True
                    ComCmd.WriteChars = True
                End If

                ' Leaving here lets the walk through the later cases do the font and string writes
                ' before the configuration is written.
                If ComCmd.WriteChars Then
                    Exit Sub
                End If

                ProgressBar.Visible = True
                ProgressBar.Value = 5
                BtnCancel.Visible = True
                ProgressBar.Visible = True
                ProgressBar.Value = 5
                ' The current module values of every block are read first, with progress going
                ' from 5 to 30, and then each block is written. A failure at any step cancels the
                ' request, restores the password entry and reports a write failure.
                If BigConfig_Timer.ReadModValue = 0 Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), vbInformation, Info(info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 8
                If BigConfig_Engine.ReadModValue() = 0 Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), vbInformation, Info(info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 11
                If BigConfig_Module.ReadModValue() = 0 Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), vbInformation, Info(info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 14
                If BigConfig_Sensor.ReadModValue = 0 Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), vbInformation, Info(info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 17
                If BigConfig_Input.ReadModValue = 0 Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), vbInformation, Info(info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 20
                If BigConfig_Output.ReadModValue = 0 Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), vbInformation, Info(info_Text.提示))
                    Exit Sub
                End If

                If Vnum > 20 Then
                    ProgressBar.Value = 25
                    If BigConfig_Maintenance.ReadModValue = 0 Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(info_Text.写入数据失败), vbInformation, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If
                If Vnum >= 35 Then
                    ProgressBar.Value = 27
                    If BigConfig_Compressor.ReadModValue = 0 Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(info_Text.写入数据失败), vbInformation, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If

                ProgressBar.Value = 30
                If BigConfig_Maintain.ReadModValue = 0 Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), vbInformation, Info(info_Text.提示))
                    Exit Sub
                End If

                ' Writes follow the same block order and the same version gates as the reads. The
                ' first argument rises from 30 for Timer to 66 for Maintain, and the picture write
                ' gets 70 and 100.
                If BigConfig_Timer.WriteConfig(30, 5) = 0 Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), vbInformation, Info(info_Text.提示))
                    Exit Sub
                End If

                If BigConfig_Engine.WriteConfig(35, 6) = 0 Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), vbInformation, Info(info_Text.提示))
                    Exit Sub
                End If
                If BigConfig_Module.WriteConfig(41, 5) = 0 Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), vbInformation, Info(info_Text.提示))
                    Exit Sub
                End If

                If BigConfig_Sensor.WriteConfig(46, 8) = 0 Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), vbInformation, Info(info_Text.提示))
                    Exit Sub
                End If

                If BigConfig_Input.WriteConfig(54, 5) = 0 Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), vbInformation, Info(info_Text.提示))
                    Exit Sub
                End If
                If BigConfig_Output.WriteConfig(59, 5) = 0 Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), vbInformation, Info(info_Text.提示))
                    Exit Sub
                End If


                If Vnum > 20 Then
                    If BigConfig_Maintenance.WriteConfig(60, 4) = 0 Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(info_Text.写入数据失败), vbInformation, Info(info_Text.提示))
                        Exit Sub
                    End If

                End If
                If Vnum >= 35 Then
                    If BigConfig_Compressor.WriteConfig(64, 2) = 0 Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(info_Text.写入数据失败), vbInformation, Info(info_Text.提示))
                        Exit Sub
                    End If

                End If

                If BigConfig_Maintain.WriteConfig(66, 4) = 0 Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    BtnCancel.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), vbInformation, Info(info_Text.提示))
                    Exit Sub
                End If


                If ComCmd.WritePicture Then
                    ' The picture flag is cleared before the write, so a failed picture write is
                    ' not retried by a later write request.
                    ComCmd.WritePicture = False
                    If WritePicture(70, 100) = False Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        BtnCancel.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(info_Text.写入数据失败), vbInformation, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If

                ' Reached only when every block, and any requested picture, has been written.
                ComCmd.WConfig = False
                ProgressBar.Visible = False
                BtnCancel.Visible = False
                MsgBox(Info(info_Text.模块配置写入完成), vbInformation, Info(info_Text.提示))
            Case 7
                If ComCmd.ReadEventLog = False Then Exit Sub
                ' A failed read also stores 0, so the next call runs the reset. Success leaves
                ' WorkNum at 7, and the walk through the later cases continues.
                If ReadEventlog() = True Then
                    ProgressBar.Visible = False
                    ComCmd.ReadEventLog = False
                    MsgBox(Info(info_Text.读历史记录成功), vbInformation, ModName)
                Else
                    WorkNum = 0
                    ComCmd.ReadEventLog = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.读历史记录失败), vbInformation, ModName)
                End If
            Case 8
                If ComCmd.ClrEventLog = False Then Exit Sub
                Dim ReturnNum As ReadPWResult
                ' Uses the same password check as the configuration write.
                ReturnNum = ReadModulePassword()
                Select Case ReturnNum
                    Case ReadPWResult.通讯失败
                        ComCmd.ClrEventLog = False
                        MsgBox(Info(info_Text.清除历史记录失败), vbInformation, Info(info_Text.提示))
                        Exit Sub
                    Case ReadPWResult.密码错误
                        ComCmd.ClrEventLog = False
                        ProgressBar.Visible = False
                        Exit Sub
                End Select

                ' A failed clear is only reported; unlike most failures, it does not send control
                ' to the reset. ClrEventLog ends up cleared on every path.
                If ClearEvent() = False Then

                    MsgBox(Info(info_Text.清除历史记录失败), vbInformation, Info(info_Text.提示))
                    ComCmd.ClrEventLog = False

                Else
                    MsgBox(Info(info_Text.清除历史记录成功), vbInformation, Info(info_Text.提示))

                End If
                ComCmd.ClrEventLog = False
            Case 9 'write JiZu ...
                If ComCmd.WriteJZData = 0 Then Exit Sub
                ' WriteModemFlag selects the _YM password check and also turns on the result
                ' messages. Plain writes finish without any message.
                If WriteModemFlag = False Then
                    Select Case ReadModulePassword()
                        Case ReadPWResult.通讯失败
                            ComCmd.WriteJZData = 0
                            MsgBox(Info(info_Text.写入数据失败), vbInformation, Info(info_Text.提示))
                            Exit Sub
                        Case ReadPWResult.密码错误
                            ComCmd.WriteJZData = 0
                            ProgressBar.Visible = False
                            Exit Sub
                    End Select
                Else
                    Select Case ReadModulePassword_YM()
                        Case ReadPWResult.通讯失败
                            ComCmd.WriteJZData = 0
                            MsgBox(Info(info_Text.写入数据失败), vbInformation, Info(info_Text.提示))
                            Exit Sub
                        Case ReadPWResult.密码错误
                            ComCmd.WriteJZData = 0
                            ProgressBar.Visible = False
                            Exit Sub
                    End Select
                End If

                Dim i As Integer
                ' Words equal to &HFFFF are skipped unless JZFFFFEnable is set, which leaves those
                ' registers unchanged. Each target register is the low 16 bits of WriteJZData plus
                ' the buffer index: WriteJZData = 300 with a 3-word buffer writes registers 300,
                ' 301 and 302 using request code 6, sent to station 0 rather than ModAddr.
                For i = 0 To JZDataBuf.Length - 1
                    If (JZDataBuf(i) = &HFFFF) And (JZFFFFEnable = 0) Then
                        Continue For
                    End If
                    If ReadWriteData(0, 6, (ComCmd.WriteJZData And &HFFFF) + i, JZDataBuf(i), 0) = 0 Then
                        WorkNum = 0
                        ComCmd.WriteJZData = 0
                        ' WriteModemFlag is cleared here, so the completion message below is not
                        ' shown after a failure.
                        If WriteModemFlag Then
                            WriteModemFlag = False
                            MsgBox(Info(info_Text.写入数据失败), vbInformation, Info(info_Text.提示))
                        End If
                        Exit For
                    End If
                Next
                If WriteModemFlag Then
                    MsgBox(Info(info_Text.模块配置写入完成), vbInformation, Info(info_Text.提示))
                End If
                ' All three values are cleared whatever the outcome. JZFFFFEnable therefore
                ' applies to one write only, and the override at the top stops firing.
                JZFFFFEnable = False
                ComCmd.WriteJZData = 0
                WriteModemFlag = False
            Case 10 '清楚字库
                ' The font flash is cleared before the characters are written. Case 11 waits while
                ' this flag is still set.
                If ComCmd.WriteClearFlash = False Then Exit Sub
                ClrFlashZK()
                ComCmd.WriteClearFlash = False
            Case 11 'writeChinese
                If ComCmd.WriteChars = False Then Exit Sub
                If ComCmd.WriteClearFlash Then Exit Sub
                WriteFlashZK()
                ' On failure WriteChars is left set, but storing 0 runs the reset, which clears
                ' it.
                If ZK.WriteChineseFail Then
                    ZK.WriteChineseFail = False
                    ZK.WriteZiKuFlag = False
                    WorkNum = 0
                    Exit Sub
                Else
                    ' On success the string write is queued for Case 12, which the next call
                    ' reaches.
                    WriteUcode()
                    ComCmd.WriteChars = False

                    ComCmd.WriteLangString = True

                    ZK.WriteZiKuFlag = False
                End If
            Case 12
                ' Waits until both font steps have finished, so the strings are written last.
                If ComCmd.WriteClearFlash Then Exit Sub
                If ComCmd.WriteChars Then Exit Sub
                If ComCmd.WriteLangString = False Then Exit Sub
                WriteFlashString()
                ComCmd.WriteLangString = False
            Case 13
                ' ReadUcode is cleared before reading, so a failure is not retried here. The reset
                ' that a failure triggers re-arms it.
                If (ComCmd.ReadUcode = False) And (ComCmd.ClearLabelStrWord = False) Then Exit Sub
                ComCmd.ReadUcode = False
                If ComCmd.ClearLabelStrWord Then
                    debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "读扩展UCODE  清除用户Unicode计数", False)
                    ' Sends request code 10 with a string of zeros at register 20002, which lies
                    ' inside the four count registers read next.
                    ReadWriteZiKu(0, 10, 20002, 12, "000000000000")
                End If
                ComCmd.ClearLabelStrWord = False
                ' Registers 20000 to 20003 hold the four group counts, in the order they are
                ' stored below.
                If ReadWriteData(ModAddr, 3, 20000, 4, 0) = 0 Then
                    WorkNum = 0
                    Exit Sub
                Else
                    ' A first count above 1000 is rejected: WStrWordUcodeFlag is set and nothing
                    ' is decoded.
                    If (InData(0) > 1000) Then
                        ZK.WStrWordUcodeFlag = True
                        Exit Sub
                    Else
                        ZK.ZK_Num_HZ = InData(0)

                        ZK.ZK_Num_OHZ = InData(1)

                        ZK.ZK_Num_OASC = InData(2)
                        ZK.ZK_Num_Label = InData(3)
                        ' All groups follow one another from register 20004, so each loop offsets
                        ' its index by the counts before it. Example: counts 2, 1, 0 and 3 read 6
                        ' registers, and the label words are InData(3) to InData(5).
                        If ReadWriteData(ModAddr, 3, 20004, ZK.ZK_Num_HZ + ZK.ZK_Num_OHZ + ZK.ZK_Num_OASC + ZK.ZK_Num_Label, 0) = 0 Then
                            WorkNum = 0
                            Exit Sub
                        Else
                            ZK.StrWord = ""
                            ZK.StrWordUcode = ""

                            ZK.OtherStrWord = ""
                            ZK.OtherStrWordUcode = ""

                            ZK.OtherStrAsc = ""
                            ZK.OtherStrAscUcode = ""

                            ZK.LabelStrWord = ""
                            ZK.LabelStrWordUcode = ""
                            Dim i As Integer
                            Dim HexStr As String
                            For i = 0 To ZK.ZK_Num_HZ - 1
                                ' Adding 65536 forces a five-digit hex string whose leading 1 is
                                ' dropped by Mid, which leaves four zero-padded digits. For
                                ' example, 65 becomes &H10041, then "10041", then "0041", and ChrW
                                ' gives "A".
                                HexStr = Mid(Hex(InData(i) + 65536), 2, 4)
                                ZK.StrWordUcode += HexStr
                                ZK.StrWord += ChrW(CInt("&h" & HexStr))
                            Next i

                            For i = 0 To ZK.ZK_Num_OHZ - 1
                                HexStr = Mid(Hex(InData(i + ZK.ZK_Num_HZ) + 65536), 2, 4)
                                ZK.OtherStrWordUcode += HexStr
                                ZK.OtherStrWord += ChrW(CInt("&h" & HexStr))
                            Next i

                            For i = 0 To ZK.ZK_Num_OASC - 1
                                HexStr = Mid(Hex(InData(i + ZK.ZK_Num_HZ + ZK.ZK_Num_OHZ) + 65536), 2, 4)
                                ZK.OtherStrAscUcode += HexStr
                                ZK.OtherStrAsc += ChrW(CInt("&h" & HexStr))
                            Next i

                            For i = 0 To ZK.ZK_Num_Label - 1
                                HexStr = Mid(Hex(InData(i + ZK.ZK_Num_HZ + ZK.ZK_Num_OHZ + ZK.ZK_Num_OASC) + 65536), 2, 4)
                                ZK.LabelStrWordUcode += HexStr
                                ZK.LabelStrWord += ChrW(CInt("&h" & HexStr))
                            Next i


                            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "StrWord读扩展UCODE: " & ZK.StrWord.Length & vbTab & ZK.StrWord, False)
                            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "OtherStrWord读扩展UCODE: " & ZK.OtherStrWord.Length & vbTab & ZK.OtherStrWord, False)
                            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "OtherStrAsc读扩展UCODE: " & ZK.OtherStrAsc.Length & vbTab & ZK.OtherStrAsc, False)
                            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "LabelStrWord读扩展UCODE: " & ZK.LabelStrWord.Length & vbTab & ZK.LabelStrWord, False)
                            ComCmd.ReadUcode = False
                        End If
                    End If
                End If
            Case Else
                ' Reached once the walk passes Case 13. Storing 1 sends the next call to the poll.
                WorkNum = 1
        End Select
    End Sub

    ''' <summary>
    ''' Called on read and write failures and after the Module block has been read. It clears
    ''' IFWriteContrPassword and sets ConfigList(3) of the Module block back to its InitValue.
    ''' </summary>
    Public Sub RestoreInitPassword()
        '回复密码长度后都要读密码
        IFWriteContrPassword = False
        BigConfig_Module.ConfigList(3).IndataValue = BigConfig_Module.ConfigList(3).InitValue
    End Sub

End Module
