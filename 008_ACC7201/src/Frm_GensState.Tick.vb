' Refreshes the Frm_GensState display on each Timer1 tick. It reads the shared monitoring arrays
' (RealTimeData words, BitData flag words) and the configuration lists (BigConfig_Sensor,
' BigConfig_Engine, BigConfig_Maintain, BigConfig_Module), and turns them into label text,
' pictures, visibility and enabled states. Each tick is one pass: the timer is stopped and the
' monitor-read request is set. Then either a communication-fault path resets the view, or a full
' path fills measurements, custom sensors, switch ports, run state, counters, clock and three
' alarm lists. Alarms1Str, Alarms4Str and Alarms5Str keep the previous lists between ticks, and
' Finally restarts the timer whatever happens.
Imports NorleNix.Common

Partial Public Class Frm_GensState
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once per timer interval and never overlaps itself, because the timer stays disabled
    ''' until the Finally block turns it back on. The real period is therefore the interval plus the
    ''' time this body takes.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Timer 关闭在消息处理部分
        Timer1.Enabled = False
        ' ComCmd.ReadMonitorData always ends up as the inverse of ComCmd.WConfig. It is set again
        ' on every tick, before the communication check, so it is updated even when the fault path
        ' is taken.
        If Not ComCmd.WConfig Then
            ComCmd.ReadMonitorData = True
        Else
            ComCmd.ReadMonitorData = False
        End If
        ' Capacity is reloaded from sensor configuration entry 455 on every tick. It is used only
        ' further down, to turn the RealTimeData(62) percentage into litres.
        Me.Capacity = BigConfig_Sensor.ConfigList(455).ModValue

        ' The Catch below is empty, so any exception (bad index, failed cast, short text table)
        ' silently ends this tick's refresh. Controls keep whatever was written before the
        ' failure, and the timer still restarts.
        Try
            ' With either error flag set, no live data is shown. InitView resets the display, the
            ' group box is disabled for ACC7100 and hidden for any other ModName, and the
            ' control-state panel is disabled so its buttons cannot be used.
            If ComData_Err Or Com_Err Then
                ' 数据连接通讯不正常, 部分控件禁用
                InitView()
                If ModName = "ACC7100" Then
                    GroupBox3.Enabled = False
                Else
                    GroupBox3.Visible = False
                End If

                Panel2.Enabled = False  ' 控制状态
            Else
                ' Re-enabled on every healthy tick because an earlier faulted tick may have
                ' disabled it.
                Panel2.Enabled = True
                ' Called on every healthy tick before any label is filled. The custom sensor and
                ' maintenance captions below read fields of Monitor_string.
                RWWords_ACC7200.Get_Monitor_string()
                ' Every measured value in this handler follows the same rule: the raw word &H7FFF
                ' is shown as "++++", &H7FFE as "####", and anything else is formatted with its
                ' unit. Speed is shown as the raw integer with no scaling.
                If RealTimeData(2) = &H7FFF Then
                    LblV_11.Text = "++++ r/min "
                ElseIf RealTimeData(2) = &H7FFE Then
                    LblV_11.Text = "#### r/min "
                Else
                    LblV_11.Text = RealTimeData(2) & " r/min "
                End If

                If RealTimeData(4) = &H7FFF Then
                    LblV_12.Text = "++++ V"
                ElseIf RealTimeData(4) = &H7FFE Then
                    LblV_12.Text = "#### V"
                Else
                    ' Voltage words are scaled by one tenth and shown with one decimal place, e.g.
                    ' 2305 becomes "230.5 V " and 0 becomes "0.0 V ".
                    LblV_12.Text = Format(RealTimeData(4) / 10, "###0.0") & " V "
                End If
                If RealTimeData(3) = &H7FFF Then
                    LblV_13.Text = "++++ V"
                ElseIf RealTimeData(3) = &H7FFE Then
                    LblV_13.Text = "#### V"
                Else
                    LblV_13.Text = Format(RealTimeData(3) / 10, "###0.0") & " V"
                End If


                '弹出控制
                If BigConfig_Engine.ConfigList(0).ModValue = 0 Then
                    ' When engine configuration entry 0 is 0, the engine group is shown only if
                    ' word &H41 (65) is not 4000. It is then always disabled, and each of its
                    ' labels whose name starts with LblV is reset to "- - -".
                    If RealTimeData(&H41) = 4000 Then GroupBox3.Visible = False Else GroupBox3.Visible = True
                    '声光控制
                    GroupBox3.Enabled = False
                    ' Every child of GroupBox3 is cast to Label. A control of any other type would
                    ' throw here, and the empty Catch would skip the rest of this tick.
                    For Each item As Label In GroupBox3.Controls
                        If item.Name.StartsWith("LblV") Then
                            item.Text = "- - -"
                        End If
                    Next
                Else
                    ' Engine values are filled only in this branch. The power-supply labels
                    ' further down are filled from the same words 6 and 8 regardless of this
                    ' setting.
                    GroupBox3.Visible = True
                    GroupBox3.Enabled = True
                    If RealTimeData(31) = &H7FFF Then
                        LblV_31.Text = "++++kPa"
                    ElseIf RealTimeData(31) = &H7FFE Then
                        LblV_31.Text = "####kPa"
                    Else
                        LblV_31.Text = RealTimeData(31) & "kPa"
                    End If
                    If RealTimeData(32) = &H7FFF Then
                        LblV_32.Text = "++++°C,++++°F"
                    ElseIf RealTimeData(32) = &H7FFE Then
                        LblV_32.Text = "####°C,####°F"
                    Else
                        ' Temperatures go through Cint16 first. Fahrenheit is then 32 + C × 1.8
                        ' rounded to a whole number, e.g. 25 gives "25°C,77°F" and -40 gives
                        ' "-40°C,-40°F". The sentinel tests run on the raw word, before Cint16.
                        LblV_32.Text = Cint16(RealTimeData(32)) & "°C," & Format(32 + Cint16(RealTimeData(32)) * 1.8, "0") & "°F"
                    End If
                    If RealTimeData(33) = &H7FFF Then
                        LblV_33.Text = "++++°C,++++°F"
                    ElseIf RealTimeData(33) = &H7FFE Then
                        LblV_33.Text = "####°C,####°F"
                    Else
                        LblV_33.Text = Cint16(RealTimeData(33)) & "°C," & Format(32 + Cint16(RealTimeData(33)) * 1.8, "0") & "°F"
                    End If
                    If RealTimeData(34) = &H7FFF Then
                        LblV_34.Text = "++++°C,++++°F"
                    ElseIf RealTimeData(34) = &H7FFE Then
                        LblV_34.Text = "####°C,####°F"
                    Else
                        LblV_34.Text = Cint16(RealTimeData(34)) & "°C," & Format(32 + Cint16(RealTimeData(34)) * 1.8, "0") & "°F"
                    End If
                    ' Label numbers and word numbers are not in step here: LblV_35 shows word 36
                    ' and LblV_36 shows word 35. Keep this pairing when editing.
                    If RealTimeData(36) = &H7FFF Then
                        LblV_35.Text = "++++°C,++++°F"
                    ElseIf RealTimeData(36) = &H7FFE Then
                        LblV_35.Text = "####°C,####°F"
                    Else
                        LblV_35.Text = Cint16(RealTimeData(36)) & "°C," & Format(32 + Cint16(RealTimeData(36)) * 1.8, "0") & "°F"
                    End If
                    If RealTimeData(35) = &H7FFF Then
                        LblV_36.Text = "++++kPa"
                    ElseIf RealTimeData(35) = &H7FFE Then
                        LblV_36.Text = "####kPa"
                    Else
                        LblV_36.Text = RealTimeData(35) & "kPa"
                    End If
                    ' Words 30, 29 and 35 are shown as raw integers, with no scaling and no
                    ' Cint16.
                    If RealTimeData(30) = &H7FFF Then
                        LblV_37.Text = "++++%"
                    ElseIf RealTimeData(30) = &H7FFE Then
                        LblV_37.Text = "####%"
                    Else
                        LblV_37.Text = RealTimeData(30) & "%"
                    End If
                    If RealTimeData(29) = &H7FFF Then
                        LblV_38.Text = "++++kPa"
                    ElseIf RealTimeData(29) = &H7FFE Then
                        LblV_38.Text = "####kPa"
                    Else
                        LblV_38.Text = RealTimeData(29) & "kPa"
                    End If


                    If RealTimeData(37) = &H7FFF Then
                        LblV_39.Text = "++++ L/h"
                    ElseIf RealTimeData(37) = &H7FFE Then
                        LblV_39.Text = "#### L/h"
                    Else
                        ' One-decimal scaling, e.g. 125 becomes "12.5 L/h".
                        LblV_39.Text = Format(RealTimeData(37) / 10, "#######0.0") & " L/h"
                    End If


                    ' Words 39 and 38 form one 32-bit value with 39 as the high half: 39 = 1 and
                    ' 38 = 500 give 65536 + 500 = 66036 L. The sentinels are compared against the
                    ' combined value (&H7FFFFFFF and &H7FFFFFFE), not word by word.
                    If (CInt(RealTimeData(39)) << 16) + RealTimeData(38) = &H7FFFFFFF Then
                        LblV_310.Text = "++++ L"
                    ElseIf (CInt(RealTimeData(39)) << 16) + RealTimeData(38) = &H7FFFFFFE Then
                        LblV_310.Text = "#### L"
                    Else
                        LblV_310.Text = ((CInt(RealTimeData(39)) << 16) + RealTimeData(38)) & " L"
                    End If

                    If RealTimeData(42) = &H7FFF Then
                        LblV_311.Text = "++++ %"
                    ElseIf RealTimeData(42) = &H7FFE Then
                        LblV_311.Text = "#### %"
                    Else
                        ' Percent words 42, 43, 45 and 41 pass through Cint16 and are shown
                        ' without scaling.
                        LblV_311.Text = Cint16(RealTimeData(42)) & " %"
                    End If

                    If RealTimeData(43) = &H7FFF Then
                        LblV_312.Text = "++++ %"
                    ElseIf RealTimeData(43) = &H7FFE Then
                        LblV_312.Text = "#### %"
                    Else
                        LblV_312.Text = Cint16(RealTimeData(43)) & " %"
                    End If

                    ' Once &H7FFE is ruled out, only the low two bits of word 44 are tested: 1
                    ' shows "Yes", 0 shows "No", and 2 or 3 show "- - -". This word has no "++++"
                    ' case, so &H7FFF falls through to the bit test (its low bits are 3) and shows
                    ' "- - -".
                    If RealTimeData(44) = &H7FFE Then
                        LblV_313.Text = "- - -"
                    ElseIf (RealTimeData(44) And &H3S) = &H1S Then
                        LblV_313.Text = "Yes"
                    ElseIf (RealTimeData(44) And &H3S) = &H0S Then
                        LblV_313.Text = "No"
                    Else
                        LblV_313.Text = "- - -"
                    End If

                    If RealTimeData(45) = &H7FFF Then
                        LblV_314.Text = "++++ %"
                    ElseIf RealTimeData(45) = &H7FFE Then
                        LblV_314.Text = "#### %"
                    Else
                        LblV_314.Text = Cint16(RealTimeData(45)) & " %"
                    End If
                    If RealTimeData(41) = &H7FFF Then
                        LblV_2.Text = "++++ %"
                    ElseIf RealTimeData(41) = &H7FFE Then
                        LblV_2.Text = "#### %"
                    Else
                        LblV_2.Text = Cint16(RealTimeData(41)) & " %"
                    End If

                    If RealTimeData(27) = &H7FFF Then
                        LblV_4.Text = "++++°C,++++°F"
                    ElseIf RealTimeData(27) = &H7FFE Then
                        LblV_4.Text = "####°C,####°F"
                    Else
                        LblV_4.Text = Cint16(RealTimeData(27)) & "°C," & Format(32 + Cint16(RealTimeData(27)) * 1.8, "0") & "°F"
                    End If
                    If RealTimeData(28) = &H7FFF Then
                        LblV_5.Text = "++++°C,++++°F"
                    ElseIf RealTimeData(28) = &H7FFE Then
                        LblV_5.Text = "####°C,####°F"
                    Else
                        LblV_5.Text = Cint16(RealTimeData(28)) & "°C," & Format(32 + Cint16(RealTimeData(28)) * 1.8, "0") & "°F"
                    End If

                    If RealTimeData(6) = &H7FFF Then
                        LblV_91.Text = "++++°C,++++°F"
                    ElseIf RealTimeData(6) = &H7FFE Then
                        LblV_91.Text = "####°C,####°F"
                    Else
                        LblV_91.Text = Cint16(RealTimeData(6)) & "°C," & Format(32 + Cint16(RealTimeData(6)) * 1.8, "0") & "°F"
                    End If

                    If RealTimeData(8) = &H7FFF Then
                        LblV_92.Text = "++++kPa,++++bar,++++psi"
                    ElseIf RealTimeData(8) = &H7FFE Then
                        LblV_92.Text = "####kPa,####bar,####psi"
                    Else
                        ' Pressure has two formats, chosen by sensor configuration entry 47. With
                        ' value 3 the word is treated as tenths of MPa, so 16 gives
                        ' "1.6MPa(16.0bar)232.0psi". Otherwise it is kPa, so 350 gives
                        ' "350kPa,3.50bar,50.75psi" (× 0.01 for bar, × 0.145 for psi).
                        If BigConfig_Sensor.ConfigList(47).ModValue = 3 Then
                            LblV_92.Text = Format(RealTimeData(8) / 10, "0.0") & "MPa(" & Format(RealTimeData(8), "0.0") & "bar)" & Format(RealTimeData(8) * 14.5, "0.0") & "psi"
                        Else
                            LblV_92.Text = RealTimeData(8) & "kPa," & Format(RealTimeData(8) / 100, "0.00") & "bar," & Format(RealTimeData(8) * 0.145, "0.00") & "psi"
                        End If
                    End If
                End If
                '电源
                If RealTimeData(6) = &H7FFF Then
                    LblV_20.Text = "++++°C,++++°F"
                ElseIf RealTimeData(6) = &H7FFE Then
                    LblV_20.Text = "####°C,####°F"
                Else
                    ' These power-section labels repeat the formulas of LblV_91 and LblV_92 for
                    ' the same words 6 and 8. Unlike those, they are updated on every healthy tick
                    ' whatever the engine setting.
                    LblV_20.Text = Cint16(RealTimeData(6)) & "°C," & Format(32 + Cint16(RealTimeData(6)) * 1.8, "0") & "°F"
                End If

                If RealTimeData(8) = &H7FFF Then
                    LblV_21.Text = "++++kPa,++++bar,++++psi"
                ElseIf RealTimeData(8) = &H7FFE Then
                    LblV_21.Text = "####kPa,####bar,####psi"
                Else
                    If BigConfig_Sensor.ConfigList(47).ModValue = 3 Then
                        LblV_21.Text = Format(RealTimeData(8) / 10, "0.0") & "MPa(" & Format(RealTimeData(8), "0.0") & "bar)" & Format(RealTimeData(8) * 14.5, "0.0") & "psi"
                    Else
                        LblV_21.Text = RealTimeData(8) & "kPa," & Format(RealTimeData(8) / 100, "0.00") & "bar," & Format(RealTimeData(8) * 0.145, "0.00") & "psi"
                    End If
                End If

                ' When sensor configuration entry 454 is 1, the level is also shown in litres
                ' using Capacity, rounded to whole litres: 60 % of a capacity of 500 gives
                ' "60%,300L". Any other value shows only the percentage.
                If BigConfig_Sensor.ConfigList(454).ModValue = 1 Then
                    If RealTimeData(62) = &H7FFF Then
                        LblV_61.Text = "++++%,++++L"
                    ElseIf RealTimeData(62) = &H7FFE Then
                        LblV_61.Text = "####%,####L"
                    Else
                        LblV_61.Text = RealTimeData(62) & "%," & Format(RealTimeData(62) * Capacity / 100, "0") & "L"
                    End If
                Else
                    If RealTimeData(62) = &H7FFF Then
                        LblV_61.Text = "++++%"
                    ElseIf RealTimeData(62) = &H7FFE Then
                        LblV_61.Text = "####%"
                    Else
                        LblV_61.Text = RealTimeData(62) & "%"
                    End If
                End If

                If RealTimeData(63) = &H7FFF Then
                    LblV_62.Text = "++++kPa,++++bar,++++psi"
                ElseIf RealTimeData(63) = &H7FFE Then
                    LblV_62.Text = "####kPa,####bar,####psi"
                Else
                    ' Word 63 always uses the kPa format; it has no MPa alternative like word 8.
                    LblV_62.Text = RealTimeData(63) & "kPa," & Format(RealTimeData(63) / 100, "0.00") & "bar," & Format(RealTimeData(63) * 0.145, "0.00") & "psi"
                End If

                If RealTimeData(64) = &H7FFF Then
                    LblV_63.Text = "++++°C,++++°F"
                ElseIf RealTimeData(64) = &H7FFE Then
                    LblV_63.Text = "####°C,####°F"
                Else
                    LblV_63.Text = Cint16(RealTimeData(64)) & "°C," & Format(32 + Cint16(RealTimeData(64)) * 1.8, "0") & "°F"
                End If

                '自定义传感器
                If Trim(Monitor_string.传感器3字符串) = "" Then
                    ' Custom sensors 3 to 10 all follow this pattern. The caption is the
                    ' Monitor_string text when it is non-blank after Trim, otherwise the default
                    ' ConfigSensorStr entry (index 0 for sensor 3 through 7 for sensor 10).
                    ' ReadConfigSensor then receives that sensor's type, curve, unit and value
                    ' enums plus its caption and value labels.
                    LblC_22.Text = ConfigSensorStr(0)
                Else
                    LblC_22.Text = Monitor_string.传感器3字符串
                End If
                ' The last argument is True for at most one sensor: the one whose position matches
                ' sensor configuration entry 473, where 1 selects sensor 3 and 8 selects sensor
                ' 10. Any other value makes it False for all eight.
                ReadConfigSensor(Mod_Enum_ACC7200.Config_Sensor.传感器3类型, Mod_Enum_ACC7200.Config_Sensor.传感器3曲线类型,
                Mod_Enum_ACC7200.Config_Sensor.传感器3显示单位, Mod_Enum_ACC7200.JianKong.传感器3数值, LblC_22, LblV_22, BigConfig_Sensor.ConfigList(473).ModValue = 1)

                If Trim(Monitor_string.传感器4字符串) = "" Then
                    LblC_23.Text = ConfigSensorStr(1)
                Else
                    LblC_23.Text = Monitor_string.传感器4字符串
                End If
                ReadConfigSensor(Mod_Enum_ACC7200.Config_Sensor.传感器4类型, Mod_Enum_ACC7200.Config_Sensor.传感器4曲线类型,
                Mod_Enum_ACC7200.Config_Sensor.传感器4显示单位, Mod_Enum_ACC7200.JianKong.传感器4数值, LblC_23, LblV_23, BigConfig_Sensor.ConfigList(473).ModValue = 2)

                If Trim(Monitor_string.传感器5字符串) = "" Then
                    LblC_23_1.Text = ConfigSensorStr(2)
                Else
                    LblC_23_1.Text = Monitor_string.传感器5字符串
                End If
                ReadConfigSensor(Mod_Enum_ACC7200.Config_Sensor.传感器5类型, Mod_Enum_ACC7200.Config_Sensor.传感器5曲线类型,
                Mod_Enum_ACC7200.Config_Sensor.传感器5显示单位, Mod_Enum_ACC7200.JianKong.传感器5数值, LblC_23_1, LblV_23_1, BigConfig_Sensor.ConfigList(473).ModValue = 3)

                If Trim(Monitor_string.传感器6字符串) = "" Then
                    LblC_24.Text = ConfigSensorStr(3)
                Else
                    LblC_24.Text = Monitor_string.传感器6字符串
                End If
                ReadConfigSensor(Mod_Enum_ACC7200.Config_Sensor.传感器6类型, Mod_Enum_ACC7200.Config_Sensor.传感器6曲线类型,
                Mod_Enum_ACC7200.Config_Sensor.传感器6显示单位, Mod_Enum_ACC7200.JianKong.传感器6数值, LblC_24, LblV_24, BigConfig_Sensor.ConfigList(473).ModValue = 4)

                If Trim(Monitor_string.传感器7字符串) = "" Then
                    LblC_25.Text = ConfigSensorStr(4)
                Else
                    LblC_25.Text = Monitor_string.传感器7字符串
                End If
                ReadConfigSensor(Mod_Enum_ACC7200.Config_Sensor.传感器7类型, Mod_Enum_ACC7200.Config_Sensor.传感器7曲线类型,
                Mod_Enum_ACC7200.Config_Sensor.传感器7显示单位, Mod_Enum_ACC7200.JianKong.传感器7数值, LblC_25, LblV_25, BigConfig_Sensor.ConfigList(473).ModValue = 5)

                If Trim(Monitor_string.传感器8字符串) = "" Then
                    LblC_26.Text = ConfigSensorStr(5)
                Else
                    LblC_26.Text = Monitor_string.传感器8字符串
                End If
                ReadConfigSensor(Mod_Enum_ACC7200.Config_Sensor.传感器8类型, Mod_Enum_ACC7200.Config_Sensor.传感器8曲线类型,
                Mod_Enum_ACC7200.Config_Sensor.传感器8显示单位, Mod_Enum_ACC7200.JianKong.传感器8数值, LblC_26, LblV_26, BigConfig_Sensor.ConfigList(473).ModValue = 6)

                If Trim(Monitor_string.传感器9字符串) = "" Then
                    LblC_27.Text = ConfigSensorStr(6)
                Else
                    LblC_27.Text = Monitor_string.传感器9字符串
                End If
                ReadConfigSensor(Mod_Enum_ACC7200.Config_Sensor.传感器9类型, Mod_Enum_ACC7200.Config_Sensor.传感器9曲线类型,
                Mod_Enum_ACC7200.Config_Sensor.传感器9显示单位, Mod_Enum_ACC7200.JianKong.传感器9数值, LblC_27, LblV_27, BigConfig_Sensor.ConfigList(473).ModValue = 7)

                If Trim(Monitor_string.传感器10字符串) = "" Then
                    LblC_28.Text = ConfigSensorStr(7)
                Else
                    LblC_28.Text = Monitor_string.传感器10字符串
                End If
                ReadConfigSensor(Mod_Enum_ACC7200.Config_Sensor.传感器10类型, Mod_Enum_ACC7200.Config_Sensor.传感器10曲线类型,
                Mod_Enum_ACC7200.Config_Sensor.传感器10显示单位, Mod_Enum_ACC7200.JianKong.传感器10数值, LblC_28, LblV_28, BigConfig_Sensor.ConfigList(473).ModValue = 8)
                '变速箱
                If BigConfig_Engine.ConfigList(47).ModValue = 0 Then
                    ' When engine configuration entry 47 is 0, the labels are greyed out and show
                    ' "- - -". Otherwise word 40 goes through NorleNix.SharedFun.Cint16 and is
                    ' shown in kPa, bar and psi with the factors used above, e.g. 200 gives
                    ' "200kPa,2.00bar,29.00psi".
                    Label2.Enabled = False
                    Label4.Enabled = False
                    Label2.Text = "- - -"
                Else
                    Label2.Enabled = True
                    Label4.Enabled = True

                    If RealTimeData(40) = &H7FFE Then
                        Label2.Text = "####"
                    ElseIf RealTimeData(40) = &H7FFF Then
                        Label2.Text = "++++"
                    Else
                        Label2.Text = NorleNix.SharedFun.Cint16(RealTimeData(40)) & "kPa," & Format(NorleNix.SharedFun.Cint16(RealTimeData(40)) / 100, "0.00") & "bar," & Format(NorleNix.SharedFun.Cint16(RealTimeData(40)) * 0.145, "0.00") & "psi"
                    End If
                End If

#Region "状态显示"
                ' Each input caption is built by GetInputString from the port's configuration
                ' enum, its custom text in Monitor_string and the port number 1 to 10.
                LblC_41.Text = GetInputString(Config_Input.开关量输入口1设置, Monitor_string.开关量输入口1显示字符串, 1)
                LblC_42.Text = GetInputString(Config_Input.开关量输入口2设置, Monitor_string.开关量输入口2显示字符串, 2)
                LblC_43.Text = GetInputString(Config_Input.开关量输入口3设置, Monitor_string.开关量输入口3显示字符串, 3)
                LblC_44.Text = GetInputString(Config_Input.开关量输入口4设置, Monitor_string.开关量输入口4显示字符串, 4)
                LblC_45.Text = GetInputString(Config_Input.开关量输入口5设置, Monitor_string.开关量输入口5显示字符串, 5)
                LblC_46.Text = GetInputString(Config_Input.开关量输入口6设置, Monitor_string.开关量输入口6显示字符串, 6)
                LblC_47.Text = GetInputString(Config_Input.开关量输入口7设置, Monitor_string.开关量输入口7显示字符串, 7)
                LblC_48.Text = GetInputString(Config_Input.开关量输入口8设置, Monitor_string.开关量输入口8显示字符串, 8)
                LblC_49.Text = GetInputString(Config_Input.开关量输入口9设置, Monitor_string.开关量输入口9显示字符串, 9)
                LblC_50.Text = GetInputString(Config_Input.开关量输入口10设置, Monitor_string.开关量输入口10显示字符串, 10)

                '输入口
                DigitalDisplayN(Pic_Input1, BitData(35), 1)
                DigitalDisplayN(Pic_Input2, BitData(35), 2)
                DigitalDisplayN(Pic_Input3, BitData(35), 3)
                DigitalDisplayN(Pic_Input4, BitData(35), 4)
                DigitalDisplayN(Pic_Input5, BitData(35), 5)
                DigitalDisplayN(Pic_Input6, BitData(35), 6)
                DigitalDisplayN(Pic_Input7, BitData(35), 7)
                DigitalDisplayN(Pic_Input8, BitData(35), 8)
                DigitalDisplayN(Pic_Input9, BitData(35), 9)
                DigitalDisplayN(Pic_Input10, BitData(35), 10)

                ' In word 35, bit 0 drives the stop-switch picture and bits 1 to 10 drive the ten
                ' input pictures through DigitalDisplayN, so input n uses bit n.
                If BitDataN(BitData(35), 0) Then
                    Pic_Stop.Image = My.Resources.急停_合
                Else
                    Pic_Stop.Image = My.Resources.急停_断
                End If

                ' Output captions come from GetOutputString, given each port's configuration enum
                ' and port number.
                LblC_81.Text = GetOutputString(Config_Output.开关量输出口1设置, 1)
                LblC_82.Text = GetOutputString(Config_Output.开关量输出口2设置, 2)
                LblC_83.Text = GetOutputString(Config_Output.开关量输出口3设置, 3)
                LblC_84.Text = GetOutputString(Config_Output.开关量输出口4设置, 4)
                LblC_85.Text = GetOutputString(Config_Output.开关量输出口5设置, 5)
                LblC_86.Text = GetOutputString(Config_Output.开关量输出口6设置, 6)
                LblC_87.Text = GetOutputString(Config_Output.开关量输出口7设置, 7)
                LblC_88.Text = GetOutputString(Config_Output.开关量输出口8设置, 8)
                LblC_89.Text = GetOutputString(Config_Output.开关量输出口9设置, 9)
                LblC_90.Text = GetOutputString(Config_Output.开关量输出口10设置, 10)

                ' The bit index passed to LedDisplayN1 is the port number plus one, from 2 for
                ' output 1 to 11 for output 10. The inputs instead use index equal to port number.
                ' Keep this offset when adding ports.
                LedDisplayN1(Pic_Output1, BitData(37), 2)
                LedDisplayN1(Pic_Output2, BitData(37), 3)
                LedDisplayN1(Pic_Output3, BitData(37), 4)
                LedDisplayN1(Pic_Output4, BitData(37), 5)
                LedDisplayN1(Pic_Output5, BitData(37), 6)
                LedDisplayN1(Pic_Output6, BitData(37), 7)
                LedDisplayN1(Pic_Output7, BitData(37), 8)
                LedDisplayN1(Pic_Output8, BitData(37), 9)
                LedDisplayN1(Pic_Output9, BitData(37), 10)
                LedDisplayN1(Pic_Output10, BitData(37), 11)
                '输出口

                '远程控制

                RemoteOutput(Config_Output.开关量输出口1设置, Btn_11, Btn_12)
                ' Each RemoteOutput call pairs one port's output configuration with that port's
                ' two remote buttons, for ports 1 to 10 in order.
                RemoteOutput(Config_Output.开关量输出口2设置, Btn_21, Btn_22)
                RemoteOutput(Config_Output.开关量输出口3设置, Btn_31, Btn_32)
                RemoteOutput(Config_Output.开关量输出口4设置, Btn_41, Btn_42)
                RemoteOutput(Config_Output.开关量输出口5设置, Btn_51, Btn_52)
                RemoteOutput(Config_Output.开关量输出口6设置, Btn_61, Btn_62)
                RemoteOutput(Config_Output.开关量输出口7设置, Btn_71, Btn_72)
                RemoteOutput(Config_Output.开关量输出口8设置, Btn_81, Btn_82)
                RemoteOutput(Config_Output.开关量输出口9设置, Btn_91, Btn_92)
                RemoteOutput(Config_Output.开关量输出口10设置, Btn_101, Btn_102)
                '远程控制

#End Region


                ' Bit 0 of word 43 and bit 11 of word 0 each switch an LED picture between red and
                ' gray. Bit 11 of word 0 is also one of the run-state conditions below.
                If BitDataN(BitData(43), 0) Then
                    PictureBox7.Image = My.Resources.Led_Q_red
                Else
                    PictureBox7.Image = My.Resources.Led_Q_gray
                End If

                If BitDataN(BitData(0), 11) Then
                    PictureBox9.Image = My.Resources.Led_Q_red
                Else
                    PictureBox9.Image = My.Resources.Led_Q_gray
                End If
                '调速状态
                If BitDataN(BitData(0), 12) Then
                    ' The run-state text is chosen by priority: bit 12 of word 0 first, then bit 8
                    ' of word 41, then state word 46 equal to 0, then the non-zero states. Each
                    ' branch writes the same meaning in simplified Chinese, traditional Chinese or
                    ' English. The first three branches also hide the countdown label pair.
                    If Language = _Language.简体中文 Then
                        LblV_111.Text = "ECU测试模式"
                    ElseIf Language = _Language.繁体中文 Then
                        LblV_111.Text = "ECU測試模式"
                    Else
                        LblV_111.Text = "ECU Test Mode"
                    End If
                    LblC_112.Visible = False
                    LblV_112.Visible = False
                ElseIf BitDataN(BitData(41), 8) Then
                    If Language = _Language.简体中文 Then
                        LblV_111.Text = "怠速运行"
                    ElseIf Language = _Language.繁体中文 Then
                        LblV_111.Text = "怠速運行"
                    Else
                        LblV_111.Text = "Idle Runing"
                    End If
                    LblC_112.Visible = False
                    LblV_112.Visible = False
                ElseIf RealTimeData(46) = 0 Then
                    ' For state 0 the first set flag in this fixed order wins: word 0 bits 15, 13,
                    ' 14; word 41 bit 9; module configuration entry 8 equal to 1; word 41 bits 10,
                    ' 8, 12, 13, 14, 15; then word 0 bits 11 and 10. If none is set, the text
                    ' comes from GensState_C indexed by the state. The traditional Chinese and
                    ' English chains below must keep the same order.
                    If Language = _Language.简体中文 Then
                        If BitDataN(BitData(0), 15) Then
                            LblV_111.Text = "信用管控,请联系服务商"
                        ElseIf BitDataN(BitData(0), 13) Then
                            LblV_111.Text = "维保限制,请联系服务商"
                        ElseIf BitDataN(BitData(0), 14) Then
                            LblV_111.Text = "云猫离线锁机"
                        ElseIf BitDataN(BitData(41), 9) Then
                            LblV_111.Text = "报警停机禁止"
                        ElseIf BigConfig_Module.ConfigList(8).ModValue = 1 Then
                            LblV_111.Text = "越控模式"
                        ElseIf BitDataN(BitData(41), 10) Then
                            LblV_111.Text = "仪表模式"
                        ElseIf BitDataN(BitData(41), 8) Then
                            LblV_111.Text = "怠速模式"
                        ElseIf BitDataN(BitData(41), 12) Then
                            LblV_111.Text = "自动停机禁止"
                        ElseIf BitDataN(BitData(41), 13) Then
                            LblV_111.Text = "远程开机禁止"
                        ElseIf BitDataN(BitData(41), 14) Then
                            LblV_111.Text = "定时开机禁止"
                        ElseIf BitDataN(BitData(41), 15) Then
                            LblV_111.Text = "在定时不开机时间内"
                        ElseIf BitDataN(BitData(0), 11) Then
                            LblV_111.Text = "停机模式"
                        ElseIf BitDataN(BitData(0), 10) Then
                            LblV_111.Text = "手动模式"
                        Else
                            LblV_111.Text = GensState_C(RealTimeData(46))
                        End If
                    ElseIf Language = _Language.繁体中文 Then
                        If BitDataN(BitData(0), 15) Then
                            LblV_111.Text = "信用管控,請聯繫服務商"
                        ElseIf BitDataN(BitData(0), 13) Then
                            LblV_111.Text = "維保限制,請聯繫服務商"
                        ElseIf BitDataN(BitData(0), 14) Then
                            LblV_111.Text = "雲貓離線鎖機"
                        ElseIf BitDataN(BitData(41), 9) Then
                            LblV_111.Text = "報警停機禁止"
                        ElseIf BigConfig_Module.ConfigList(8).ModValue = 1 Then
                            LblV_111.Text = "越控模式"
                        ElseIf BitDataN(BitData(41), 10) Then
                            LblV_111.Text = "儀錶模式"
                        ElseIf BitDataN(BitData(41), 8) Then
                            LblV_111.Text = "怠速模式"
                        ElseIf BitDataN(BitData(41), 12) Then
                            LblV_111.Text = "自動停機禁止"
                        ElseIf BitDataN(BitData(41), 13) Then
                            LblV_111.Text = "遠程開機禁止"
                        ElseIf BitDataN(BitData(41), 14) Then
                            LblV_111.Text = "定時開機禁止"
                        ElseIf BitDataN(BitData(41), 15) Then
                            LblV_111.Text = "在定時不開機時間內"
                        ElseIf BitDataN(BitData(0), 11) Then
                            LblV_111.Text = "停機模式"
                        ElseIf BitDataN(BitData(0), 10) Then
                            LblV_111.Text = "手動模式"
                        Else
                            LblV_111.Text = GensState_TW(RealTimeData(46))
                        End If
                    Else
                        If BitDataN(BitData(0), 15) Then
                            LblV_111.Text = "Credit control"
                        ElseIf BitDataN(BitData(0), 13) Then
                            LblV_111.Text = "Maintenance deadline"
                        ElseIf BitDataN(BitData(0), 14) Then
                            LblV_111.Text = "CloudCat Offline Lock"
                        ElseIf BitDataN(BitData(41), 9) Then
                            LblV_111.Text = "Alarm Stop Inhibit"
                        ElseIf BigConfig_Module.ConfigList(8).ModValue = 1 Then
                            LblV_111.Text = "Override Mode"
                        ElseIf BitDataN(BitData(41), 10) Then
                            LblV_111.Text = "Instrument Mode"
                        ElseIf BitDataN(BitData(41), 8) Then
                            LblV_111.Text = "Idle Speed Mode"
                        ElseIf BitDataN(BitData(41), 12) Then
                            LblV_111.Text = "Auto Stop Inhibit"
                        ElseIf BitDataN(BitData(41), 13) Then
                            LblV_111.Text = "RemoteStart Inhibit"
                        ElseIf BitDataN(BitData(41), 14) Then
                            LblV_111.Text = "Scheduled Run Inhibit"
                        ElseIf BitDataN(BitData(41), 15) Then
                            LblV_111.Text = "In Scheduled Not Run"
                        ElseIf BitDataN(BitData(0), 11) Then
                            LblV_111.Text = "Stop Mode"
                        ElseIf BitDataN(BitData(0), 10) Then
                            LblV_111.Text = "Manual Mode"
                        Else
                            LblV_111.Text = GensState_E(RealTimeData(46))
                        End If
                    End If
                    LblC_112.Visible = False
                    LblV_112.Visible = False
                Else
                    ' State 5, with word 41 bit 3 set and a zero countdown in word 47, replaces
                    ' the table text with one of two messages chosen by bit 3 of word 44. VB's And
                    ' evaluates all three conditions; it does not short-circuit.
                    If RealTimeData(46) = 5 And BitDataN(BitData(41), 3) And RealTimeData(47) = 0 Then
                        If BitDataN(BitData(44), 3) Then
                            If Language = _Language.简体中文 Then
                                LblV_111.Text = "正在再生"
                            ElseIf Language = _Language.繁体中文 Then
                                LblV_111.Text = "正在再生"
                            Else
                                LblV_111.Text = "Regenerating"
                            End If
                        Else
                            If Language = _Language.简体中文 Then
                                LblV_111.Text = "请手动再生"
                            ElseIf Language = _Language.繁体中文 Then
                                LblV_111.Text = "請手動再生"
                            Else
                                LblV_111.Text = "Please Regenerate"
                            End If
                        End If
                    ElseIf RealTimeData(46) = 9 And Not BitDataN(BitData(41), 0) And BitDataN(BitData(41), 1) Then
                        If Language = _Language.简体中文 Then
                            LblV_111.Text = "等待带载"
                        ElseIf Language = _Language.繁体中文 Then
                            LblV_111.Text = "等待帶載"
                        Else
                            LblV_111.Text = "Wait Load"
                        End If
                    ElseIf RealTimeData(46) = 11 Then
                        ' State 11 switches to its own message when bit 4 of word 42 is set,
                        ' tested with NorleNix.Common.BitByteN rather than BitDataN. Otherwise it
                        ' uses the normal state table.
                        If NorleNix.Common.BitByteN(BitData(42), 4) Then
                            If Language = _Language.简体中文 Then
                                LblV_111.Text = "等待排气压力降低停机"
                            ElseIf Language = _Language.繁体中文 Then
                                LblV_111.Text = "等待排氣壓力降低停機"
                            Else
                                LblV_111.Text = "Wait Low-PressDowntime"
                            End If
                        Else
                            If Language = _Language.简体中文 Then
                                LblV_111.Text = GensState_C(RealTimeData(46))
                            ElseIf Language = _Language.繁体中文 Then
                                LblV_111.Text = GensState_TW(RealTimeData(46))
                            Else
                                LblV_111.Text = GensState_E(RealTimeData(46))
                            End If
                        End If
                    Else
                        If Language = _Language.简体中文 Then
                            LblV_111.Text = GensState_C(RealTimeData(46))
                        ElseIf Language = _Language.繁体中文 Then
                            LblV_111.Text = GensState_TW(RealTimeData(46))
                        Else
                            LblV_111.Text = GensState_E(RealTimeData(46))
                        End If
                    End If

                    ' The countdown in word 47 is never shown for states 0, 8, 9 and 14. For other
                    ' states it appears only when non-zero, e.g. state 3 with 12 shows "12 s". Its
                    ' text is written even while the pair is hidden.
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

                ' When word 48 is non-zero, the remote-start text comes from the RemoteStartState
                ' tables. When it is 0, bit 11 of word 41 chooses between the remote-start text
                ' and "  - - -".
                If Not RealTimeData(48) = 0 Then
                    If Language = _Language.简体中文 Then
                        LblV_113.Text = RemoteStartState_C(RealTimeData(48))
                    ElseIf Language = _Language.繁体中文 Then
                        LblV_113.Text = RemoteStartState_TW(RealTimeData(48))
                    Else
                        LblV_113.Text = RemoteStartState_E(RealTimeData(48))
                    End If
                Else
                    If BitDataN(BitData(41), 11) Then
                        If Language = _Language.简体中文 Then
                            LblV_113.Text = "远程开机"
                        ElseIf Language = _Language.繁体中文 Then
                            LblV_113.Text = "遠程開機"
                        Else
                            LblV_113.Text = "Remote Start"
                        End If
                    Else
                        LblV_113.Text = "  - - -"
                    End If
                End If

                Select Case RealTimeData(48)
                    Case 0
                        LblC_114.Visible = False
                        LblV_114.Visible = False
                    Case Else
                        ' Word 49 is integer-divided by 10 with \, which truncates: 95 gives "9
                        ' s", and 0 to 9 give 0 and hide the pair. When word 48 is 0 the pair is
                        ' hidden and its text is left unchanged.
                        If RealTimeData(49) \ 10 = 0 Then
                            LblC_114.Visible = False
                            LblV_114.Visible = False
                        Else
                            LblC_114.Visible = True
                            LblV_114.Visible = True
                        End If
                        LblV_114.Text = (RealTimeData(49) \ 10) & " s"
                End Select

                If Language = _Language.简体中文 Then
                    ' Load state from word 41: bit 1 clear gives the unloaded text, bit 1 set with
                    ' bit 0 set gives manual load, and bit 1 set with bit 0 clear gives waiting
                    ' for load.
                    If BitDataN(BitData(41), 1) Then
                        If BitDataN(BitData(41), 0) Then
                            LblV_115.Text = "手动加载"
                        Else
                            LblV_115.Text = "等待带载"
                        End If
                    Else
                        LblV_115.Text = "未带载 "
                    End If
                ElseIf Language = _Language.繁体中文 Then
                    If BitDataN(BitData(41), 1) Then
                        If BitDataN(BitData(41), 0) Then
                            LblV_115.Text = "手動加載"
                        Else
                            LblV_115.Text = "等待帶載"
                        End If
                    Else
                        LblV_115.Text = "未帶載 "
                    End If
                Else
                    If BitDataN(BitData(41), 1) Then
                        If BitDataN(BitData(41), 0) Then
                            LblV_115.Text = "Manual Onload"
                        Else
                            LblV_115.Text = "Wait Load"
                        End If
                    Else
                        LblV_115.Text = "Unload"
                    End If
                End If

                '事件记录显示
                LblV_51.Text = Format(RealTimeData(57), "######0:") & Format(RealTimeData(58), "00:") & Format(RealTimeData(59), "00")
                ' Counters take three words each: hours with no fixed width, then two-digit
                ' minutes and seconds. For example, 1234, 5 and 9 give "1234:05:09". LblV_51 uses
                ' words 57–59 and LblV_52 uses words 53–55; word 56 is shown raw.
                LblV_52.Text = Format(RealTimeData(53), "######0:") & Format(RealTimeData(54), "00:") & Format(RealTimeData(55), "00")
                LblV_53.Text = RealTimeData(56)

                '事件记录显示
                If BigConfig_Maintain.ConfigList(0).ModValue = 0 Then
                    ' There are ten maintenance items. Each is enabled by a maintenance
                    ' configuration entry spaced 23 apart (0, 23, 46 … 207) and read from three
                    ' consecutive words starting at 87 (87–89 for item 1 up to 114–116 for item
                    ' 10). A disabled item (entry value 0) shows "- - -".
                    LblV_1201.Text = "- - -"
                Else
                    LblV_1201.Text = Format(RealTimeData(87), "######0:") & Format(RealTimeData(88), "00:") & Format(RealTimeData(89), "00")
                End If
                If BigConfig_Maintain.ConfigList(23).ModValue = 0 Then
                    LblV_1202.Text = "- - -"
                Else
                    LblV_1202.Text = Format(RealTimeData(90), "######0:") & Format(RealTimeData(91), "00:") & Format(RealTimeData(92), "00")
                End If
                If BigConfig_Maintain.ConfigList(46).ModValue = 0 Then
                    LblV_1203.Text = "- - -"
                Else
                    LblV_1203.Text = Format(RealTimeData(93), "######0:") & Format(RealTimeData(94), "00:") & Format(RealTimeData(95), "00")
                End If
                If BigConfig_Maintain.ConfigList(69).ModValue = 0 Then
                    LblV_1204.Text = "- - -"
                Else
                    LblV_1204.Text = Format(RealTimeData(96), "######0:") & Format(RealTimeData(97), "00:") & Format(RealTimeData(98), "00")
                End If
                If BigConfig_Maintain.ConfigList(92).ModValue = 0 Then
                    LblV_1205.Text = "- - -"
                Else
                    LblV_1205.Text = Format(RealTimeData(99), "######0:") & Format(RealTimeData(100), "00:") & Format(RealTimeData(101), "00")
                End If
                If BigConfig_Maintain.ConfigList(115).ModValue = 0 Then
                    LblV_1206.Text = "- - -"
                Else
                    LblV_1206.Text = Format(RealTimeData(102), "######0:") & Format(RealTimeData(103), "00:") & Format(RealTimeData(104), "00")
                End If
                If BigConfig_Maintain.ConfigList(138).ModValue = 0 Then
                    LblV_1207.Text = "- - -"
                Else
                    LblV_1207.Text = Format(RealTimeData(105), "######0:") & Format(RealTimeData(106), "00:") & Format(RealTimeData(107), "00")
                End If
                If BigConfig_Maintain.ConfigList(161).ModValue = 0 Then
                    LblV_1208.Text = "- - -"
                Else
                    LblV_1208.Text = Format(RealTimeData(108), "######0:") & Format(RealTimeData(109), "00:") & Format(RealTimeData(110), "00")
                End If
                If BigConfig_Maintain.ConfigList(184).ModValue = 0 Then
                    LblV_1209.Text = "- - -"
                Else
                    LblV_1209.Text = Format(RealTimeData(111), "######0:") & Format(RealTimeData(112), "00:") & Format(RealTimeData(113), "00")
                End If
                If BigConfig_Maintain.ConfigList(207).ModValue = 0 Then
                    LblV_1210.Text = "- - -"
                Else
                    LblV_1210.Text = Format(RealTimeData(114), "######0:") & Format(RealTimeData(115), "00:") & Format(RealTimeData(116), "00")
                End If
                ' A custom maintenance caption is used only when its Monitor_string text is
                ' non-blank and its item is enabled; otherwise the default WHStr entry is shown.
                ' Items 8 to 10 always use WHStr.
                If Trim(Monitor_string.维护1标签) = "" Or BigConfig_Maintain.ConfigList(0).ModValue = 0 Then
                    LblC_1201.Text = WHStr(0)
                Else
                    LblC_1201.Text = Monitor_string.维护1标签
                End If
                If Trim(Monitor_string.维护2标签) = "" Or BigConfig_Maintain.ConfigList(23).ModValue = 0 Then
                    LblC_1202.Text = WHStr(1)
                Else
                    LblC_1202.Text = Monitor_string.维护2标签
                End If
                If Trim(Monitor_string.维护3标签) = "" Or BigConfig_Maintain.ConfigList(46).ModValue = 0 Then
                    LblC_1203.Text = WHStr(2)
                Else
                    LblC_1203.Text = Monitor_string.维护3标签
                End If
                If Trim(Monitor_string.维护4标签) = "" Or BigConfig_Maintain.ConfigList(69).ModValue = 0 Then
                    LblC_1204.Text = WHStr(3)
                Else
                    LblC_1204.Text = Monitor_string.维护4标签
                End If
                If Trim(Monitor_string.维护5标签) = "" Or BigConfig_Maintain.ConfigList(92).ModValue = 0 Then
                    LblC_1205.Text = WHStr(4)
                Else
                    LblC_1205.Text = Monitor_string.维护5标签
                End If
                If Trim(Monitor_string.维护6标签) = "" Or BigConfig_Maintain.ConfigList(115).ModValue = 0 Then
                    LblC_1206.Text = WHStr(5)
                Else
                    LblC_1206.Text = Monitor_string.维护6标签
                End If
                If Trim(Monitor_string.维护7标签) = "" Or BigConfig_Maintain.ConfigList(138).ModValue = 0 Then
                    LblC_1207.Text = WHStr(6)
                Else
                    LblC_1207.Text = Monitor_string.维护7标签
                End If
                LblC_1208.Text = WHStr(7)
                LblC_1209.Text = WHStr(8)
                LblC_1210.Text = WHStr(9)


                ' Each date and time word is reduced Mod 100 and padded to two digits, so 5 and
                ' 105 both give "05". The date gets the "20" prefix, and word 76 is appended raw
                ' in parentheses.
                LblV_101.Text = "20" & Format(RealTimeData(73) Mod 100, "00") & "-" & Format(RealTimeData(74) Mod 100, "00") & "-" & Format(RealTimeData(75) Mod 100, "00") & "(" & RealTimeData(76) & ")"
                LblV_102.Text = Format(RealTimeData(77) Mod 100, "00") & ":" & Format(RealTimeData(78) Mod 100, "00") & ":" & Format(RealTimeData(79) Mod 100, "00")

                ' These arrays and the counters k1, k4 and k5 are local, so each refresh starts
                ' with empty lists and counts of zero. Each counter both indexes the next free
                ' slot and holds the entry count.
                Dim sAlarm1(100) As String
                Dim sAlarm4(100) As String
                Dim sAlarm5(100) As String
                Dim k1, k4, k5 As Byte

                InitUserCustomStringInArray()

                ' The text table has 176 slots (11 words of 16 bits), so every bit index i*16+j
                ' used by the shutdown and warning scans, up to 175, has a slot.
                Dim sAlarmStr(175) As String

                '报警信息初始化
                If Language = _Language.简体中文 Then
                    ' The whole table is copied in the current language on every tick.
                    ' ShutDown_C_real, ShutDown_TW_real and ShutDown_E_real each need at least 176
                    ' entries, or the copy throws and the Catch ends the tick.
                    For i As Ushort = 0 To UBound(sAlarmStr)
                        sAlarmStr(i) = ParaSet_ACC7200.ShutDown_C_real(i)
                    Next
                ElseIf Language = _Language.繁体中文 Then
                    For i As Ushort = 0 To UBound(sAlarmStr)
                        sAlarmStr(i) = ParaSet_ACC7200.ShutDown_TW_real(i)
                    Next
                Else
                    For i As Ushort = 0 To UBound(sAlarmStr)
                        sAlarmStr(i) = ParaSet_ACC7200.ShutDown_E_real(i)
                    Next
                End If

                '停机报警示
                BitDataN(BitData(0), 1)
                ' Clears bits 11 to 15 of word 6 so they never add a shutdown entry. The mask is
                ' written back into the BitData array itself, not into a copy.
                BitData(6) = BitData(6) And &H7FFS

                ' Words 1 to 6 are scanned bit by bit, and bit j of word i+1 picks text i*16+j;
                ' for example, bit 4 of word 3 (i = 2) gives text 36. Entries are appended in
                ' word-then-bit order, which becomes the display order.
                For i As Ushort = 0 To 5

                    For j As Ushort = 0 To 15
                        If BitDataN(BitData((i + 1)), j) Then
                            sAlarm1(k1) = sAlarmStr(i * 16 + j)
                            k1 += 1
                        End If
                    Next
                Next

                ' Extra shutdown words are read only when word 66 is at least 20 (words 8 and 9,
                ' texts 112–143) and at least 24 (words 10 and 11, texts 144–175). Word 7 is not
                ' scanned.
                If RealTimeData(66) >= 20 Then
                    '  PS4302
                    For i As Ushort = 7 To 8

                        For j As Ushort = 0 To 15
                            If BitDataN(BitData((i + 1)), j) Then
                                sAlarm1(k1) = sAlarmStr(i * 16 + j)
                                k1 += 1
                            End If
                        Next
                    Next
                End If

                If RealTimeData(66) >= 24 Then
                    '  PS4302
                    For i As Ushort = 9 To 10

                        For j As Ushort = 0 To 15
                            If BitDataN(BitData((i + 1)), j) Then
                                sAlarm1(k1) = sAlarmStr(i * 16 + j)
                                k1 += 1
                            End If
                        Next
                    Next
                End If


                ' With at least one entry, the caption shows the count after AlarmLbl(0), e.g.
                ' "(3)". Its colours swap between red-on-white and white-on-red on each tick, so
                ' it blinks at the timer rate.
                If k1 > 0 Then
                    ListBox1.Visible = True
                    Lbl_Alarm1.Visible = True
                    Lbl_Alarm1.Text = AlarmLbl(0) & "(" & k1 & ")"

                    If Lbl_Alarm1.BackColor = Color.Red Then
                        Lbl_Alarm1.BackColor = Color.White
                        Lbl_Alarm1.ForeColor = Color.Red
                    Else
                        Lbl_Alarm1.BackColor = Color.Red
                        Lbl_Alarm1.ForeColor = Color.White
                    End If
                    For i As Ushort = 0 To 19
                        ' The list box is rebuilt only when one of the first 20 entries differs
                        ' from the previous tick. Alarms1Str then refers to this tick's array, and
                        ' only the first k1 entries are added. A difference only beyond entry 20
                        ' leaves the list as it was.
                        If Alarms1Str(i) <> sAlarm1(i) Then
                            ListBox1.Items.Clear()
                            Alarms1Str = sAlarm1
                            For m As Ushort = 1 To k1
                                ListBox1.Items.Add(sAlarm1(m - 1))
                            Next
                            Exit For
                        End If
                    Next
                Else
                    ListBox1.Visible = False
                    Lbl_Alarm1.Visible = False
                End If

                ' ReDim without Preserve gives a fresh 176-slot table, which is refilled with the
                ' warning texts.
                ReDim sAlarmStr(175)
                If Language = _Language.简体中文 Then
                    For i As Ushort = 0 To UBound(sAlarmStr)
                        sAlarmStr(i) = ParaSet_ACC7200.Warn_C_real(i)
                    Next
                ElseIf Language = _Language.繁体中文 Then
                    For i As Ushort = 0 To UBound(sAlarmStr)
                        sAlarmStr(i) = ParaSet_ACC7200.Warn_TW_real(i)
                    Next
                Else
                    For i As Ushort = 0 To UBound(sAlarmStr)
                        sAlarmStr(i) = ParaSet_ACC7200.Warn_E_real(i)
                    Next
                End If
                ' Warnings come from words 20 to 24 (texts 0–79) and from bits 0 to 10 of word 25
                ' (texts 80–90).
                For i As Ushort = 0 To 4

                    For j As Ushort = 0 To 15
                        If BitDataN(BitData(20 + i), j) Then
                            sAlarm4(k4) = sAlarmStr(i * 16 + j)
                            k4 += 1
                        End If
                    Next
                Next

                For j As Ushort = 0 To 10
                    If BitDataN(BitData(25), j) Then
                        sAlarm4(k4) = sAlarmStr(5 * 16 + j)
                        k4 += 1
                    End If
                Next

                ' Extended warnings use the same thresholds as the shutdown list: words 27 and 28
                ' (texts 112–143) from 20, and words 29 and 30 (texts 144–175) from 24. Word 26 is
                ' not scanned.
                If RealTimeData(66) >= 20 Then
                    '  PS4302
                    For i As Ushort = 7 To 8

                        For j As Ushort = 0 To 15
                            If BitDataN(BitData(20 + i), j) Then
                                sAlarm4(k4) = sAlarmStr(i * 16 + j)
                                k4 += 1
                            End If
                        Next
                    Next
                End If
                If RealTimeData(66) >= 24 Then
                    ' PS4305  
                    For i As Ushort = 9 To 10

                        For j As Ushort = 0 To 15
                            If BitDataN(BitData(20 + i), j) Then
                                sAlarm4(k4) = sAlarmStr(i * 16 + j)
                                k4 += 1
                            End If
                        Next
                    Next
                End If

                If k4 > 0 Then

                    ListBox4.Visible = True
                    Lbl_Alarm4.Visible = True
                    Lbl_Alarm4.Text = AlarmLbl(3) & "(" & k4 & ")"

                    ' The warning caption's background alternates between yellow and white on each
                    ' tick; its text colour is not changed.
                    If Lbl_Alarm4.BackColor = Color.Yellow Then
                        Lbl_Alarm4.BackColor = Color.White
                    Else

                        Lbl_Alarm4.BackColor = Color.Yellow
                    End If

                    '警报动作信息
                    For i As Ushort = 0 To 19
                        If Alarms4Str(i) <> sAlarm4(i) Then
                            ListBox4.Items.Clear()
                            Alarms4Str = sAlarm4
                            For m As Ushort = 1 To k4
                                ListBox4.Items.Add(sAlarm4(m - 1))
                            Next
                            Exit For
                        End If
                    Next


                Else
                    ListBox4.Visible = False
                    Lbl_Alarm4.Visible = False
                End If

                ' The indication table has 64 slots, four words of 16 bits.
                ReDim sAlarmStr(63)

                '警报信息
                If Language = _Language.简体中文 Then
                    For i As Ushort = 0 To UBound(sAlarmStr)
                        sAlarmStr(i) = ParaSet_ACC7200.Indicate_C_real(i)
                    Next
                ElseIf Language = _Language.繁体中文 Then
                    For i As Ushort = 0 To UBound(sAlarmStr)
                        sAlarmStr(i) = ParaSet_ACC7200.Indicate_TW_real(i)
                    Next
                Else
                    For i As Ushort = 0 To UBound(sAlarmStr)
                        sAlarmStr(i) = ParaSet_ACC7200.Indicate_E_real(i)
                    Next
                End If
                ' Clears bits 11 to 15 of word 34 in the shared array, so that word gives at most
                ' texts 48 to 58. Words 31 to 33 give texts 0 to 47.
                BitData(34) = BitData(34) And &H7FFS
                For i As Ushort = 0 To 3

                    For j As Ushort = 0 To 15
                        If BitDataN(BitData(31 + i), j) Then
                            sAlarm5(k5) = sAlarmStr(i * 16 + j)
                            k5 += 1
                        End If
                    Next

                Next

                ' Uses the same display rules as the other two lists, blinking in lime green and
                ' comparing the first 20 entries against Alarms5Str.
                If k5 > 0 Then
                    ListBox5.Visible = True
                    Lbl_Alarm5.Visible = True
                    Lbl_Alarm5.Text = AlarmLbl(4) & "(" & k5 & ")"

                    If Lbl_Alarm5.BackColor = Color.LimeGreen Then
                        Lbl_Alarm5.BackColor = Color.White
                        Lbl_Alarm5.ForeColor = Color.LimeGreen
                    Else
                        Lbl_Alarm5.BackColor = Color.LimeGreen
                        Lbl_Alarm5.ForeColor = Color.White
                    End If
                    For i As Ushort = 0 To 19
                        If Alarms5Str(i) <> sAlarm5(i) Then
                            ListBox5.Items.Clear()
                            Alarms5Str = sAlarm5
                            For m As Ushort = 1 To k5
                                ListBox5.Items.Add(sAlarm5(m - 1))
                            Next
                            Exit For
                        End If
                    Next
                Else
                    ListBox5.Visible = False
                    Lbl_Alarm5.Visible = False
                End If
            End If

        Catch ex As Exception
        Finally
            '开启定时器
            Timer1.Enabled = True
        End Try

    End Sub


End Class
