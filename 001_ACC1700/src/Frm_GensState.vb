' Refreshes a generator controller status screen on each timer tick. It turns shared real-time
' words (RealTimeData), bit-flag words (BitData) and configuration lists into label texts, LED
' images and alarm lists. The tick handler first stops its own timer and checks the communication
' error flags. It then fills engine readings, coolant sensors, configurable sensors, digital
' inputs and outputs, the unit state, run counters, maintenance timers and version fields, and
' ends with the shutdown, warning and indication lists. Text follows the shared Language setting
' through three parallel branches. Between ticks, state lives in the Alarms1Str, Alarms4Str and
' Alarms5Str arrays and in the alarm header colours, which swap on every tick.
Imports NorleNix.Common
Partial Public Class Frm_GensState
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs the whole screen update. The timer is switched off on entry and switched back on in
    ''' Finally, so a slow update cannot overlap the next tick. Every Exit Sub inside the Try, and
    ''' every caught exception, still passes through Finally, so the timer always restarts.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Byte loop counters for the input and output picture panels. They are big enough for any
        ' panel with up to 255 children.
        Dim iX As Byte
        Dim iY As Byte
        Timer1.Enabled = False
        ' iA and iB index word and bit in the alarm scans. iA keeps its value after its loop ends,
        ' and the warning scan relies on that.
        Dim iA, iB As UInt16
        ' iC counts list entries from 1 to StrLstChar. At most 96 entries are collected, so a Byte
        ' is enough.
        Dim iC As Byte
        ' The monitor-read flag is recomputed on every tick as the inverse of WConfig. Monitoring
        ' is therefore off while WConfig is True and back on as soon as it is cleared.
        If ComCmd.WConfig = True Then ComCmd.ReadMonitorData = False Else ComCmd.ReadMonitorData = True
        ' Capacity is refreshed from sensor setting 334 on each tick. It is used later to convert
        ' the coolant level percentage into litres.
        Capacity = BigConfig_Sensor.ConfigList(334).ModValue '油量容器容量
        Try
            ' Either error flag abandons the tick after InitView. The governor group and Panel2
            ' are disabled, and the Exit Sub still re-arms the timer through Finally.
            If ComData_Err = True Or NorleNix.Common.Com_Err = True Then
                InitView()
                Me.GroupBox3.Enabled = False
                Me.Panel2.Enabled = False
                Exit Sub
            Else
                ' Panel2 is re-enabled on the first tick without errors. GroupBox3's enabled state
                ' is decided separately below.
                Me.Panel2.Enabled = True
            End If
            ' This call runs ahead of every read of Monitor_string below (sensor, input and
            ' maintenance captions).
            Get_Monitor_string()
            '发动机数据**********************************************
            '转速============================================
            If RealTimeData(2) = 32767 Then
                ' Every reading in this method checks two reserved raw codes first. 32767 gives a
                ' "++++" placeholder and 32766 gives "####", each still followed by its unit; any
                ' other value is formatted normally.
                LblV_11.Text = "++++ r/min "
            ElseIf RealTimeData(2) = 32766 Then
                LblV_11.Text = "#### r/min "
            Else
                LblV_11.Text = RealTimeData(2) & " r/min "
            End If
            '蓄电池1电压============================================
            If RealTimeData(4) = 32767 Then
                LblV_12.Text = "++++ V"
            ElseIf RealTimeData(4) = 32766 Then
                LblV_12.Text = "#### V"
            Else
                ' Battery values arrive in tenths of a volt. For example, 245 divided by 10 and
                ' formatted "###0.0" shows "24.5 V".
                LblV_12.Text = Format((RealTimeData(4)) / 10.0, "###0.0") & " V "
            End If
            '蓄电池2电压======================================
            If RealTimeData(3) = 32767 Then
                LblV_13.Text = "++++ V"
            ElseIf RealTimeData(3) = 32766 Then
                LblV_13.Text = "#### V"
            Else
                LblV_13.Text = Format((RealTimeData(3)) / 10.0, "###0.0") & " V"
            End If
            '***********************************************************************
            Dim g As System.Windows.Forms.Label
            ' When engine setting 0 is 0, the governor group is greyed out and all its LblV labels
            ' show "- - -". Only its visibility still follows the speed, RealTimeData(2).
            If BigConfig_Engine.ConfigList(0).ModValue = 0 Then
                ' Only the speed of exactly 4000 hides the group. Any other speed, including the
                ' reserved codes, leaves it visible but disabled.
                If RealTimeData(2) = 4000 Then 'ECU故障，转速=4000,电调A19+A20默认隐藏,
                    '保留该屏显示指定参数
                    GroupBox3.Visible = False
                Else
                    '显示该组
                    GroupBox3.Visible = True
                End If

                GroupBox3.Enabled = False
                ' g is declared as Label, so every child of GroupBox3 must be a Label. Any other
                ' control type would throw here and end the tick in the Catch.
                For Each g In GroupBox3.Controls
                    If g.Name.StartsWith("LblV") Then g.Text = "- - -"
                Next
            Else
                GroupBox3.Enabled = True
                '====================调速器参数=============
                If RealTimeData(31) = 32767 Then
                    LblV_31.Text = "++++kPa"
                ElseIf RealTimeData(31) = 32766 Then
                    LblV_31.Text = "####kPa"
                Else
                    LblV_31.Text = RealTimeData(31) & "kPa"
                End If
                '********************************温度*****************************
                '发动机冷却液温度
                If RealTimeData(32) = 32767 Then
                    LblV_32.Text = "++++°C,++++°F"
                ElseIf RealTimeData(32) = 32766 Then
                    LblV_32.Text = "####°C,####°F"
                Else
                    ' The temperature passes through Cint16 and is then shown twice, as Celsius
                    ' and as Fahrenheit = 32 + C × 1.8 formatted "###". For example, 90 gives
                    ' "90°C,194°F".
                    LblV_32.Text = Cint16(RealTimeData(32)) & "°C," & Format(32 + Cint16(RealTimeData(32)) * 1.8, "###") & "°F"
                End If
                '********************************温度*****************************
                '发动机冷却液温度2
                If RealTimeData(33) = 32767 Then
                    LblV_33.Text = "++++°C,++++°F"
                ElseIf RealTimeData(33) = 32766 Then
                    LblV_33.Text = "####°C,####°F"
                Else
                    LblV_33.Text = Cint16(RealTimeData(33)) & "°C," & Format(32 + Cint16(RealTimeData(33)) * 1.8, "###") & "°F"
                End If
                '进气歧管温度
                If RealTimeData(34) = 32767 Then
                    LblV_34.Text = "++++°C,++++°F"
                ElseIf RealTimeData(34) = 32766 Then
                    LblV_34.Text = "####°C,####°F"
                Else
                    LblV_34.Text = Cint16(RealTimeData(34)) & "°C," & Format(32 + Cint16(RealTimeData(34)) * 1.8, "###") & "°F"
                End If
                '****************************************************************
                ''进气温度
                If RealTimeData(36) = 32767 Then
                    LblV_35.Text = "++++°C,++++°F"
                ElseIf RealTimeData(36) = 32766 Then
                    LblV_35.Text = "####°C,####°F"
                Else
                    LblV_35.Text = Cint16(RealTimeData(36)) & "°C," & Format(32 + Cint16(RealTimeData(36)) * 1.8, "###") & "°F"
                End If
                '*******************************************************************
                '进气压力
                If RealTimeData(35) = 32767 Then
                    LblV_36.Text = "++++kPa"
                ElseIf RealTimeData(35) = 32766 Then
                    LblV_36.Text = "####kPa"
                Else
                    LblV_36.Text = RealTimeData(35) & "kPa"
                End If
                '******************************************************************8
                ''节气门开度
                If RealTimeData(30) = 32767 Then
                    LblV_37.Text = "++++%"
                ElseIf RealTimeData(30) = 32766 Then
                    LblV_37.Text = "####%"
                Else
                    LblV_37.Text = RealTimeData(30) & "%"
                End If
                '******************************************************************8
                ''机油压力
                If RealTimeData(29) = 32767 Then
                    LblV_38.Text = "++++kPa"
                ElseIf RealTimeData(29) = 32766 Then
                    LblV_38.Text = "####kPa"
                Else
                    LblV_38.Text = RealTimeData(29) & "kPa"
                End If
                '******************************************************************8
                ''燃油消耗率
                If RealTimeData(37) = 32767 Then
                    LblV_39.Text = "++++ L/h"
                ElseIf RealTimeData(37) = 32766 Then
                    LblV_39.Text = "#### L/h"
                Else
                    ' The fuel rate is stored in tenths. For example, 125 shows "12.5 L/h".
                    LblV_39.Text = Format(RealTimeData(37) / 10.0, "#######0.0") & " L/h"
                End If
                '******************************************************************8
                ''累计燃油消耗
                If (CInt(RealTimeData(39)) << 16) + RealTimeData(38) = 2147483647 Then
                    LblV_310.Text = "++++ L"
                ElseIf (CInt(RealTimeData(39)) << 16) + RealTimeData(38) = 2147483646 Then
                    LblV_310.Text = "#### L"
                Else
                    LblV_310.Text = (CInt(RealTimeData(39)) << 16) + RealTimeData(38) & " L"
                End If
                '******************************************************************8
                '发电机特定功率
                If RealTimeData(42) = 32767 Then
                    LblV_311.Text = "++++ %"
                ElseIf RealTimeData(42) = 32766 Then
                    LblV_311.Text = "#### %"
                Else
                    ' Cint16 is applied before the percentage is shown, unlike the unsigned
                    ' readings such as pressure or throttle.
                    LblV_311.Text = Cint16(RealTimeData(42)) & " %"
                End If
                '******************************************************************8
                '发动机扭矩
                If RealTimeData(43) = 32767 Then
                    LblV_312.Text = "++++ %"
                ElseIf RealTimeData(43) = 32766 Then
                    LblV_312.Text = "#### %"
                Else
                    LblV_312.Text = Cint16(RealTimeData(43)) & " %"
                End If
                '******************************************************************8
                '远程启停
                If RealTimeData(44) = 32766 Then
                    ' Only 32766 has a special case here, and 32767 is handled through its low
                    ' bits. Only the low two bits are tested: 1 shows Yes, 0 shows No, and 2 or 3
                    ' shows "- - -".
                    LblV_313.Text = "- - -"
                ElseIf (RealTimeData(44) And &H3) = 1 Then
                    LblV_313.Text = "Yes"
                ElseIf (RealTimeData(44) And &H3) = 0 Then
                    LblV_313.Text = "No"
                Else
                    LblV_313.Text = "- - -"
                End If
                '******************************************************************8
                '发动机当前故障码
                If RealTimeData(45) = 32767 Then
                    LblV_314.Text = "++++"
                ElseIf RealTimeData(45) = 32766 Then
                    LblV_314.Text = "####"
                Else
                    LblV_314.Text = Cint16(RealTimeData(45)).ToString()
                End If
            End If
            '------------------------水寒，水位传感器---------------------------
            PanelLblC_20.Visible = True
            PanelLblC_21.Visible = True
            '冷却液温度
            If RealTimeData(142) = 32767 Then
                LblV_20.Text = "++++°C,++++°F"
            ElseIf RealTimeData(142) = 32766 Then
                LblV_20.Text = "####°C,####°F"
            Else
                LblV_20.Text = Cint16(RealTimeData(142)) & "°C," & Format(32 + Cint16(RealTimeData(142)) * 1.8, "###") & "°F"
            End If
            '冷却液压力
            If RealTimeData(143) = 32767 Then
                LblV_21.Text = "++++kPa,++++bar,++++psi"
            ElseIf RealTimeData(143) = 32766 Then
                LblV_21.Text = "####kPa,####bar,####psi"
            Else
                ' Pressure is shown in three units from one kPa value: bar = kPa / 100 and psi =
                ' kPa × 0.145. For example, 300 gives "300kPa,3.00bar,43.50psi".
                LblV_21.Text = RealTimeData(143) & "kPa," & Format(RealTimeData(143) / 100, "0.00") & "bar," & Format((RealTimeData(143)) * 0.145, "0.00") & "psi"
            End If
            '冷却液量百分比
            If RealTimeData(144) = 32767 Then
                ' Sensor setting 333 equal to 1 adds a litre figure next to the percentage. Any
                ' other value shows the percentage alone.
                If BigConfig_Sensor.ConfigList(333).ModValue = 1 Then
                    LblV_22.Text = "++++%,++++L"
                Else
                    LblV_22.Text = "++++%"
                End If
            ElseIf RealTimeData(144) = 32766 Then
                If BigConfig_Sensor.ConfigList(333).ModValue = 1 Then
                    LblV_22.Text = "####%,####L"
                Else
                    LblV_22.Text = "####%"
                End If
            Else
                If BigConfig_Sensor.ConfigList(333).ModValue = 1 Then
                    ' Litres = percent × Capacity / 100, rounded by format "0". For example, 60 %
                    ' of a 200 capacity shows "60%,120L".
                    LblV_22.Text = RealTimeData(144) & "%," & Format((RealTimeData(144) * Capacity / 100), "0") & "L"
                Else
                    LblV_22.Text = RealTimeData(144) & "%"
                End If

            End If
            '预热压力
            If RealTimeData(145) = 32767 Then
                LblV_23.Text = "++++kPa,++++bar,++++psi"
            ElseIf RealTimeData(145) = 32766 Then
                LblV_23.Text = "####kPa,####bar,####psi"
            Else
                LblV_23.Text = RealTimeData(145) & "kPa," & Format(RealTimeData(145) / 100, "0.00") & "bar," & Format((RealTimeData(145)) * 0.145, "0.00") & "psi"
            End If
            ''预热温度
            If RealTimeData(146) = 32767 Then
                LblV_24.Text = "++++°C,++++°F"
            ElseIf RealTimeData(146) = 32766 Then
                LblV_24.Text = "####°C,####°F"
            Else
                LblV_24.Text = Cint16(RealTimeData(146)) & "°C," & Format(32 + Cint16(RealTimeData(146)) * 1.8, "###") & "°F"
            End If
            ' Each configurable sensor slot passes its type, curve and unit settings and its
            ' monitored value, together with its own caption and value labels. The five calls
            ' differ only in slot number.
            ReadConfigSensor(Config_Sensor.传感器1类型, Config_Sensor.传感器1曲线类型, Config_Sensor.传感器1显示单位, JianKong.传感器1数值, LblC_60, LblV_60, False)
            ReadConfigSensor(Config_Sensor.传感器2类型, Config_Sensor.传感器2曲线类型, Config_Sensor.传感器2显示单位, JianKong.传感器2数值, LblC_61, LblV_61, False)
            ReadConfigSensor(Config_Sensor.传感器3类型, Config_Sensor.传感器3曲线类型, Config_Sensor.传感器3显示单位, JianKong.传感器3数值, LblC_62, LblV_62, False)
            ReadConfigSensor(Config_Sensor.传感器4类型, Config_Sensor.传感器4曲线类型, Config_Sensor.传感器4显示单位, JianKong.传感器4数值, LblC_63, LblV_63, False)
            ReadConfigSensor(Config_Sensor.传感器5类型, Config_Sensor.传感器5曲线类型, Config_Sensor.传感器5显示单位, JianKong.传感器5数值, LblC_64, LblV_64, False)

            ' This runs after ReadConfigSensor, so a non-blank custom string (after Trim) always
            ' wins for the caption. A blank one falls back to the default entry ConfigSensorStr(n
            ' - 1).
            If Trim(Monitor_string.传感器1字符串) <> "" Then
                LblC_60.Text = Monitor_string.传感器1字符串
            Else
                LblC_60.Text = ConfigSensorStr(0)
            End If
            If Trim(Monitor_string.传感器2字符串) <> "" Then
                LblC_61.Text = Monitor_string.传感器2字符串
            Else
                LblC_61.Text = ConfigSensorStr(1)
            End If
            If Trim(Monitor_string.传感器3字符串) <> "" Then
                LblC_62.Text = Monitor_string.传感器3字符串
            Else
                LblC_62.Text = ConfigSensorStr(2)
            End If
            If Trim(Monitor_string.传感器4字符串) <> "" Then
                LblC_63.Text = Monitor_string.传感器4字符串
            Else
                LblC_63.Text = ConfigSensorStr(3)
            End If
            If Trim(Monitor_string.传感器5字符串) <> "" Then
                LblC_64.Text = Monitor_string.传感器5字符串
            Else
                LblC_64.Text = ConfigSensorStr(4)
            End If
            '------------------------------------------------
            LblC_41.Text = GetInputString(Config_Input.开关量输入口1设置, Monitor_string.开关量输入口1显示字符串, 1)
            LblC_42.Text = GetInputString(Config_Input.开关量输入口2设置, Monitor_string.开关量输入口2显示字符串, 2)
            LblC_43.Text = GetInputString(Config_Input.开关量输入口3设置, Monitor_string.开关量输入口3显示字符串, 3)
            LblC_44.Text = GetInputString(Config_Input.开关量输入口4设置, Monitor_string.开关量输入口4显示字符串, 4)
            LblC_45.Text = GetInputString(Config_Input.开关量输入口5设置, Monitor_string.开关量输入口5显示字符串, 5)
            ' Child control iX drives input port iX + 1. Its bit number is found by parsing the
            ' JianKong35 member named after that port. Every child must therefore be a PictureBox
            ' with a matching enum member, or the tick ends in the Catch. Control order must also
            ' follow port order.
            For iX = 0 To Panel_Input.Controls.Count - 1
                DigitalDisplayN(CType(Panel_Input.Controls(iX), PictureBox), _
                    BitData(35), CInt([Enum].Parse(GetType(JianKong35), "输入口" & iX + 1 & "状态")))
            Next
            ' Bit 0 of word 35 alone selects between the two emergency-stop images.
            If BitDataN(BitData(35), 0) = True Then
                Pic_Stop.Image = My.Resources.急停_合
            Else
                Pic_Stop.Image = My.Resources.急停_断
            End If
            '--------------------输出口----------------------
            LblC_81.Text = GetOutputString(Config_Output.开关量输出口1设置, 1)
            LblC_82.Text = GetOutputString(Config_Output.开关量输出口2设置, 2)
            LblC_83.Text = GetOutputString(Config_Output.开关量输出口3设置, 3)
            LblC_84.Text = GetOutputString(Config_Output.开关量输出口4设置, 4)
            ' This works like the input loop, using word 37 and the JianKong37 members for each
            ' programmable output.
            For iY = 0 To Panel_Output.Controls.Count - 1
                LedDisplayN1(CType(Panel_Output.Controls(iY), PictureBox), BitData(37), CType([Enum].Parse(GetType(JianKong37), "可编程输出口" & iY + 1 & "状态"), Integer))
            Next
            ' The start indicator uses bit 1 of the same output word 37.
            LedDisplayN1(Pic_Start, BitData(37), 1)
            ' Each output setting is paired with its two remote-control buttons, for output ports
            ' 1 to 4.
            RemoteOutput(Config_Output.开关量输出口1设置, Btn_11, Btn_12)
            RemoteOutput(Config_Output.开关量输出口2设置, Btn_21, Btn_22)
            RemoteOutput(Config_Output.开关量输出口3设置, Btn_31, Btn_32)
            RemoteOutput(Config_Output.开关量输出口4设置, Btn_41, Btn_42)
            '=======================================================
            If BitDataN(BitData(43), 6) = True Then
                PictureBox7.Image = My.Resources.Led_Q_red
            Else
                PictureBox7.Image = My.Resources.Led_Q_gray
            End If

            If BitDataN(BitData(43), 4) = True Then
                PictureBox6.Image = My.Resources.Led_Q_red
            Else
                PictureBox6.Image = My.Resources.Led_Q_gray
            End If
            If BitDataN(BitData(0), 11) = True Then
                PictureBox8.Image = My.Resources.Led_Q_red
            Else
                PictureBox8.Image = My.Resources.Led_Q_gray
            End If
            ' Bit 8 of word 43 takes priority over every state branch below. When it is set, the
            ' idle text is shown and the countdown label pair is hidden, whatever RealTimeData(46)
            ' holds.
            If BitDataN(BitData(43), 8) = True Then
                '怠速运行指示
                '**********怠速运行指示*****************
                If Language = _Language.简体中文 Then
                    LblV_111.Text = "怠速运行"
                ElseIf Language = _Language.繁体中文 Then
                    LblV_111.Text = "怠速運行"
                Else
                    LblV_111.Text = "Idle Runing"
                End If
                LblC_112.Visible = False
                LblV_112.Visible = False
            Else
                ' State 0 runs a priority chain in which the first set flag wins. For example, if
                ' word 0 bits 14 and 9 are both set, the manual preheat text is shown and not auto
                ' mode. Module setting 8 equal to 1 is the only configuration value in the chain.
                ' The three language blocks test the same conditions in the same order, so they
                ' must be changed together.
                If RealTimeData(46) = 0 Then
                    If Language = _Language.简体中文 Then
                        '手动预热指示
                        If BitDataN(BitData(0), 14) = True Then
                            LblV_111.Text = "手动预热"
                        ElseIf BitDataN(BitData(43), 9) Then
                            LblV_111.Text = "报警停机禁止"
                        ElseIf BigConfig_Module.ConfigList(8).ModValue = 1 Then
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
                            ' With no flag set, the text for the raw state value comes from the
                            ' language's state table.
                            LblV_111.Text = GensState_C(RealTimeData(46))
                        End If
                    ElseIf Language = _Language.繁体中文 Then
                        '手动预热指示
                        If BitDataN(BitData(0), 14) Then
                            LblV_111.Text = "手動預熱"
                        ElseIf BitDataN(BitData(43), 9) Then
                            LblV_111.Text = "報警停機禁止"
                        ElseIf BigConfig_Module.ConfigList(8).ModValue = 1 Then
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
                        '手动预热指示
                        If BitDataN(BitData(0), 14) Then
                            LblV_111.Text = "Manual Preheat"
                        ElseIf BitDataN(BitData(43), 9) Then
                            LblV_111.Text = "Alarm Stop Inhibit"
                        ElseIf BigConfig_Module.ConfigList(8).ModValue = 1 Then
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
                    ' The countdown is always hidden in state 0.
                    LblC_112.Visible = False
                    LblV_112.Visible = False
                ElseIf (RealTimeData(46) = 5 And RealTimeData(47) = 0 And BitDataN(BitData(44), 15)) Then
                    '机组状态为暖机,减载等待时间=0,且远控模式下再生进行中
                    If BitDataN(BitData(44), 3) = True Then
                        If Language = _Language.简体中文 Then
                            LblV_111.Text = "正在再生"
                        ElseIf Language = _Language.繁体中文 Then
                            LblV_111.Text = "正在再生"
                        Else
                            LblV_111.Text = "Regenerating"
                        End If
                    Else
                        '暖机时减载等待时间为零，则提示请手动再生
                        If Language = _Language.简体中文 Then
                            LblV_111.Text = "请手动再生"
                        ElseIf Language = _Language.繁体中文 Then
                            LblV_111.Text = "請手動再生"
                        Else
                            LblV_111.Text = "Manual Regen Required"
                        End If
                    End If
                    LblC_112.Visible = False
                    LblV_112.Visible = False
                Else
                    ' In every other state, the state value indexes the language table directly,
                    ' so it must lie within that table's range.
                    If Language = _Language.简体中文 Then
                        LblV_111.Text = GensState_C(RealTimeData(46))
                    ElseIf Language = _Language.繁体中文 Then
                        LblV_111.Text = GensState_TW(RealTimeData(46))
                    Else
                        LblV_111.Text = GensState_E(RealTimeData(46))
                    End If
                    ' States 0, 8, 9 and 14 never show the countdown. Other states show
                    ' RealTimeData(47) in seconds only when it is non-zero. The text is written
                    ' even while the labels are hidden.
                    Select Case RealTimeData(46)
                        Case 0, 8, 9, 14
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
                            LblV_112.Text = RealTimeData(47) & " s"
                    End Select

                End If
            End If
            '显示定时不开机指示
            If BitDataN(BitData(44), 9) = True Then
                Label1.Visible = True
            Else
                Label1.Visible = False
            End If
            '------------------------------------------------
            LblV_51.Text = Format((RealTimeData(80)), "######0:") & Format((RealTimeData(81)), "00:") & Format((RealTimeData(82)), "00")
            '累计运行时间
            LblV_52.Text = Format((RealTimeData(53)), "######0:") & Format((RealTimeData(54)), "00:") & Format((RealTimeData(55)), "00")
            ' This raw value is assigned without formatting and converted implicitly to text.
            LblV_53.Text = RealTimeData(56)
            '==============================================================
            '用户自定义保养=============维护1******************
            If BigConfig_Maintain.ConfigList(0).ModValue = 0 Then
                LblV_1201.Text = "- - -"
            Else
                LblV_1201.Text = Format(RealTimeData(112), "######0:") & Format(RealTimeData(113), "00:") & Format(RealTimeData(114), "00")
            End If
            '=============================维护2****************
            If BigConfig_Maintain.ConfigList(20).ModValue = 0 Then
                LblV_1202.Text = "- - -"
            Else
                LblV_1202.Text = Format(RealTimeData(115), "######0:") & Format(RealTimeData(116), "00:") & Format(RealTimeData(117), "00")
            End If
            '-------------------------------------------------------
            '=============================维护3****************
            If BigConfig_Maintain.ConfigList(40).ModValue = 0 Then
                LblV_1203.Text = "- - -"
            Else
                LblV_1203.Text = Format(RealTimeData(118), "######0:") & Format(RealTimeData(119), "00:") & Format(RealTimeData(120), "00")
            End If
            '=============================维护4****************
            If BigConfig_Maintain.ConfigList(60).ModValue = 0 Then
                LblV_1204.Text = "- - -"
            Else
                LblV_1204.Text = Format(RealTimeData(121), "######0:") & Format(RealTimeData(122), "00:") & Format(RealTimeData(123), "00")
            End If
            '-------------------------------------------------------
            '=============================维护5****************
            If BigConfig_Maintain.ConfigList(80).ModValue = 0 Then
                LblV_1205.Text = "- - -"
            Else
                LblV_1205.Text = Format(RealTimeData(124), "######0:") & Format(RealTimeData(125), "00:") & Format(RealTimeData(126), "00")
            End If
            '=============================维护6****************
            If BigConfig_Maintain.ConfigList(100).ModValue = 0 Then
                LblV_1206.Text = "- - -"
            Else
                LblV_1206.Text = Format(RealTimeData(127), "######0:") & Format(RealTimeData(128), "00:") & Format(RealTimeData(129), "00")
            End If
            '-------------------------------------------------------
            '=============================维护7****************
            If BigConfig_Maintain.ConfigList(120).ModValue = 0 Then
                LblV_1207.Text = "- - -"
            Else
                LblV_1207.Text = Format(RealTimeData(130), "######0:") & Format(RealTimeData(131), "00:") & Format(RealTimeData(132), "00")
            End If
            '=============================维护8****************
            If BigConfig_Maintain.ConfigList(140).ModValue = 0 Then
                LblV_1208.Text = "- - -"
            Else
                LblV_1208.Text = Format(RealTimeData(133), "######0:") & Format(RealTimeData(134), "00:") & Format(RealTimeData(135), "00")
            End If
            '-------------------------------------------------------
            '=============================维护9****************
            If BigConfig_Maintain.ConfigList(160).ModValue = 0 Then
                LblV_1209.Text = "- - -"
            Else
                LblV_1209.Text = Format(RealTimeData(136), "######0:") & Format(RealTimeData(137), "00:") & Format(RealTimeData(138), "00")
            End If
            '=============================维护10****************
            If BigConfig_Maintain.ConfigList(180).ModValue = 0 Then
                LblV_1210.Text = "- - -"
            Else
                LblV_1210.Text = Format(RealTimeData(139), "######0:") & Format(RealTimeData(140), "00:") & Format(RealTimeData(141), "00")
            End If
            '========================维护标签设置（中文）============================
            '-------------------------------------------------
            If (Trim(Monitor_string.维护1标签) = "") Or (BigConfig_Maintain.ConfigList(0).ModValue = 0) Then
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
            '----------------------------------------------------------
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
            '版本号 = 日期 +内部版本号
            LblV_101.Text = "20" _
                   & Format(RealTimeData(73) Mod 100, "00") & "-" _
                   & Format(RealTimeData(74) Mod 100, "00") & "-" _
                   & Format(RealTimeData(75) Mod 100, "00") & "(" _
                   & RealTimeData(76) & ")"
            ' The same Mod 100 and two-digit padding is applied to three more fields, joined with
            ' colons. For example, 125 shows "25".
            LblV_102.Text = Format((RealTimeData(77)) Mod 100, "00") & ":" & Format((RealTimeData(78)) Mod 100, "00") & ":" _
            & Format(RealTimeData(79) Mod 100, "00")
            '----------报警 停机类-------
            Dim sStr(95), sAvrStr(95), sStrChar(63), sAvrStrChar(20), sStrDig(20) As String
            Dim StrLstChar As Byte = 0
            ' This is called on every tick, before the shutdown, warning and indication text
            ' tables below are read.
            Common_ACC1700.InitUserCustomStringInArray()
            Dim Stop_Strs(95) As String
            ' The 96 shutdown texts for the current language are copied into one array, so the
            ' scan below works the same way in every language.
            If Language = _Language.简体中文 Then
                For i As UInt16 = 0 To UBound(Stop_Strs)
                    Stop_Strs(i) = ShutDown_C_real(i)
                Next
            ElseIf Language = _Language.繁体中文 Then
                For i As UInt16 = 0 To UBound(Stop_Strs)
                    Stop_Strs(i) = ShutDown_TW_real(i)
                Next
            Else
                For i As UInt16 = 0 To UBound(Stop_Strs)
                    Stop_Strs(i) = ShutDown_E_real(i)
                Next
            End If

            ' Words 1 to 6 give 96 flags. Bit b of word 1 + a maps to text a × 16 + b; for
            ' example, word 3 bit 2 gives index 34. Texts are collected in bit order.
            For iA = 0 To 5 ' BitData(1) To BitData(6)
                For iB = 0 To 15
                    If BitDataN(BitData(1 + iA), iB) Then
                        sStr(StrLstChar) = Stop_Strs(iA * 16 + iB)
                        StrLstChar += 1
                    End If
                Next
            Next
            ' The header shows the count. Its colours swap on every tick, based on the current
            ' BackColor, so it flashes red and white while any shutdown flag is set.
            If StrLstChar > 0 Then
                ListBox1.Visible = True
                Lbl_Alarm1.Visible = True
                Lbl_Alarm1.Text = AlarmLbl(0) & "(" & StrLstChar & ")"
                If Lbl_Alarm1.BackColor = Color.Red Then
                    Lbl_Alarm1.BackColor = Color.White
                    Lbl_Alarm1.ForeColor = Color.Red
                Else
                    Lbl_Alarm1.BackColor = Color.Red
                    Lbl_Alarm1.ForeColor = Color.White
                End If
                ' Only the first 20 entries are compared with the array kept from the last
                ' rebuild. When one differs, the list is cleared, refilled with all StrLstChar
                ' entries, and the new array is stored for the next tick.
                For iB = 0 To 19
                    If Alarms1Str(iB) <> sStr(iB) Then
                        ListBox1.Items.Clear()
                        Alarms1Str = sStr
                        For iC = 1 To StrLstChar
                            ListBox1.Items.Add(sStr(iC - 1))
                        Next
                        Exit For
                    End If
                Next
            Else
                ListBox1.Visible = False
                Lbl_Alarm1.Visible = False
            End If

            Dim Warn_Strs(95) As String
            If Language = _Language.简体中文 Then
                For i As UInt16 = 0 To UBound(Warn_Strs)
                    Warn_Strs(i) = Warn_C_real(i)
                Next
            ElseIf Language = _Language.繁体中文 Then
                For i As UInt16 = 0 To UBound(Warn_Strs)
                    Warn_Strs(i) = Warn_TW_real(i)
                Next
            Else
                For i As UInt16 = 0 To UBound(Warn_Strs)
                    Warn_Strs(i) = Warn_E_real(i)
                Next
            End If


            ' The count restarts because StrLstChar is reused for the warning list.
            StrLstChar = 0 ' BitData(20) To BitData(25)
            ' Words 20 to 24 are scanned in full, giving warning texts 0 to 79.
            For iA = 0 To 4
                For iB = 0 To 15
                    If BitDataN(BitData(20 + iA), iB) Then
                        sAvrStr(StrLstChar) = Warn_Strs(iA * 16 + iB)
                        StrLstChar += 1
                    End If
                Next
            Next
            ' iA is 5 once the previous loop ends, so bits 0 to 10 of word 25 map to texts 80 to
            ' 90. For example, bit 3 gives 83. Bits 11 to 15 of that word are never listed.
            For iB = 0 To 10
                If BitDataN(BitData(25), iB) Then
                    sAvrStr(StrLstChar) = Warn_Strs(iA * 16 + iB)
                    StrLstChar += 1
                End If
            Next
            If StrLstChar > 0 Then
                ListBox4.Visible = True
                Lbl_Alarm4.Visible = True
                Lbl_Alarm4.Text = AlarmLbl(3) & "(" & StrLstChar & ")"
                ' The warning header flashes yellow and white, and its ForeColor is left
                ' unchanged.
                If Lbl_Alarm4.BackColor = Color.Yellow Then
                    Lbl_Alarm4.BackColor = Color.White
                Else
                    Lbl_Alarm4.BackColor = Color.Yellow
                End If
                For iB = 0 To 19
                    If Alarms4Str(iB) <> sAvrStr(iB) Then
                        ListBox4.Items.Clear()
                        Alarms4Str = sAvrStr
                        For iC = 1 To StrLstChar
                            ListBox4.Items.Add(sAvrStr(iC - 1))
                        Next
                        Exit For
                    End If
                Next
            Else
                ListBox4.Visible = False
                Lbl_Alarm4.Visible = False
            End If

            ' The indication texts form a table of 64 entries for words 31 to 34.
            Dim ChangeSystem_Strs(63) As String
            If Language = _Language.简体中文 Then
                For i As UInt16 = 0 To UBound(ChangeSystem_Strs)
                    ChangeSystem_Strs(i) = Indicate_C_real(i)
                Next
            ElseIf Language = _Language.繁体中文 Then
                For i As UInt16 = 0 To UBound(ChangeSystem_Strs)
                    ChangeSystem_Strs(i) = Indicate_TW_real(i)
                Next
            Else
                For i As UInt16 = 0 To UBound(ChangeSystem_Strs)
                    ChangeSystem_Strs(i) = Indicate_E_real(i)
                Next
            End If

            ' This masks the shared array itself, not a copy. Bits 11 to 15 of word 34 never reach
            ' the indication list, and any later reader of BitData(34) also sees them cleared.
            BitData(34) = BitData(34) And &H7FF

            StrLstChar = 0
            ' Bit b of word 31 + a maps to text a × 16 + b; for example, word 33 bit 5 gives 37.
            For iA = 0 To 3
                For iB = 0 To 15
                    If BitDataN(BitData(31 + iA), iB) Then
                        sStrChar(StrLstChar) = ChangeSystem_Strs(iA * 16 + iB)
                        StrLstChar += 1
                    End If
                Next
            Next

            ' The indication header flashes lime green and white in the same way as the shutdown
            ' header.
            If StrLstChar > 0 Then
                ListBox5.Visible = True
                Lbl_Alarm5.Visible = True
                Lbl_Alarm5.Text = AlarmLbl(4) & "(" & StrLstChar & ")"
                If Lbl_Alarm5.BackColor = Color.LimeGreen Then
                    Lbl_Alarm5.BackColor = Color.White
                    Lbl_Alarm5.ForeColor = Color.LimeGreen
                Else
                    Lbl_Alarm5.BackColor = Color.LimeGreen
                    Lbl_Alarm5.ForeColor = Color.White
                End If
                ' This uses the same compare-then-rebuild rule as the other lists, with Alarms5Str
                ' as the stored copy.
                For iB = 0 To 19
                    If Alarms5Str(iB) <> sStrChar(iB) Then
                        ListBox5.Items.Clear()
                        Alarms5Str = sStrChar
                        For iC = 1 To StrLstChar
                            ListBox5.Items.Add(sStrChar(iC - 1))
                        Next
                        Exit For
                    End If
                Next
            Else
                ListBox5.Visible = False
                Lbl_Alarm5.Visible = False
            End If
            ' Leaving here still runs Finally, which re-enables the timer.
            Exit Sub
        Catch ex As System.Exception
            ' Any exception ends the tick quietly. Labels already updated keep their new text, the
            ' rest keep the previous tick's values, and the timer still restarts.
            Exit Sub
        Finally
            '恢复定时器
            Timer1.Enabled = True
        End Try
    End Sub


End Class
