' Refreshes the generator status form from the controller data held in the shared arrays
' RealTimeData, which holds numeric words, and BitData, which holds flag words, each time Timer1
' fires. The BigConfig_* lists decide which groups are shown and how rows are captioned, and
' Monitor_string supplies user captions after Get_Monitor_string runs. Helper routines such as
' ReadConfigSensor, GetInputString, DigitalDisplayN, LedDisplayN1 and RemoteOutput draw single
' rows, and the tick ends by rebuilding the shutdown, warning and indication alarm lists. The
' timer is stopped while a tick runs and restarted in Finally, so a refresh is not re-entered and
' an exception only cuts the current pass short.
Imports ACC4100.Define_ACC4100
Imports NorleNix
Imports NorleNix.Common

Imports ACC4100.Common_ACC4100
Imports ACC4100.ParaSet_ACC4100

Partial Public Class Frm_GensState
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One full refresh pass: it reads everything from the shared arrays, so it shows whatever the
    ''' communication code last stored there and sends nothing itself apart from setting
    ''' ComCmd.ReadMonitorData.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is switched off before any work, so a slow pass cannot be re-entered; the
        ' Finally block switches it back on on every exit path, including the Exit Sub on a
        ' communication error.
        Timer1.Enabled = False
        Dim i, j As UShort
        Dim m As Byte
        ' These locals start at zero on every tick; the three Byte counters are both the next free
        ' slot in Alarms1, Alarms4 and Alarms5 and the counts shown in the alarm titles.
        Dim NumAllShutDown, NumAllWarning, NumIndicate As Byte
        ' ReadMonitorData is recomputed on every tick from ComCmd.WConfig: it is False while
        ' WConfig is set and True otherwise, so clearing WConfig restores monitor reads by the
        ' next tick.
        If ComCmd.WConfig Then
            ComCmd.ReadMonitorData = False
        Else
            ComCmd.ReadMonitorData = True
        End If
        ' Capacity is taken from sensor configuration entry 366 before the error check, so it is
        ' refreshed even on ticks that bail out below.
        Capacity = BigConfig_Sensor.ConfigList(366).ModValue
        Try
            ' On a data or link error, InitView resets the display and both panels are disabled
            ' before leaving; Exit Sub still runs Finally, so the timer keeps going and the form
            ' fills again on the first tick without an error. Only Panel2 is re-enabled here;
            ' GroupBox3 is re-enabled further down, and only when an engine is configured.
            If ComData_Err Or Com_Err Then
                InitView()
                GroupBox3.Enabled = False
                Panel2.Enabled = False
                Exit Sub
            Else
                Panel2.Enabled = True
            End If

            '********************************************************************************************************
            ' '监控数据显示
            '********************************************************************************************************
            Get_Monitor_string()

            '********************************************************************************************************
            ' '实时数据显示
            '********************************************************************************************************
            '1转速
            If RealTimeData(2) = 32767 Then
                ' Every reading on this form uses the same two reserved values: 32767 is shown as
                ' ++++ and 32766 as ####, and anything else is printed as a number with its unit.
                LblV_11.Text = "++++ r/min "
            Else
                If RealTimeData(2) = 32766 Then
                    LblV_11.Text = "#### r/min "
                Else
                    LblV_11.Text = RealTimeData(2) & " r/min "
                End If
            End If

            '2充电机电压或电瓶电压
            If RealTimeData(4) = 32767 Then
                LblV_12.Text = "++++ V"
            Else
                If RealTimeData(4) = 32766 Then
                    LblV_12.Text = "#### V"
                Else
                    ' The word is in tenths of a volt, so a raw 245 becomes 24.5 under the ###0.0
                    ' pattern, and a raw 5 becomes 0.5.
                    LblV_12.Text = Format(RealTimeData(4) / 10, "###0.0") & " V "
                End If
            End If

            '3蓄电池电压U2
            If RealTimeData(3) = 32767 Then
                LblV_13.Text = "++++ V"
            Else
                If RealTimeData(3) = 32766 Then
                    LblV_13.Text = "#### V"
                Else
                    LblV_13.Text = Format(RealTimeData(3) / 10, "###0.0") & " V"
                End If
            End If

            ' With engine configuration entry 0 at zero, the engine data group is cleared and
            ' disabled; it stays visible unless RealTimeData(65) holds 4000, in which case it is
            ' hidden.
            If BigConfig_Engine.ConfigList(0).ModValue = 0 Then
                If RealTimeData(65) = 4000 Then '无此配置界面隐藏
                    GroupBox3.Visible = False
                Else
                    GroupBox3.Visible = True
                End If
                GroupBox3.Enabled = False
                ' Only labels whose names start with LblV are blanked, so the LblC captions keep
                ' their text; because the loop variable is typed as Label, each child of GroupBox3
                ' must be a Label or the cast throws and ends the pass.
                For Each lbls As Windows.Forms.Label In GroupBox3.Controls '数据界面清空
                    If lbls.Name.StartsWith("LblV") Then
                        lbls.Text = "- - -"
                    End If
                Next
            Else
                '4机油压力
                GroupBox3.Enabled = True
                If RealTimeData(31) = 32767 Then
                    LblV_31.Text = "++++kPa"
                Else
                    If RealTimeData(31) = 32766 Then
                        LblV_31.Text = "####kPa"
                    Else
                        LblV_31.Text = RealTimeData(31) & "kPa"
                    End If
                End If

                '冷却液温度32
                If RealTimeData(32) = 32767 Then
                    LblV_32.Text = "++++°C,++++°F"
                Else
                    If RealTimeData(32) = 32766 Then
                        LblV_32.Text = "####°C,####°F"
                    Else
                        ' The °C figure comes from Cint16 of the word, and °F is 32 + °C × 1.8
                        ' with no decimals: a result of 25 gives 25°C and 32 + 45 = 77°F.
                        LblV_32.Text = Cint16(RealTimeData(32)) & "°C," & Format(32 + Cint16(RealTimeData(32)) * 1.8, "###") & "°F"
                    End If
                End If

                '5环境温度33
                If RealTimeData(33) = 32767 Then
                    LblV_33.Text = "++++°C,++++°F"
                Else
                    If RealTimeData(33) = 32766 Then
                        LblV_33.Text = "####°C,####°F"
                    Else
                        LblV_33.Text = Cint16(RealTimeData(33)) & "°C," & Format(32 + Cint16(RealTimeData(33)) * 1.8, "###") & "°F"
                    End If
                End If

                '6进气温度34
                If RealTimeData(34) = 32767 Then
                    LblV_34.Text = "++++°C,++++°F"
                Else
                    If RealTimeData(34) = 32766 Then
                        LblV_34.Text = "####°C,####°F"
                    Else
                        LblV_34.Text = Cint16(RealTimeData(34)) & "°C," & Format(32 + Cint16(RealTimeData(34)) * 1.8, "###") & "°F"
                    End If
                End If

                '7排气温度in- 36
                If RealTimeData(36) = 32767 Then
                    LblV_35.Text = "++++°C,++++°F"
                Else
                    If RealTimeData(36) = 32766 Then
                        LblV_35.Text = "####°C,####°F"
                    Else
                        LblV_35.Text = Cint16(RealTimeData(36)) & "°C," & Format(32 + Cint16(RealTimeData(36)) * 1.8, "###") & "°F"
                    End If
                End If

                '8燃油压力 35
                If RealTimeData(35) = 32767 Then
                    LblV_36.Text = "++++kPa"
                Else
                    If RealTimeData(35) = 32766 Then
                        LblV_36.Text = "####kPa"
                    Else
                        LblV_36.Text = RealTimeData(35) & "kPa"
                    End If
                End If

                ';9燃料液位 30 100-0
                If RealTimeData(30) = 32767 Then
                    LblV_37.Text = "++++%"
                Else
                    If RealTimeData(30) = 32766 Then
                        LblV_37.Text = "####%"
                    Else
                        LblV_37.Text = RealTimeData(30) & "%"
                    End If
                End If

                '10机油预热
                If RealTimeData(29) = 32767 Then
                    LblV_38.Text = "++++kPa"
                Else
                    If RealTimeData(29) = 32766 Then
                        LblV_38.Text = "####kPa"
                    Else
                        LblV_38.Text = RealTimeData(29) & "kPa"
                    End If
                End If

                If RealTimeData(37) = 32767 Then
                    LblV_39.Text = "++++ L/h"
                Else
                    If RealTimeData(37) = 32766 Then
                        LblV_39.Text = "#### L/h"
                    Else
                        ' Fuel rate is kept in tenths of a litre per hour: a raw 123 gives 12.3
                        ' L/h.
                        LblV_39.Text = Format(RealTimeData(37) / 10, "#######0.0") & " L/h"
                    End If
                End If

                '累计耗油
                If (CInt(RealTimeData(39)) << 16) + RealTimeData(38) = 2147483647 Then
                    ' The total is two 16-bit words joined as (word 39 << 16) + word 38, with CInt
                    ' widening before the shift: high word 1 and low word 500 give 65536 + 500 =
                    ' 66036 L. Here the reserved values are the Int32 numbers 2147483647 and
                    ' 2147483646, not 32767 and 32766.
                    LblV_310.Text = "++++ L"
                Else

                    If (CInt(RealTimeData(39)) << 16) + RealTimeData(38) = 2147483646 Then
                        LblV_310.Text = "#### L"
                    Else
                        LblV_310.Text = (CInt(RealTimeData(39)) << 16) + RealTimeData(38) & " L"
                    End If
                End If

                '当前市电最大不平衡电流百分比
                If RealTimeData(42) = 32767 Then
                    LblV_311.Text = "++++ %"
                Else
                    If RealTimeData(42) = 32766 Then
                        LblV_311.Text = "#### %"
                    Else
                        LblV_311.Text = Cint16(RealTimeData(42)) & " %"
                    End If
                End If

                '净功率%
                If RealTimeData(43) = 32767 Then
                    LblV_312.Text = "++++ %"
                Else
                    If RealTimeData(43) = 32766 Then
                        LblV_312.Text = "#### %"
                    Else
                        LblV_312.Text = Cint16(RealTimeData(43)) & " %"
                    End If
                End If

                '排气颗粒处理系统动作
                If RealTimeData(44) = 32766 Then
                    LblV_313.Text = "- - -"
                Else
                    ' Only the two low bits of word 44 are read: 1 gives Yes, 0 gives No, and 2 or
                    ' 3 give dashes. The word 32766 is tested first, and 32767 is not tested, but
                    ' its low bits are 3, so it also shows dashes.
                    If (RealTimeData(44) And &H3) = &H1 Then
                        LblV_313.Text = "Yes"
                    Else
                        If (RealTimeData(44) And &H3) = &H0 Then
                            LblV_313.Text = "No"
                        Else
                            LblV_313.Text = "- - -"
                        End If
                    End If
                End If

                '尿素油位
                If RealTimeData(45) = 32767 Then
                    LblV_314.Text = "++++ %"
                Else
                    If RealTimeData(45) = 32766 Then
                        LblV_314.Text = "#### %"
                    Else
                        LblV_314.Text = Cint16(RealTimeData(45)) & " %"
                    End If
                End If
            End If

            '显示传感器
            If BigConfig_Engine.ConfigList(0).ModValue = 0 Then
                ' The two fixed sensor rows are shown only when an engine is configured, which is
                ' the reverse of how GroupBox3 is treated above.
                PanelLblC_20.Visible = False
                PanelLblC_21.Visible = False
            Else
                PanelLblC_20.Visible = True
                PanelLblC_21.Visible = True
            End If
            '显示传感器
            If BigConfig_Sensor.ConfigList(1).ModValue = 0 Then '冷却液温度
                ' If sensor configuration entry 1 is zero, the coolant row is greyed out and shows
                ' ++++ no matter what word 10 holds.
                LblC_20.Enabled = False
                LblV_20.Enabled = False
                LblV_20.Text = "++++°C,++++°F"
            Else
                If RealTimeData(10) = 32767 Then
                    LblV_20.Text = "++++°C,++++°F"
                Else
                    If RealTimeData(10) = 32766 Then
                        LblV_20.Text = "####°C,####°F"
                    Else
                        LblV_20.Text = Cint16(RealTimeData(10)) & "°C," & Format(32 + Cint16(RealTimeData(10)) * 1.8, "###") & "°F"
                    End If
                End If
                LblC_20.Enabled = True
                LblV_20.Enabled = True
            End If
            If BigConfig_Sensor.ConfigList(53).ModValue = 0 Then '机油压力
                LblC_21.Enabled = False
                LblV_21.Enabled = False
                LblV_21.Text = "++++kPa,++++bar,++++psi"
            Else
                If RealTimeData(12) = 32767 Then
                    LblV_21.Text = "++++kPa,++++bar,++++psi"
                Else
                    If RealTimeData(12) = 32766 Then
                        LblV_21.Text = "####kPa,####bar,####psi"
                    Else
                        ' Pressure arrives in kPa and is shown three ways: bar is kPa / 100 and
                        ' psi is kPa × 0.145, so 300 kPa reads 300kPa, 3.00bar, 43.50psi.
                        LblV_21.Text = RealTimeData(12) & "kPa," & Format(RealTimeData(12) / 100, "0.00") & "bar," & Format(RealTimeData(12) * 0.145, "0.00") & "psi"
                    End If
                End If
                LblC_21.Enabled = True
                LblV_21.Enabled = True
            End If

            '自定义4
            Call ReadConfigSensor(Mod_Enum_ACC4100.Config_Sensor.传感器3类型, Mod_Enum_ACC4100.Config_Sensor.传感器3曲线类型, Mod_Enum_ACC4100.Config_Sensor.传感器3显示单位, Mod_Enum_ACC4100.JianKong.传感器3数值, LblC_22, LblV_22, 1)
            '自定义5
            Call ReadConfigSensor(Mod_Enum_ACC4100.Config_Sensor.传感器4类型, Mod_Enum_ACC4100.Config_Sensor.传感器4曲线类型, Mod_Enum_ACC4100.Config_Sensor.传感器4显示单位, Mod_Enum_ACC4100.JianKong.传感器4数值, LblC_23, LblV_23, 0)
            '自定义6
            If BigConfig_Engine.ConfigList(0).ModValue = 0 And BigConfig_Sensor.ConfigList(360).ModValue = 1 And _
                BigConfig_Sensor.ConfigList(184).ModValue = 1 And Not (BigConfig_Sensor.ConfigList(185).ModValue = 0) Then
                ' The caption for the fifth sensor is picked by the first rule that matches. It
                ' mirrors the coolant caption when there is no engine, entry 360 is 1 and type
                ' entry 184 is 1. It mirrors the oil caption when there is no engine, entry 367 is
                ' 1 and entry 184 is 2. It shows the exhaust temperature text when entry 370 is 1
                ' and entry 184 is 3. Every rule also needs entry 185 to be non-zero.
                LblC_24.Text = LblC_20.Text
            ElseIf BigConfig_Engine.ConfigList(0).ModValue = 0 And BigConfig_Sensor.ConfigList(367).ModValue = 1 And _
                BigConfig_Sensor.ConfigList(184).ModValue = 2 And Not (BigConfig_Sensor.ConfigList(185).ModValue = 0) Then
                LblC_24.Text = LblC_21.Text
            ElseIf BigConfig_Sensor.ConfigList(370).ModValue = 1 And BigConfig_Sensor.ConfigList(184).ModValue = 3 And _
                Not (BigConfig_Sensor.ConfigList(185).ModValue = 0) Then
                LblC_24.Text = Info(ParaSet_ACC4100.info_Text.排气温度)
            Else
                ' Trim makes a caption of spaces only count as blank, so the built-in
                ' ConfigSensorStr(0) is used whenever no usable custom caption was read.
                If Trim(Monitor_string.传感器5字符串) = "" Then
                    LblC_24.Text = ConfigSensorStr(0)
                Else
                    LblC_24.Text = Monitor_string.传感器5字符串
                End If
            End If
            ' The caption is written before ReadConfigSensor runs, and that routine is handed the
            ' same caption and value labels.
            Call ReadConfigSensor(Mod_Enum_ACC4100.Config_Sensor.传感器5类型, Mod_Enum_ACC4100.Config_Sensor.传感器5曲线类型, Mod_Enum_ACC4100.Config_Sensor.传感器5显示单位, Mod_Enum_ACC4100.JianKong.传感器5数值, LblC_24, LblV_24, 0)

            '自定义7 
            If BigConfig_Engine.ConfigList(0).ModValue = 0 And BigConfig_Sensor.ConfigList(360).ModValue = 2 And _
                BigConfig_Sensor.ConfigList(228).ModValue = 1 And Not (BigConfig_Sensor.ConfigList(229).ModValue = 0) Then
                ' The sixth to eighth sensors repeat the fifth sensor's rules with type and flag
                ' entries 44 apart (228/229, 272/273, 316/317), and with slot numbers 2, 3 and 4
                ' compared against entries 360, 367 and 370.
                LblC_25.Text = LblC_20.Text
            ElseIf BigConfig_Engine.ConfigList(0).ModValue = 0 And BigConfig_Sensor.ConfigList(367).ModValue = 2 And _
                BigConfig_Sensor.ConfigList(228).ModValue = 2 And Not (BigConfig_Sensor.ConfigList(229).ModValue = 0) Then
                LblC_25.Text = LblC_21.Text
            ElseIf BigConfig_Sensor.ConfigList(370).ModValue = 2 And BigConfig_Sensor.ConfigList(228).ModValue = 3 And _
                Not (BigConfig_Sensor.ConfigList(229).ModValue = 0) Then
                LblC_25.Text = Info(ParaSet_ACC4100.info_Text.排气温度)
            Else
                If Trim(Monitor_string.传感器6字符串) = "" Then
                    ' The fallback caption index follows the sensor: sensor 6 uses
                    ' ConfigSensorStr(1), sensor 7 uses 2 and sensor 8 uses 3.
                    LblC_25.Text = ConfigSensorStr(1)
                Else
                    LblC_25.Text = Monitor_string.传感器6字符串
                End If
            End If
            Call ReadConfigSensor(Mod_Enum_ACC4100.Config_Sensor.传感器6类型, Mod_Enum_ACC4100.Config_Sensor.传感器6曲线类型, Mod_Enum_ACC4100.Config_Sensor.传感器6显示单位, Mod_Enum_ACC4100.JianKong.传感器6数值, LblC_25, LblV_25, 0)

            '自定义8
            If BigConfig_Engine.ConfigList(0).ModValue = 0 And BigConfig_Sensor.ConfigList(360).ModValue = 3 And _
                 BigConfig_Sensor.ConfigList(272).ModValue = 1 And Not (BigConfig_Sensor.ConfigList(273).ModValue = 0) Then
                LblC_26.Text = LblC_20.Text
            ElseIf BigConfig_Engine.ConfigList(0).ModValue = 0 And BigConfig_Sensor.ConfigList(367).ModValue = 3 And _
                BigConfig_Sensor.ConfigList(272).ModValue = 2 And Not (BigConfig_Sensor.ConfigList(273).ModValue = 0) Then
                LblC_26.Text = LblC_21.Text
            ElseIf BigConfig_Sensor.ConfigList(370).ModValue = 3 And BigConfig_Sensor.ConfigList(272).ModValue = 3 And _
                Not (BigConfig_Sensor.ConfigList(273).ModValue = 0) Then
                LblC_26.Text = Info(ParaSet_ACC4100.info_Text.排气温度)
            Else
                If Trim(Monitor_string.传感器7字符串) = "" Then
                    LblC_26.Text = ConfigSensorStr(2)
                Else
                    LblC_26.Text = Monitor_string.传感器7字符串
                End If
            End If
            Call ReadConfigSensor(Mod_Enum_ACC4100.Config_Sensor.传感器7类型, Mod_Enum_ACC4100.Config_Sensor.传感器7曲线类型, Mod_Enum_ACC4100.Config_Sensor.传感器7显示单位, Mod_Enum_ACC4100.JianKong.传感器7数值, LblC_26, LblV_26, 0)

            '自定义9
            If BigConfig_Engine.ConfigList(0).ModValue = 0 And BigConfig_Sensor.ConfigList(360).ModValue = 4 And _
                BigConfig_Sensor.ConfigList(316).ModValue = 1 And Not (BigConfig_Sensor.ConfigList(317).ModValue = 0) Then
                LblC_27.Text = LblC_20.Text
            ElseIf BigConfig_Engine.ConfigList(0).ModValue = 0 And BigConfig_Sensor.ConfigList(367).ModValue = 4 And _
                BigConfig_Sensor.ConfigList(316).ModValue = 2 And Not (BigConfig_Sensor.ConfigList(317).ModValue = 0) Then
                LblC_27.Text = LblC_21.Text
            ElseIf BigConfig_Sensor.ConfigList(370).ModValue = 4 And BigConfig_Sensor.ConfigList(316).ModValue = 3 And _
                Not (BigConfig_Sensor.ConfigList(317).ModValue = 0) Then
                LblC_27.Text = Info(ParaSet_ACC4100.info_Text.排气温度)
            Else
                If Trim(Monitor_string.传感器8字符串) = "" Then
                    LblC_27.Text = ConfigSensorStr(3)
                Else
                    LblC_27.Text = Monitor_string.传感器8字符串
                End If
            End If
            Call ReadConfigSensor(Mod_Enum_ACC4100.Config_Sensor.传感器8类型, Mod_Enum_ACC4100.Config_Sensor.传感器8曲线类型, Mod_Enum_ACC4100.Config_Sensor.传感器8显示单位, Mod_Enum_ACC4100.JianKong.传感器8数值, LblC_27, LblV_27, 0)

            '开关量输入口1~5
            LblC_41.Text = GetInputString(Mod_Enum_ACC4100.Config_Input.开关量输入口1设置, Monitor_string.开关量输入口1显示字符串, 1)
            ' Each input caption comes from GetInputString, which takes the port's configuration
            ' entry, the user caption from Monitor_string and the one-based port number.
            LblC_42.Text = GetInputString(Mod_Enum_ACC4100.Config_Input.开关量输入口2设置, Monitor_string.开关量输入口2显示字符串, 2)
            LblC_43.Text = GetInputString(Mod_Enum_ACC4100.Config_Input.开关量输入口3设置, Monitor_string.开关量输入口3显示字符串, 3)
            LblC_44.Text = GetInputString(Mod_Enum_ACC4100.Config_Input.开关量输入口4设置, Monitor_string.开关量输入口4显示字符串, 4)
            LblC_45.Text = GetInputString(Mod_Enum_ACC4100.Config_Input.开关量输入口5设置, Monitor_string.开关量输入口5显示字符串, 5)
            '开关量输入口1~14
            For m = 0 To CByte(Panel_Input.Controls.Count - 1)
                ' Child m of Panel_Input is paired with the bit whose position is found by parsing
                ' the enum name built from m + 1, so child 0 uses the name for input 1. The order
                ' of the Controls collection therefore decides the pairing, and every child needs
                ' a matching enum member, or Enum.Parse throws and the rest of the pass is
                ' skipped. CByte(Count - 1) also needs the panel to hold at least one control.
                DigitalDisplayN(Panel_Input.Controls.Item(m), BitData(35), CInt([Enum].Parse(GetType(Mod_Enum_ACC4100.JianKong35), "输入口" & (m + 1) & "状态")))
            Next

            '急停
            If BitDataN(BitData(35), 0) Then
                ' The emergency stop picture uses bit 0 of BitData(35), the same word that holds
                ' the input states.
                Pic_Stop.Image = My.Resources.急停_合
            Else
                Pic_Stop.Image = My.Resources.急停_断
            End If

            ' Output captions come from GetOutputString, which takes only the configuration entry
            ' and the one-based port number, with no user caption.
            LblC_81.Text = GetOutputString(Mod_Enum_ACC4100.Config_Output.开关量输出口1设置, 1)
            LblC_82.Text = GetOutputString(Mod_Enum_ACC4100.Config_Output.开关量输出口2设置, 2)
            LblC_83.Text = GetOutputString(Mod_Enum_ACC4100.Config_Output.开关量输出口3设置, 3)
            LblC_84.Text = GetOutputString(Mod_Enum_ACC4100.Config_Output.开关量输出口4设置, 4)
            LblC_85.Text = GetOutputString(Mod_Enum_ACC4100.Config_Output.开关量输出口5设置, 5)
            LblC_86.Text = GetOutputString(Mod_Enum_ACC4100.Config_Output.开关量输出口6设置, 6)
            For m = 0 To CByte(Panel_Output.Controls.Count - 1)
                ' Outputs follow the same name-to-bit lookup as the inputs, but against
                ' BitData(37) and the programmable-output enum names, so the same pairing and
                ' count rules apply to Panel_Output.
                LedDisplayN1(Panel_Output.Controls.Item(m), BitData(37), CInt([Enum].Parse(GetType(Mod_Enum_ACC4100.JianKong37), "可编程输出口" & (m + 1) & "状态")))
            Next
            ' The start indicator is driven by bit 1 of BitData(37).
            LedDisplayN1(Pic_Start, BitData(37), 1)
            '手起手停
            RemoteOutput(Mod_Enum_ACC4100.Config_Output.开关量输出口1设置, Btn_11, Btn_12)
            ' Each of the six outputs passes its configuration entry and a pair of buttons to
            ' RemoteOutput, one call per output.
            RemoteOutput(Mod_Enum_ACC4100.Config_Output.开关量输出口2设置, Btn_21, Btn_22)
            RemoteOutput(Mod_Enum_ACC4100.Config_Output.开关量输出口3设置, Btn_31, Btn_32)
            RemoteOutput(Mod_Enum_ACC4100.Config_Output.开关量输出口4设置, Btn_41, Btn_42)
            RemoteOutput(Mod_Enum_ACC4100.Config_Output.开关量输出口5设置, Btn_51, Btn_52)
            RemoteOutput(Mod_Enum_ACC4100.Config_Output.开关量输出口6设置, Btn_61, Btn_62)

            '******************* 内EEC功能*****************************************************
            If BitDataN(BitData(43), 6) Then
                ' Bit 6 of BitData(43) switches PictureBox7 between the red and grey LED images.
                PictureBox7.Image = My.Resources.Led_Q_red
            Else
                PictureBox7.Image = My.Resources.Led_Q_gray
            End If

            '发电机状态 
            If BitDataN(BitData(43), 8) Then '怠速运行标志
                ' The idle-running flag, bit 8 of BitData(43), takes priority over every other
                ' state text and always hides the countdown.
                If Common.Language = Common._Language.简体中文 Then
                    Me.LblV_111.Text = "怠速运行"
                ElseIf Common.Language = Common._Language.繁体中文 Then
                    Me.LblV_111.Text = "怠速運行"
                Else
                    Me.LblV_111.Text = "Idle Runing"
                End If
                LblC_112.Visible = False
                LblV_112.Visible = False
            Else
                ' In standby (state 0), the text is chosen by a fixed priority chain in which the
                ' first flag found set wins: manual preheat, high exhaust pressure, alarm-stop
                ' inhibit, override, instrument, idle, engine preheat, stop, manual, the three
                ' inhibits, the schedule window, and then auto. If none is set, the state table
                ' entry is used. The three language branches must keep this same order so that
                ' every language shows the same state.
                If RealTimeData(46) = 0 Then '待机
                    If Common.Language = Common._Language.简体中文 Then
                        If BitDataN(BitData(0), 14) Then
                            LblV_111.Text = "手动预热"
                        ElseIf BitDataN(BitData(44), 6) Then
                            LblV_111.Text = "排气压力高禁止开机"
                        ElseIf BitDataN(BitData(43), 9) Then
                            LblV_111.Text = "报警停机禁止"
                        ElseIf BigConfig_Module.ConfigList(8).ModValue = 1 Then '越控开启
                            ' Override is the one step taken from module configuration entry 8 and
                            ' not from a live flag, so it shows whenever that entry is 1 and no
                            ' earlier flag is set.
                            LblV_111.Text = "越控模式"
                        ElseIf BitDataN(BitData(43), 10) Then
                            LblV_111.Text = "仪表模式"
                        ElseIf BitDataN(BitData(43), 11) Then
                            LblV_111.Text = "怠速模式"
                        ElseIf BitDataN(BitData(44), 8) Then
                            LblV_111.Text = "发动机预热"
                        ElseIf BitDataN(BitData(0), 11) Then
                            LblV_111.Text = "停机模式"
                        ElseIf BitDataN(BitData(0), 10) Then
                            LblV_111.Text = "手动模式"
                        ElseIf BitDataN(BitData(43), 12) Then
                            LblV_111.Text = "自动停机禁止"
                        ElseIf BitDataN(BitData(43), 13) Then
                            LblV_111.Text = "自动开机禁止"
                        ElseIf BitDataN(BitData(43), 14) Then
                            LblV_111.Text = "定时开机禁止"
                        ElseIf BitDataN(BitData(43), 15) Then
                            LblV_111.Text = "在定时不开机时间内"
                        ElseIf BitDataN(BitData(0), 9) Then
                            LblV_111.Text = "自动模式"
                        Else
                            ' When no flag is set, the text for state 0 comes from the same
                            ' simplified Chinese table used for running states.
                            LblV_111.Text = GensState_C(RealTimeData(46))
                        End If
                    ElseIf Common.Language = Common._Language.繁体中文 Then
                        ' The Traditional Chinese chain mirrors the simplified Chinese one step
                        ' for step, with GensState_TW as its fallback.
                        If BitDataN(BitData(0), 14) Then
                            LblV_111.Text = "手動預熱"
                        ElseIf BitDataN(BitData(44), 6) Then
                            LblV_111.Text = "排氣壓力高禁止開機"
                        ElseIf BitDataN(BitData(43), 9) Then
                            LblV_111.Text = "報警停機禁止"
                        ElseIf BigConfig_Module.ConfigList(8).ModValue = 1 Then '越控开启
                            LblV_111.Text = "越控模式"
                        ElseIf BitDataN(BitData(43), 10) Then
                            LblV_111.Text = "儀錶模式"
                        ElseIf BitDataN(BitData(43), 11) Then
                            LblV_111.Text = "怠速模式"
                        ElseIf BitDataN(BitData(44), 8) Then
                            LblV_111.Text = "發動機預熱"
                        ElseIf BitDataN(BitData(0), 11) Then
                            LblV_111.Text = "停機模式"
                        ElseIf BitDataN(BitData(0), 10) Then
                            LblV_111.Text = "手動模式"
                        ElseIf BitDataN(BitData(43), 12) Then
                            LblV_111.Text = "自動停機禁止"
                        ElseIf BitDataN(BitData(43), 13) Then
                            LblV_111.Text = "自動開機禁止"
                        ElseIf BitDataN(BitData(43), 14) Then
                            LblV_111.Text = "定時開機禁止"
                        ElseIf BitDataN(BitData(43), 15) Then
                            LblV_111.Text = "在定時不開機時間內"
                        ElseIf BitDataN(BitData(0), 9) Then
                            LblV_111.Text = "自動模式"
                        Else
                            LblV_111.Text = GensState_TW(RealTimeData(46))
                        End If
                    Else
                        ' The English chain follows the same order as the two chains above and
                        ' falls back to GensState_E.
                        If BitDataN(BitData(0), 14) Then
                            LblV_111.Text = "Manual Preheat"
                        ElseIf BitDataN(BitData(44), 6) Then
                            LblV_111.Text = "High Press Inhibit Start"
                        ElseIf BitDataN(BitData(43), 9) Then
                            LblV_111.Text = "Alarm Stop Inhibit"
                        ElseIf BigConfig_Module.ConfigList(8).ModValue = 1 Then '越控开启
                            LblV_111.Text = "Override Mode"
                        ElseIf BitDataN(BitData(43), 10) Then
                            LblV_111.Text = "Instrument Mode"
                        ElseIf BitDataN(BitData(43), 11) Then
                            LblV_111.Text = "Idle Speed Mode"
                        ElseIf BitDataN(BitData(44), 8) Then
                            LblV_111.Text = "Engine Pre-heat"
                        ElseIf BitDataN(BitData(0), 11) Then
                            LblV_111.Text = "Stop Mode"
                        ElseIf BitDataN(BitData(0), 10) Then
                            LblV_111.Text = "Manual Mode"
                        ElseIf BitDataN(BitData(43), 12) Then
                            LblV_111.Text = "Auto Stop Inhibit"
                        ElseIf BitDataN(BitData(43), 13) Then
                            LblV_111.Text = "Auto Start Inhibit"
                        ElseIf BitDataN(BitData(43), 14) Then
                            LblV_111.Text = "Scheduled Run Inhibit"
                        ElseIf BitDataN(BitData(43), 15) Then
                            LblV_111.Text = "In Scheduled Not Run"
                        ElseIf BitDataN(BitData(0), 9) Then
                            LblV_111.Text = "Auto Mode"
                        Else
                            LblV_111.Text = GensState_E(RealTimeData(46))
                        End If
                    End If
                    ' The standby countdown is always hidden, whatever word 47 holds.
                    LblC_112.Visible = False
                    LblV_112.Visible = False

                ElseIf RealTimeData(46) = 5 And RealTimeData(47) = 0 And BitDataN(BitData(44), 15) Then
                    ' State 5, with a zero countdown and bit 15 of BitData(44) set, is shown as a
                    ' regeneration state instead of its table text; bit 3 of that word chooses
                    ' between regeneration in progress and a request for manual regeneration.
                    If BitDataN(BitData(44), 3) Then
                        If Common.Language = Common._Language.简体中文 Then
                            Me.LblV_111.Text = "正在再生"
                        ElseIf Common.Language = Common._Language.繁体中文 Then
                            Me.LblV_111.Text = "正在再生"
                        Else
                            Me.LblV_111.Text = "Regenerating"
                        End If
                    Else
                        If Common.Language = Common._Language.简体中文 Then
                            Me.LblV_111.Text = "请手动再生"
                        ElseIf Common.Language = Common._Language.繁体中文 Then
                            Me.LblV_111.Text = "請手動再生"
                        Else
                            Me.LblV_111.Text = "Manual Regen Required"
                        End If
                    End If

                    LblC_112.Visible = False
                    LblV_112.Visible = False
                Else

                    If Common.Language = Common._Language.简体中文 Then
                        ' Every other state takes its text from the language table indexed
                        ' directly by state word 46.
                        LblV_111.Text = ParaSet_ACC4100.GensState_C(RealTimeData(46))
                    ElseIf Common.Language = Common._Language.繁体中文 Then
                        LblV_111.Text = ParaSet_ACC4100.GensState_TW(RealTimeData(46))
                    Else
                        LblV_111.Text = ParaSet_ACC4100.GensState_E(RealTimeData(46))
                    End If

                    Select Case RealTimeData(46)
                        ' In the listed states the countdown is never shown. In all other states
                        ' it is shown only while word 47 is non-zero, but its text is written
                        ' either way, so a raw 30 is held ready as 30 s.
                        Case 0, 8, 9, 14 '启机，延吋停机，过速停机， 緊急停機     '这几种状态不显示倒计时
                            LblC_112.Visible = False
                            LblV_112.Visible = False
                        Case Else
                            If RealTimeData(47) = 0 Then
                                LblC_112.Visible = False
                                LblV_112.Visible = False
                            Else
                                LblC_112.Visible = True
                                LblV_112.Visible = True
                            End If
                            LblV_112.Text = (RealTimeData(47)) & " s"
                    End Select
                    '发电机状态的计时显示
                End If
            End If

            '暂停排气指示灯
            If BitDataN(BitData(44), 9) Then
                ' The exhaust-pause label follows bit 9 of BitData(44) on every tick.
                Me.Label1.Visible = True
            Else
                Me.Label1.Visible = False
            End If
            '已运行时间
            LblV_51.Text = Format(RealTimeData(80), "######0:") & Format(RealTimeData(81), "00:") & Format(RealTimeData(82), "00")
            '本次运行时间
            LblV_52.Text = Format(RealTimeData(53), "######0:") & Format(RealTimeData(54), "00:") & Format(RealTimeData(55), "00")
            '已起动次数
            LblV_53.Text = RealTimeData(56)
            '维护时间
            If BigConfig_Maintain.ConfigList(0).ModValue = 0 Then
                ' A maintenance item whose enable entry is zero shows dashes in place of its time.
                ' Items 1 to 10 use enable entries 0, 20, 40 up to 180, one every 20 entries.
                LblV_1201.Text = "- - -"
            Else
                ' Each time is a triple of hours, minutes and seconds; ######0: prints the hours
                ' with a literal trailing colon and 00: pads the minutes, so 123, 5 and 7 become
                ' 123:05:07. The running-time fields above use the same pattern with words 80–82
                ' and 53–55.
                LblV_1201.Text = Format(RealTimeData(87), "######0:") & Format(RealTimeData(88), "00:") & Format(RealTimeData(89), "00")
            End If

            If BigConfig_Maintain.ConfigList(20).ModValue = 0 Then
                LblV_1202.Text = "- - -"
            Else
                LblV_1202.Text = Format(RealTimeData(90), "######0:") & Format(RealTimeData(91), "00:") & Format(RealTimeData(92), "00")
            End If
            If BigConfig_Maintain.ConfigList(40).ModValue = 0 Then
                LblV_1203.Text = "- - -"
            Else
                LblV_1203.Text = Format(RealTimeData(93), "######0:") & Format(RealTimeData(94), "00:") & Format(RealTimeData(95), "00")
            End If
            If BigConfig_Maintain.ConfigList(60).ModValue = 0 Then
                LblV_1204.Text = "- - -"
            Else
                LblV_1204.Text = Format(RealTimeData(96), "######0:") & Format(RealTimeData(97), "00:") & Format(RealTimeData(98), "00")
            End If
            If BigConfig_Maintain.ConfigList(80).ModValue = 0 Then
                LblV_1205.Text = "- - -"
            Else
                LblV_1205.Text = Format(RealTimeData(99), "######0:") & Format(RealTimeData(100), "00:") & Format(RealTimeData(101), "00")
            End If
            If BigConfig_Maintain.ConfigList(100).ModValue = 0 Then
                LblV_1206.Text = "- - -"
            Else
                ' The maintenance data triples run through words 87–101 for items 1 to 5 and then
                ' continue at 112–126 for items 6 to 10, so item 6 starts at 112 and not at 102.
                LblV_1206.Text = Format(RealTimeData(112), "######0:") & Format(RealTimeData(113), "00:") & Format(RealTimeData(114), "00")
            End If
            If BigConfig_Maintain.ConfigList(120).ModValue = 0 Then
                LblV_1207.Text = "- - -"
            Else
                LblV_1207.Text = Format(RealTimeData(115), "######0:") & Format(RealTimeData(116), "00:") & Format(RealTimeData(117), "00")
            End If
            If BigConfig_Maintain.ConfigList(140).ModValue = 0 Then
                LblV_1208.Text = "- - -"
            Else
                LblV_1208.Text = Format(RealTimeData(118), "######0:") & Format(RealTimeData(119), "00:") & Format(RealTimeData(120), "00")
            End If
            If BigConfig_Maintain.ConfigList(160).ModValue = 0 Then
                LblV_1209.Text = "- - -"
            Else
                LblV_1209.Text = Format(RealTimeData(121), "######0:") & Format(RealTimeData(122), "00:") & Format(RealTimeData(123), "00")
            End If
            If BigConfig_Maintain.ConfigList(180).ModValue = 0 Then
                LblV_1210.Text = "- - -"
            Else
                LblV_1210.Text = Format(RealTimeData(124), "######0:") & Format(RealTimeData(125), "00:") & Format(RealTimeData(126), "00")
            End If

            If Trim(Monitor_string.维护1标签) = "" Or BigConfig_Maintain.ConfigList(0).ModValue = 0 Then
                ' The caption falls back to the built-in WHStr entry when the custom label is
                ' blank or the item is disabled, so a disabled item never shows a user caption.
                LblC_1201.Text = WHStr(0)
            Else
                LblC_1201.Text = Monitor_string.维护1标签
            End If
            If Trim(Monitor_string.维护2标签) = "" Or BigConfig_Maintain.ConfigList(20).ModValue = 0 Then
                LblC_1202.Text = WHStr(1)
            Else
                LblC_1202.Text = Monitor_string.维护2标签
            End If
            If Trim(Monitor_string.维护3标签) = "" Or BigConfig_Maintain.ConfigList(40).ModValue = 0 Then
                LblC_1203.Text = WHStr(2)
            Else
                LblC_1203.Text = Monitor_string.维护3标签
            End If
            If Trim(Monitor_string.维护4标签) = "" Or BigConfig_Maintain.ConfigList(60).ModValue = 0 Then
                LblC_1204.Text = WHStr(3)
            Else
                LblC_1204.Text = Monitor_string.维护4标签
            End If
            If Trim(Monitor_string.维护5标签) = "" Or BigConfig_Maintain.ConfigList(80).ModValue = 0 Then
                LblC_1205.Text = WHStr(4)
            Else
                LblC_1205.Text = Monitor_string.维护5标签
            End If
            If Trim(Monitor_string.维护6标签) = "" Or BigConfig_Maintain.ConfigList(100).ModValue = 0 Then
                LblC_1206.Text = WHStr(5)
            Else
                LblC_1206.Text = Monitor_string.维护6标签
            End If
            If Trim(Monitor_string.维护7标签) = "" Or BigConfig_Maintain.ConfigList(120).ModValue = 0 Then
                LblC_1207.Text = WHStr(6)
            Else
                LblC_1207.Text = Monitor_string.维护7标签
            End If
            If Trim(Monitor_string.维护8标签) = "" Or BigConfig_Maintain.ConfigList(140).ModValue = 0 Then
                LblC_1208.Text = WHStr(7)
            Else
                LblC_1208.Text = Monitor_string.维护8标签
            End If
            If Trim(Monitor_string.维护9标签) = "" Or BigConfig_Maintain.ConfigList(160).ModValue = 0 Then
                LblC_1209.Text = WHStr(8)
            Else
                LblC_1209.Text = Monitor_string.维护9标签
            End If
            If Trim(Monitor_string.维护10标签) = "" Or BigConfig_Maintain.ConfigList(180).ModValue = 0 Then
                LblC_1210.Text = WHStr(9)
            Else
                LblC_1210.Text = Monitor_string.维护10标签
            End If
            '时间
            LblV_101.Text = "20" & Format(RealTimeData(73) Mod 100, "00") & "-" & Format(RealTimeData(74) Mod 100, "00") & "-" & Format(RealTimeData(75) Mod 100, "00") & "(" & RealTimeData(76) & ")"
            ' Both the date line above and this time line keep only the last two digits of each
            ' word (Mod 100) and pad them to two places: 123 shows as 23 and 7 as 07. The date
            ' gets a fixed 20 in front and the unpadded word 76 in parentheses.
            LblV_102.Text = Format(RealTimeData(77) Mod 100, "00") & ":" & Format(RealTimeData(78) Mod 100, "00") & ":" & Format(RealTimeData(79) Mod 100, "00")

            '**************************************************************************************************************
            Dim Alarms1(20), Alarms4(20), Alarms5(20) As String
            ' Called on each tick just before the alarm text tables are copied below.
            InitUserCustomStringInArray()
            ' Holds 96 texts, 6 words × 16 bits, for shutdown alarms; it is re-created with ReDim
            ' before each later alarm group.
            Dim AllAlarmStr(95) As String

            '停机
            If Common.Language = Common._Language.简体中文 Then
                ' The texts come from the table for the current language; UBound gives 95, so all
                ' 96 entries are copied.
                For i = 0 To CUShort(UBound(AllAlarmStr))
                    AllAlarmStr(i) = ShutDown_C_real(i)
                Next
            ElseIf Common.Language = Common._Language.繁体中文 Then
                For i = 0 To CUShort(UBound(AllAlarmStr))
                    AllAlarmStr(i) = ShutDown_TW_real(i)
                Next
            Else
                For i = 0 To CUShort(UBound(AllAlarmStr))
                    AllAlarmStr(i) = ShutDown_E_real(i)
                Next
            End If

            BitDataN(BitData(0), 1)

            ' The sixth shutdown word is masked in the shared BitData array itself, so its bits
            ' 11–15 never produce an entry, the highest index reached is 5 × 16 + 10 = 90, and any
            ' later reader of BitData(6) sees the masked value.
            BitData(6) = BitData(6) And &H7FF '选取低11位
            For i = 0 To 5
                For j = 0 To 15
                    If BitDataN(BitData(1 + i), j) Then
                        ' Bit j of word 1 + i maps to text i × 16 + j, so bit 3 of BitData(2)
                        ' gives entry 19, and the list is ordered by word and then by bit.
                        Alarms1(NumAllShutDown) = AllAlarmStr(i * 16 + j)
                        NumAllShutDown += 1
                    End If
                Next
            Next
            If NumAllShutDown > 0 Then
                ListBox1.Visible = True
                Lbl_Alarm1.Visible = True
                ' The title shows the count in parentheses after the AlarmLbl(0) text.
                Lbl_Alarm1.Text = AlarmLbl(0) & "(" & NumAllShutDown & ")" '停机故障报警
                ' The red and white colours swap on each tick while shutdown alarms exist, so the
                ' title flashes at the timer rate.
                If Lbl_Alarm1.BackColor = Color.Red Then
                    Lbl_Alarm1.BackColor = Color.White
                    Lbl_Alarm1.ForeColor = Color.Red
                Else
                    Lbl_Alarm1.BackColor = Color.Red
                    Lbl_Alarm1.ForeColor = Color.White
                End If
                ' The list is rebuilt only when one of the first 20 entries differs from the
                ' cached Alarms1Str. The cache then refers to this tick's array, which is a fresh
                ' one each pass, so an unchanged set leaves the ListBox untouched.
                For j = 0 To 19
                    If Alarms1Str(j) <> Alarms1(j) Then
                        ListBox1.Items.Clear()
                        Alarms1Str = Alarms1
                        For i = 1 To NumAllShutDown
                            ListBox1.Items.Add(Alarms1(i - 1))
                        Next
                        Exit For
                    End If
                Next
            Else
                ' With no active shutdown, the list and title are hidden, but the cache is kept;
                ' if the same alarms come back, the old list items are simply shown again.
                ListBox1.Visible = False
                Lbl_Alarm1.Visible = False
            End If


            '警告
            ReDim AllAlarmStr(95)
            ' Warnings reuse the buffer with a fresh 96-entry array filled from the warning table
            ' for the current language.
            If Common.Language = Common._Language.简体中文 Then
                For i = 0 To CUShort(UBound(AllAlarmStr))
                    AllAlarmStr(i) = ParaSet_ACC4100.Warn_C_real(i)
                Next
            ElseIf Common.Language = Common._Language.繁体中文 Then
                For i = 0 To CUShort(UBound(AllAlarmStr))
                    AllAlarmStr(i) = ParaSet_ACC4100.Warn_TW_real(i)
                Next
            Else
                For i = 0 To CUShort(UBound(AllAlarmStr))
                    AllAlarmStr(i) = ParaSet_ACC4100.Warn_E_real(i)
                Next
            End If

            For i = 0 To 4
                For j = 0 To 15
                    If BitDataN(BitData(20 + i), j) Then
                        ' Warning words 20–24 are read in full, giving texts 0 to 79.
                        Alarms4(NumAllWarning) = AllAlarmStr(i * 16 + j)
                        NumAllWarning += 1
                    End If
                Next
            Next
            For j = 0 To 10
                If BitDataN(BitData(25), j) Then
                    ' After the loop above, i has gone on to 5, so bits 0–10 of BitData(25) map to
                    ' texts 80 + j; bit 2 gives text 82.
                    Alarms4(NumAllWarning) = AllAlarmStr(i * 16 + j)
                    NumAllWarning += 1
                End If
            Next
            If NumAllWarning > 0 Then
                ListBox4.Visible = True
                Lbl_Alarm4.Visible = True
                Lbl_Alarm4.Text = AlarmLbl(3) & "(" & NumAllWarning & ")"
                ' The warning title flashes only its background between yellow and white; its text
                ' colour is never changed here.
                If Lbl_Alarm4.BackColor = Color.Yellow Then
                    Lbl_Alarm4.BackColor = Color.White
                Else
                    Lbl_Alarm4.BackColor = Color.Yellow
                End If

                ' The warning list uses the same cached-compare rebuild as the shutdown list, with
                ' Alarms4Str.
                For j = 0 To 19
                    If Alarms4Str(j) <> Alarms4(j) Then
                        ListBox4.Items.Clear()
                        Alarms4Str = Alarms4
                        For i = 1 To NumAllWarning
                            ListBox4.Items.Add(Alarms4(i - 1))
                        Next
                        Exit For
                    End If
                Next
            Else
                ListBox4.Visible = False
                Lbl_Alarm4.Visible = False
            End If


            '提示
            '*******指示**************************************************************************************************************************************
            ReDim AllAlarmStr(63)
            ' The indication table has 64 entries, 4 words × 16 bits.
            If Common.Language = Common._Language.简体中文 Then
                For i = 0 To CUShort(UBound(AllAlarmStr))
                    AllAlarmStr(i) = ParaSet_ACC4100.Indicate_C_real(i)
                Next
            ElseIf Common.Language = Common._Language.繁体中文 Then
                For i = 0 To CUShort(UBound(AllAlarmStr))
                    AllAlarmStr(i) = ParaSet_ACC4100.Indicate_TW_real(i)
                Next
            Else
                For i = 0 To CUShort(UBound(AllAlarmStr))
                    AllAlarmStr(i) = ParaSet_ACC4100.Indicate_E_real(i)
                Next
            End If

            ' As with word 6, BitData(34) is masked in place to its low 11 bits, so the highest
            ' indication index is 3 × 16 + 10 = 58.
            BitData(34) = BitData(34) And &H7FF '选取低11位
            For i = 0 To 3
                For j = 0 To 15
                    If BitDataN(BitData(31 + i), j) Then
                        ' Indication words 31–34 map to texts i × 16 + j, in the same way as the
                        ' shutdown words.
                        Alarms5(NumIndicate) = AllAlarmStr(i * 16 + j)
                        NumIndicate += 1
                    End If
                Next
            Next
            If NumIndicate > 0 Then
                ListBox5.Visible = True
                Lbl_Alarm5.Visible = True
                Lbl_Alarm5.Text = AlarmLbl(4) & "(" & NumIndicate & ")"
                ' The indication title flashes by swapping lime green and white between background
                ' and text on each tick.
                If Lbl_Alarm5.BackColor = Color.LimeGreen Then
                    Lbl_Alarm5.BackColor = Color.White
                    Lbl_Alarm5.ForeColor = Color.LimeGreen
                Else
                    Lbl_Alarm5.BackColor = Color.LimeGreen
                    Lbl_Alarm5.ForeColor = Color.White
                End If
                ' The indication list uses the same cached-compare rebuild, with Alarms5Str as its
                ' cache.
                For j = 0 To 19
                    If Alarms5Str(j) <> Alarms5(j) Then
                        ListBox5.Items.Clear()
                        Alarms5Str = Alarms5
                        For i = 1 To NumIndicate
                            ListBox5.Items.Add(Alarms5(i - 1))
                        Next
                        Exit For
                    End If
                Next
            Else
                ListBox5.Visible = False
                Lbl_Alarm5.Visible = False
            End If


        Catch ex As Exception

        Finally
            ' The empty Catch swallows any error, so controls updated before it keep their new
            ' values and the rest keep last tick's values; restarting the timer here keeps the
            ' refresh going either way.
            Timer1.Enabled = True
        End Try
    End Sub

End Class
