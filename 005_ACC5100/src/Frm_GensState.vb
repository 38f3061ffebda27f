' Refreshes a monitoring form on every Timer1 tick, turning the shared word array RealTimeData,
' the flag words in BitData and the BigConfig_* configuration lists into label text, images,
' visibility and three alarm lists. Timer1_Tick stops the timer and sets the ComCmd read flag. It
' then either resets the view through InitView when a communication error flag is set, or fills
' each section in turn: measurements, engine group, sensors, inputs and outputs, status text and
' countdown, counters, maintenance, clock and alarms. Readings share a sentinel rule in which
' &H7FFF and &H7FFE replace the number with ++++ or ####. The Finally block restarts the timer
' whatever happens in between.
Imports NorleNix.Common

Partial Public Class Frm_GensState
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the whole screen on each tick from the current RealTimeData, BitData and
    ''' configuration values. It also writes back into BitData, clearing the top five bits of words
    ''' 6 and 34 in place.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' The timer stays stopped for the whole refresh and is restarted only in the Finally
        ' block, so the next interval is counted from the end of this refresh, even when the
        ' refresh throws.
        Timer1.Enabled = False

        ' ReadMonitorData is set to the opposite of WConfig, and this is re-evaluated on every
        ' tick: it is false whenever WConfig is true and true otherwise.
        If ComCmd.WConfig Then
            ComCmd.ReadMonitorData = False
        Else
            ComCmd.ReadMonitorData = True
        End If

        ' Capacity is copied from sensor configuration entry 554 before the error check, so it
        ' follows configuration changes even while communication has failed.
        Me.Capacity = BigConfig_Sensor.ConfigList(554).ModValue

        Try

            ' When either error flag is set, the form returns to its initial view, the engine
            ' group and Panel2 are disabled, and nothing else is updated on that tick.
            If ComData_Err = True Or Com_Err = True Then
                InitView()
                GroupBox3.Enabled = False
                Panel2.Enabled = False
            Else

                ' Panel2 is re-enabled as soon as both error flags are clear again, which undoes
                ' the error branch.
                Panel2.Enabled = True

                ' Get_Monitor_string and then setMonitorString run before any label is filled, so
                ' the Monitor_string captions read further down are read after these calls on the
                ' same tick.
                RWWords_ACC5100.Get_Monitor_string()

                RWWords_ACC5100.setMonitorString()

                '额定转速
                If Not RealTimeData(2) = &H7FFF Then '回差&H7FFF
                    ' Every reading below follows the same three-way rule: &H7FFF shows ++++,
                    ' &H7FFE shows ####, and any other raw value is scaled into the label. Both
                    ' sentinels are tested before any scaling, so they never appear as numbers.
                    If RealTimeData(2) = &H7FFE Then '溢出&H7FFE
                        LblV_11.Text = "#### r/min "
                    Else
                        ' Speed is shown unscaled as an unsigned whole number, e.g. raw 1500 gives
                        ' "1500 r/min ".
                        LblV_11.Text = (0 + CUInt(RealTimeData(2))) & " r/min "
                    End If

                Else
                    LblV_11.Text = "++++ r/min "
                End If

                '显示电池电压
                If Not RealTimeData(4) = &H7FFF Then '回差&H7FFF
                    If RealTimeData(4) = &H7FFE Then '溢出&H7FFE
                        LblV_12.Text = "#### V"
                    Else
                        ' Voltage registers hold tenths of a volt: raw 245 / 10 = 24.5 formats as
                        ' "24.5 V ". The 0 placeholders keep at least "0.0" when the raw value is
                        ' 0.
                        LblV_12.Text = Format(RealTimeData(4) / 10, "###0.0") & " V "
                    End If

                Else
                    LblV_12.Text = "++++ V"
                End If

                '充电发电机电压
                If Not RealTimeData(3) = &H7FFF Then '回差&H7FFF
                    If RealTimeData(3) = &H7FFE Then '溢出&H7FFE
                        LblV_13.Text = "#### V"
                    Else
                        LblV_13.Text = Format(RealTimeData(3) / 10, "###0.0") & " V"
                    End If

                Else
                    LblV_13.Text = "++++ V"
                End If



                ' When engine configuration entry 0 equals 0, the engine group is blanked instead
                ' of filled. The same test is repeated after this block for PanelLblC_20 and
                ' PanelLblC_21, so both places have to change together.
                If BigConfig_Engine.ConfigList(0).ModValue = 0 Then
                    If RealTimeData(65) = 4000 Then
                        ' Register 65 at exactly 4000 hides the whole engine group. Any other
                        ' value leaves it visible but disabled, with placeholder text.
                        GroupBox3.Visible = False
                    Else
                        GroupBox3.Visible = True
                    End If
                    ' 发动机参数
                    GroupBox3.Enabled = False

                    ' The loop casts every control in GroupBox3 to Label, so the group may contain
                    ' only Labels. Only labels whose name starts with LblV get "- - -", which
                    ' leaves the captions untouched.
                    For Each lbl As Label In GroupBox3.Controls
                        If lbl.Name.StartsWith("LblV") Then
                            lbl.Text = "- - -"
                        End If
                    Next

                Else

                    GroupBox3.Enabled = True

                    If Not RealTimeData(31) = &H7FFF Then '回差&H7FFF
                        If RealTimeData(31) = &H7FFE Then '溢出&H7FFE
                            LblV_31.Text = "####bar"
                        Else
                            ' Pressure registers here hold hundredths of a bar: raw 350 / 100
                            ' gives "3.50bar".
                            LblV_31.Text = Format(RealTimeData(31) / 100, "0.00") & "bar"
                        End If
                    Else
                        LblV_31.Text = "++++bar"
                    End If

                    If Not RealTimeData(32) = &H7FFF Then '回差&H7FFF
                        If RealTimeData(32) = &H7FFE Then '溢出&H7FFE
                            LblV_32.Text = "####°C,####°F"
                        Else
                            ' Temperature is shown in Celsius from Cint16 of the register, and in
                            ' Fahrenheit as 32 + C × 1.8 rounded by the ### pattern: C = 21 gives
                            ' 69.8, shown as "70°F". Registers 33, 34, 36, 10 and 198 use the same
                            ' conversion.
                            LblV_32.Text = Cint16(RealTimeData(32)) & "°C," & Format(32 + Cint16(RealTimeData(32)) * 1.8, "###") & "°F"
                        End If
                    Else
                        LblV_32.Text = "++++°C,++++°F"
                    End If


                    If Not RealTimeData(33) = &H7FFF Then '回差&H7FFF
                        If RealTimeData(33) = &H7FFE Then '溢出&H7FFE
                            LblV_33.Text = "####°C,####°F"
                        Else
                            LblV_33.Text = Cint16(RealTimeData(33)) & "°C," & Format(32 + Cint16(RealTimeData(33)) * 1.8, "###") & "°F"
                        End If
                    Else
                        LblV_33.Text = "++++°C,++++°F"
                    End If


                    If Not RealTimeData(34) = &H7FFF Then '回差&H7FFF
                        If RealTimeData(34) = &H7FFE Then '溢出&H7FFE
                            LblV_34.Text = "####°C,####°F"
                        Else
                            LblV_34.Text = Cint16(RealTimeData(34)) & "°C," & Format(32 + Cint16(RealTimeData(34)) * 1.8, "###") & "°F"
                        End If
                    Else
                        LblV_34.Text = "++++°C,++++°F"
                    End If


                    If Not RealTimeData(36) = &H7FFF Then '回差&H7FFF
                        If RealTimeData(36) = &H7FFE Then '溢出&H7FFE
                            LblV_35.Text = "####°C,####°F"
                        Else
                            ' LblV_35 takes register 36 while LblV_36 below takes register 35, so
                            ' label numbers do not follow register numbers in this pair.
                            LblV_35.Text = Cint16(RealTimeData(36)) & "°C," & Format(32 + Cint16(RealTimeData(36)) * 1.8, "###") & "°F"
                        End If
                    Else
                        LblV_35.Text = "++++°C,++++°F"
                    End If

                    If Not RealTimeData(35) = &H7FFF Then '回差&H7FFF
                        If RealTimeData(35) = &H7FFE Then '溢出&H7FFE
                            LblV_36.Text = "####bar"
                        Else
                            LblV_36.Text = Format(RealTimeData(35) / 100, "0.00") & "bar"
                        End If
                    Else
                        LblV_36.Text = "++++bar"
                    End If

                    If Not RealTimeData(30) = &H7FFF Then '回差&H7FFF
                        If RealTimeData(30) = &H7FFE Then '溢出&H7FFE
                            LblV_37.Text = "####%"
                        Else
                            LblV_37.Text = (0 + CUInt(RealTimeData(30))) & "%"
                        End If
                    Else
                        LblV_37.Text = "++++%"
                    End If


                    If Not RealTimeData(29) = &H7FFF Then '回差&H7FFF
                        If RealTimeData(29) = &H7FFE Then '溢出&H7FFE
                            LblV_38.Text = "####bar"
                        Else
                            LblV_38.Text = Format(RealTimeData(29) / 100, "0.00") & "bar"
                        End If
                    Else
                        LblV_38.Text = "++++bar"
                    End If

                    If Not RealTimeData(37) = &H7FFF Then '回差&H7FFF
                        If RealTimeData(37) = &H7FFE Then '溢出&H7FFE
                            LblV_39.Text = "#### L/h"
                        Else
                            ' Register 37 holds tenths of a litre per hour: raw 125 shows "12.5
                            ' L/h".
                            LblV_39.Text = Format(RealTimeData(37) / 10, "#######0.0") & " L/h"
                        End If
                    Else
                        LblV_39.Text = "++++ L/h"
                    End If


                    ' Total fuel is a 32-bit value split over two registers, with 39 as the high
                    ' word and 38 as the low word, combined as high × 65536 + low: 1 and 500 give
                    ' 66036. Its sentinels are the 32-bit &H7FFFFFFF and &H7FFFFFFE, and the
                    ' combination is recomputed in each of the three tests.
                    If Not CInt((CInt(RealTimeData(39)) << 16) + RealTimeData(38)) = &H7FFFFFFF Then '回差&H7FFFFFFF
                        If CInt((CInt(RealTimeData(39)) << 16) + RealTimeData(38)) = &H7FFFFFFE Then '溢出&H7FFFFFFE
                            LblV_310.Text = "#### L"
                        Else
                            LblV_310.Text = CInt((CInt(RealTimeData(39)) << 16) + RealTimeData(38)) & " L"
                        End If
                    Else
                        LblV_310.Text = "++++ L"
                    End If

                    If Not RealTimeData(42) = &H7FFF Then '回差&H7FFF
                        If RealTimeData(42) = &H7FFE Then '溢出&H7FFE
                            LblV_311.Text = "#### %"
                        Else
                            ' Registers 42, 43 and 45 are shown through Cint16 with no scaling,
                            ' followed by a percent sign.
                            LblV_311.Text = Cint16(RealTimeData(42)) & " %"
                        End If
                    Else
                        LblV_311.Text = "++++ %"
                    End If


                    If Not RealTimeData(43) = &H7FFF Then '回差&H7FFF
                        If RealTimeData(43) = &H7FFE Then '溢出&H7FFE
                            LblV_312.Text = "#### %"
                        Else
                            LblV_312.Text = Cint16(RealTimeData(43)) & " %"
                        End If
                    Else
                        LblV_312.Text = "++++ %"
                    End If


                    ' Register 44 is tested against both the &H7FFx and the &HFFFx forms of the
                    ' sentinels, unlike the registers above, and the #### case is checked before
                    ' the ++++ case.
                    If RealTimeData(44) = &H7FFE Or RealTimeData(44) = &HFFFE Then '溢出
                        LblV_313.Text = "####"
                    ElseIf RealTimeData(44) = &H7FFF Or RealTimeData(44) = &HFFFF Then '回差
                        LblV_313.Text = "++++"
                    Else

                        ' Only the two low bits decide the text: raw 5 (binary 101) And 3 = 1
                        ' gives Yes, raw 4 gives No, and 2 or 3 give "- - -".
                        Select Case (RealTimeData(44) And &H3)
                            Case 1
                                LblV_313.Text = "Yes"
                            Case 0
                                LblV_313.Text = "No"
                            Case Else
                                LblV_313.Text = "- - -"
                        End Select
                    End If

                    If Not RealTimeData(45) = &H7FFF Then '回差&H7FFF
                        If RealTimeData(45) = &H7FFE Then '溢出&H7FFE
                            LblV_314.Text = "#### %"
                        Else
                            LblV_314.Text = Cint16(RealTimeData(45)) & " %"
                        End If
                    Else
                        LblV_314.Text = "++++ %"
                    End If

                    ' The cfm row is written only from MonitorVersion 12 upward; on lower versions
                    ' LblV_315 keeps whatever text it already had.
                    If MonitorVersion >= 12 Then

                        ' This row uses the full 16-bit sentinels &HFFFE and &HFFFF, so a raw
                        ' &H7FFF here is shown as the number 32767.
                        If RealTimeData(202) = &HFFFE Then '溢出
                            LblV_315.Text = "#### cfm"
                        ElseIf RealTimeData(202) = &HFFFF Then '回差
                            LblV_315.Text = "++++ cfm"
                        Else
                            LblV_315.Text = (0 + CUInt(RealTimeData(202))) & " cfm"
                        End If


                    End If


                End If

                ' Visibility here follows the same engine entry 0 as the group above, while the
                ' rows' enable state below follows sensor entries 1 and 63, so a row can be
                ' enabled and still hidden.
                If BigConfig_Engine.ConfigList(0).ModValue = 0 Then
                    PanelLblC_20.Visible = False
                    PanelLblC_21.Visible = False
                Else
                    PanelLblC_20.Visible = True
                    PanelLblC_21.Visible = True

                End If

                '------温度-----
                If BigConfig_Sensor.ConfigList(1).ModValue = 0 Then
                    ' When sensor entry 1 is 0, the temperature row is disabled and its value is
                    ' overwritten with ++++ on every tick, so no earlier reading stays on screen.
                    LblC_20.Enabled = False
                    LblV_20.Enabled = False
                    LblV_20.Text = "++++°C,++++°F"
                Else
                    If Not RealTimeData(10) = &H7FFF Then
                        If RealTimeData(10) = &H7FFE Then
                            LblV_20.Text = "####°C,####°F"
                        Else
                            ' CDbl makes the × 1.8 floating-point, giving the same result as the
                            ' other temperature rows: 90 °C gives 194 °F.
                            LblV_20.Text = Cint16(RealTimeData(10)) & "°C," & Format((32 + CDbl(Cint16(RealTimeData(10))) * 1.8), "###") & "°F"
                        End If
                    Else
                        LblV_20.Text = "++++°C,++++°F"
                    End If
                    LblC_20.Enabled = True
                    LblV_20.Enabled = True


                End If


                '------压力-----
                If BigConfig_Sensor.ConfigList(63).ModValue = 0 Then
                    LblC_21.Enabled = False
                    LblV_21.Enabled = False
                    LblV_21.Text = "++++kPa,++++bar,++++psi"
                Else
                    If Not RealTimeData(12) = &H7FFF Then
                        If RealTimeData(12) = &H7FFE Then
                            LblV_21.Text = "####kPa,####bar,####psi"
                        Else
                            ' Register 12 holds kPa and is shown three ways: kPa as is, bar = kPa
                            ' / 100, and psi = kPa × 0.145. Raw 350 gives
                            ' "350kPa,3.50bar,50.75psi".
                            LblV_21.Text = (0 + CUInt(RealTimeData(12))) & "kPa," & Format(RealTimeData(12) / 100, "0.00") & "bar," & Format(RealTimeData(12) * 0.145, "0.00") & "psi"
                        End If
                    Else
                        LblV_21.Text = "++++kPa,++++bar,++++psi"
                    End If
                    LblC_21.Enabled = True
                    LblV_21.Enabled = True
                End If


                '用户自定义传感器--------------------------------------------------
                ReadConfigSensor(Config_Sensor.传感器3类型, Config_Sensor.传感器3曲线类型, Config_Sensor.传感器3显示单位, JianKong.传感器3数值, LblC_22, LblV_22, True)
                ' Sensors 3 to 10 each go through ReadConfigSensor, which receives the sensor's
                ' type, curve and unit settings, its value field, and its caption and value
                ' labels. Only sensor 3 passes True as the last argument.
                ReadConfigSensor(Config_Sensor.传感器4类型, Config_Sensor.传感器4曲线类型, Config_Sensor.传感器4显示单位, JianKong.传感器4数值, LblC_23, LblV_23, False)

                '用户自定义传感器5-----特殊类型
                If BigConfig_Sensor.ConfigList(556).ModValue = 1 And BigConfig_Sensor.ConfigList(224).ModValue = 3 And BigConfig_Sensor.ConfigList(225).ModValue <> 0 Then
                    ' Sensors 5 to 10 choose their caption the same way. Entries 556, 558 and 557
                    ' name which sensor (1 for sensor 5 up to 6 for sensor 10) gets the
                    ' info_Text.排气温度, info_Text.排气压力 or info_Text.燃油位 caption. That caption
                    ' applies only when the sensor's type entry is 3, 4 or 5 respectively and the
                    ' entry after it is non-zero. The type entries sit 54 apart: 224, 278, 332,
                    ' 386, 440 and 494.
                    LblC_24.Text = Info(info_Text.排气温度)
                ElseIf BigConfig_Sensor.ConfigList(558).ModValue = 1 And BigConfig_Sensor.ConfigList(224).ModValue = 4 And BigConfig_Sensor.ConfigList(225).ModValue <> 0 Then
                    LblC_24.Text = Info(info_Text.排气压力)
                ElseIf BigConfig_Sensor.ConfigList(557).ModValue = 1 And BigConfig_Sensor.ConfigList(224).ModValue = 5 And BigConfig_Sensor.ConfigList(225).ModValue <> 0 Then
                    LblC_24.Text = Info(info_Text.燃油位)
                Else
                    '用户自定义字符串 6-10
                    If Trim(Monitor_string.传感器5字符串) = "" Then
                        ' A custom string that is blank or only spaces falls back to
                        ' ConfigSensorStr, indexed 0 for sensor 5 up to 5 for sensor 10.
                        LblC_24.Text = ConfigSensorStr(0)
                    Else
                        LblC_24.Text = Monitor_string.传感器5字符串
                    End If

                End If
                ' The caption is set before ReadConfigSensor receives the same label, so whatever
                ' that call writes to the caption overrides the choice made above.
                ReadConfigSensor(Config_Sensor.传感器5类型, Config_Sensor.传感器5曲线类型, Config_Sensor.传感器5显示单位, JianKong.传感器5数值, LblC_24, LblV_24, False)

                '用户自定义传感器6
                If BigConfig_Sensor.ConfigList(556).ModValue = 2 And BigConfig_Sensor.ConfigList(278).ModValue = 3 And BigConfig_Sensor.ConfigList(279).ModValue <> 0 Then
                    LblC_25.Text = Info(info_Text.排气温度)
                ElseIf BigConfig_Sensor.ConfigList(558).ModValue = 2 And BigConfig_Sensor.ConfigList(278).ModValue = 4 And BigConfig_Sensor.ConfigList(279).ModValue <> 0 Then
                    LblC_25.Text = Info(info_Text.排气压力)
                ElseIf BigConfig_Sensor.ConfigList(557).ModValue = 2 And BigConfig_Sensor.ConfigList(278).ModValue = 5 And BigConfig_Sensor.ConfigList(279).ModValue <> 0 Then
                    LblC_25.Text = Info(info_Text.燃油位)
                Else
                    '用户自定义字符串
                    If Trim(Monitor_string.传感器6字符串) = "" Then
                        LblC_25.Text = ConfigSensorStr(1)
                    Else
                        LblC_25.Text = Monitor_string.传感器6字符串
                    End If

                End If
                ReadConfigSensor(Config_Sensor.传感器6类型, Config_Sensor.传感器6曲线类型, Config_Sensor.传感器6显示单位, JianKong.传感器6数值, LblC_25, LblV_25, False)


                '用户自定义传感器7
                If BigConfig_Sensor.ConfigList(556).ModValue = 3 And BigConfig_Sensor.ConfigList(332).ModValue = 3 And BigConfig_Sensor.ConfigList(333).ModValue <> 0 Then
                    LblC_26.Text = Info(info_Text.排气温度)
                ElseIf BigConfig_Sensor.ConfigList(558).ModValue = 3 And BigConfig_Sensor.ConfigList(332).ModValue = 4 And BigConfig_Sensor.ConfigList(333).ModValue <> 0 Then
                    LblC_26.Text = Info(info_Text.排气压力)
                ElseIf BigConfig_Sensor.ConfigList(557).ModValue = 3 And BigConfig_Sensor.ConfigList(332).ModValue = 5 And BigConfig_Sensor.ConfigList(333).ModValue <> 0 Then
                    LblC_26.Text = Info(info_Text.燃油位)
                Else
                    '用户自定义字符串
                    If Trim(Monitor_string.传感器7字符串) = "" Then
                        LblC_26.Text = ConfigSensorStr(2)
                    Else
                        LblC_26.Text = Monitor_string.传感器7字符串
                    End If

                End If
                ReadConfigSensor(Config_Sensor.传感器7类型, Config_Sensor.传感器7曲线类型, Config_Sensor.传感器7显示单位, JianKong.传感器7数值, LblC_26, LblV_26, False)

                '用户自定义传感器8
                If BigConfig_Sensor.ConfigList(556).ModValue = 4 And BigConfig_Sensor.ConfigList(386).ModValue = 3 And BigConfig_Sensor.ConfigList(387).ModValue <> 0 Then
                    LblC_27.Text = Info(info_Text.排气温度)
                ElseIf BigConfig_Sensor.ConfigList(558).ModValue = 4 And BigConfig_Sensor.ConfigList(386).ModValue = 4 And BigConfig_Sensor.ConfigList(387).ModValue <> 0 Then
                    LblC_27.Text = Info(info_Text.排气压力)
                ElseIf BigConfig_Sensor.ConfigList(557).ModValue = 4 And BigConfig_Sensor.ConfigList(386).ModValue = 5 And BigConfig_Sensor.ConfigList(387).ModValue <> 0 Then
                    LblC_27.Text = Info(info_Text.燃油位)
                Else
                    '用户自定义字符串
                    If Trim(Monitor_string.传感器8字符串) = "" Then
                        LblC_27.Text = ConfigSensorStr(3)
                    Else
                        LblC_27.Text = Monitor_string.传感器8字符串
                    End If

                End If
                ReadConfigSensor(Config_Sensor.传感器8类型, Config_Sensor.传感器8曲线类型, Config_Sensor.传感器8显示单位, JianKong.传感器8数值, LblC_27, LblV_27, False)



                '用户自定义传感器9
                If BigConfig_Sensor.ConfigList(556).ModValue = 5 And BigConfig_Sensor.ConfigList(440).ModValue = 3 And BigConfig_Sensor.ConfigList(441).ModValue <> 0 Then
                    Label3.Text = Info(info_Text.排气温度)
                ElseIf BigConfig_Sensor.ConfigList(558).ModValue = 5 And BigConfig_Sensor.ConfigList(440).ModValue = 4 And BigConfig_Sensor.ConfigList(441).ModValue <> 0 Then
                    Label3.Text = Info(info_Text.排气压力)
                ElseIf BigConfig_Sensor.ConfigList(557).ModValue = 5 And BigConfig_Sensor.ConfigList(440).ModValue = 5 And BigConfig_Sensor.ConfigList(441).ModValue <> 0 Then
                    Label3.Text = Info(info_Text.燃油位)
                Else
                    '用户自定义字符串
                    If Trim(Monitor_string.传感器9字符串) = "" Then
                        Label3.Text = ConfigSensorStr(4)
                    Else
                        Label3.Text = Monitor_string.传感器9字符串
                    End If

                End If
                ReadConfigSensor(Config_Sensor.传感器9类型, Config_Sensor.传感器9曲线类型, Config_Sensor.传感器9显示单位, JianKong.传感器9数值, Label3, LblV_28, False)


                '用户自定义传感器10
                If BigConfig_Sensor.ConfigList(556).ModValue = 6 And BigConfig_Sensor.ConfigList(494).ModValue = 3 And BigConfig_Sensor.ConfigList(495).ModValue <> 0 Then
                    Label5.Text = Info(info_Text.排气温度)
                ElseIf BigConfig_Sensor.ConfigList(558).ModValue = 6 And BigConfig_Sensor.ConfigList(494).ModValue = 4 And BigConfig_Sensor.ConfigList(495).ModValue <> 0 Then
                    Label5.Text = Info(info_Text.排气压力)
                ElseIf BigConfig_Sensor.ConfigList(557).ModValue = 6 And BigConfig_Sensor.ConfigList(494).ModValue = 5 And BigConfig_Sensor.ConfigList(495).ModValue <> 0 Then
                    Label5.Text = Info(info_Text.燃油位)
                Else
                    '用户自定义字符串
                    If Trim(Monitor_string.传感器10字符串) = "" Then
                        Label5.Text = ConfigSensorStr(5)
                    Else
                        Label5.Text = Monitor_string.传感器10字符串
                    End If

                End If
                ReadConfigSensor(Config_Sensor.传感器10类型, Config_Sensor.传感器10曲线类型, Config_Sensor.传感器10显示单位, JianKong.传感器10数值, Label5, LblV_29, False)


                '自定义传感器1
                If RealTimeData(66) < 20 Then
                    ' When register 66 is below 20, the custom sensor 1 panel is hidden entirely.
                    ' From 20 upward the panel is shown, and entry 559 decides whether it holds a
                    ' reading.
                    Panel5.Visible = False
                Else
                    Panel5.Visible = True

                    '用户自定义传感器1
                    If BigConfig_Sensor.ConfigList(559).ModValue = 1 Then
                        Label7.Enabled = True
                        LblV_291.Enabled = True

                        If Not RealTimeData(40) = &H7FFF Then
                            If RealTimeData(40) = &H7FFE Then
                                LblV_291.Text = "####kPa,####bar,####psi"
                            Else
                                ' Unlike register 12, all three units here are computed from
                                ' Cint16 of register 40, with bar = kPa / 100 and psi = kPa ×
                                ' 0.145. A value of 200 shows "200kPa,2.00bar,29.00psi".
                                LblV_291.Text = Cint16(RealTimeData(40)) & "kPa," & Format(Cint16(RealTimeData(40)) / 100, "0.00") & "bar," & Format(Cint16(RealTimeData(40)) * 0.145, "0.00") & "psi"
                            End If
                        Else
                            LblV_291.Text = "++++kPa,++++bar,++++psi"
                        End If
                    Else
                        Label7.Enabled = False
                        LblV_291.Enabled = False
                        LblV_291.Text = "- - -"
                    End If

                End If

                '---开关量输入
                LblC_41.Text = GetInputString(Config_Input.开关量输入口1设置, Monitor_string.开关量输入口1显示字符串, 1)
                ' Each input caption comes from GetInputString, which is given the port's setting,
                ' its custom display string and the port number 1 to 5.
                LblC_42.Text = GetInputString(Config_Input.开关量输入口2设置, Monitor_string.开关量输入口2显示字符串, 2)
                LblC_43.Text = GetInputString(Config_Input.开关量输入口3设置, Monitor_string.开关量输入口3显示字符串, 3)
                LblC_44.Text = GetInputString(Config_Input.开关量输入口4设置, Monitor_string.开关量输入口4显示字符串, 4)
                LblC_45.Text = GetInputString(Config_Input.开关量输入口5设置, Monitor_string.开关量输入口5显示字符串, 5)

                Dim n As Byte
                For n = 0 To Panel_Input.Controls.Count - 1
                    ' The nth PictureBox in Panel_Input, by its index in Controls, is paired with
                    ' the JianKong35 member named 输入口{n+1}状态, which Enum.Parse looks up. For n = 0
                    ' the name is 输入口1状态, because + binds tighter than &. Every control in the
                    ' panel has to be a PictureBox with a matching enum name, and reordering the
                    ' panel's controls changes which bit each picture shows.
                    DigitalDisplayN(CType(Panel_Input.Controls.Item(n), PictureBox), BitData(35), CType([Enum].Parse(GetType(JianKong35), "输入口" & n + 1 & "状态"), Integer))
                Next
                If BitDataN(BitData(35), 0) Then
                    Pic_Stop.Image = My.Resources.急停_断
                Else
                    Pic_Stop.Image = My.Resources.急停_合
                End If


                '----控制-----
                '----可编程输出口
                LblC_81.Text = GetOutputString(Config_Output.开关量输出口1设置, 1)
                ' Output captions follow the same scheme as the inputs, with port numbers 1 to 6
                ' and no custom string argument.
                LblC_82.Text = GetOutputString(Config_Output.开关量输出口2设置, 2)
                LblC_83.Text = GetOutputString(Config_Output.开关量输出口3设置, 3)
                LblC_84.Text = GetOutputString(Config_Output.开关量输出口4设置, 4)
                LblC_85.Text = GetOutputString(Config_Output.开关量输出口5设置, 5)
                LblC_86.Text = GetOutputString(Config_Output.开关量输出口6设置, 6)

                For n = 0 To Panel_Output.Controls.Count - 1
                    ' Outputs use the same index-to-enum pairing as the inputs, with word 37 and
                    ' the JianKong37 names 可编程输出口{n+1}状态, so Panel_Output must hold only
                    ' PictureBoxes, in port order.
                    LedDisplayN1(CType(Panel_Output.Controls.Item(n), PictureBox), BitData(37), CType([Enum].Parse(GetType(JianKong37), "可编程输出口" & n + 1 & "状态"), Integer))
                Next


                ' 启动，停止状态
                LedDisplayN1(Pic_Start, BitData(37), 1)
                ' The start indicator above reads bit 1 of output word 37, and PictureBox6 reads
                ' bit 7 of word 43; both go through LedDisplayN1.
                LedDisplayN1(PictureBox6, BitData(43), 7)

                ' Each output port's setting is passed to RemoteOutput together with its pair of
                ' buttons: port 1 goes with Btn_11 and Btn_12, through port 6 with Btn_61 and
                ' Btn_62.
                RemoteOutput(Config_Output.开关量输出口1设置, Btn_11, Btn_12)
                RemoteOutput(Config_Output.开关量输出口2设置, Btn_21, Btn_22)
                RemoteOutput(Config_Output.开关量输出口3设置, Btn_31, Btn_32)
                RemoteOutput(Config_Output.开关量输出口4设置, Btn_41, Btn_42)
                RemoteOutput(Config_Output.开关量输出口5设置, Btn_51, Btn_52)
                RemoteOutput(Config_Output.开关量输出口6设置, Btn_61, Btn_62)

                '远程控制使能信号
                If BitDataN(BitData(43), 6) Then
                    PictureBox7.Image = My.Resources.Led_Q_red
                Else
                    PictureBox7.Image = My.Resources.Led_Q_gray
                End If

                ' The status text is chosen in priority order: bit 8 of word 43 first, then state
                ' 0 with its mode flags, then the regeneration prompt for state 5, then the plain
                ' state table. Every branch writes the text for the selected Language, and any
                ' Language other than the two Chinese values falls back to English, so a new
                ' language has to be added in each branch.
                If BitDataN(BitData(43), 8) Then
                    If Language = _Language.简体中文 Then
                        LblV_111.Text = "怠速运行"
                    ElseIf Language = _Language.繁体中文 Then
                        LblV_111.Text = "怠速運行"
                    Else
                        LblV_111.Text = "Idle Runing"
                    End If

                    ' No countdown is shown while the idle text is displayed.
                    LblC_112.Visible = False
                    LblV_112.Visible = False
                Else

                    ' In state 0 the text comes from the first matching mode flag, and the order
                    ' of the ElseIf chain sets the precedence: with bits 14 and 11 of word 0 both
                    ' set, only the bit 14 text appears. One step of the chain tests module
                    ' configuration entry 8 rather than a live bit. Only when nothing matches does
                    ' the state table supply the text. All three language chains test the same
                    ' conditions in the same order and have to be kept in step.
                    If RealTimeData(46) = 0 Then
                        If Language = _Language.简体中文 Then
                            If BitDataN(BitData(0), 14) Then
                                LblV_111.Text = "手动预热"
                            ElseIf BitDataN(BitData(43), 9) Then '停机模式报警顺序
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
                                LblV_111.Text = GensState_C(RealTimeData(46))
                            End If
                        ElseIf Language = _Language.繁体中文 Then

                            If BitDataN(BitData(0), 14) Then
                                LblV_111.Text = "手動預熱"
                            ElseIf BitDataN(BitData(43), 9) Then '停机模式报警顺序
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
                            If BitDataN(BitData(0), 14) Then
                                LblV_111.Text = "Manual Preheat"
                            ElseIf BitDataN(BitData(43), 9) Then '停机模式报警顺序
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


                        LblC_112.Visible = False
                        LblV_112.Visible = False

                    ElseIf RealTimeData(46) = 5 And RealTimeData(47) = 0 And (BitDataN(BitData(44), 15)) = True Then '再生提示

                        ' This branch is reached only when the state is 5, register 47 is zero and
                        ' bit 15 of word 44 is set. Bit 3 of word 44 then chooses between the
                        ' in-progress text and the manual-regeneration request.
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
                                LblV_111.Text = "Manual Regen Required"
                            End If
                        End If

                        LblC_112.Visible = False
                        LblV_112.Visible = False

                    Else

                        If Language = _Language.简体中文 Then
                            ' Any other state takes its text from the language's table, looked up
                            ' with register 46.
                            LblV_111.Text = GensState_C(RealTimeData(46))
                        ElseIf Language = _Language.繁体中文 Then
                            LblV_111.Text = GensState_TW(RealTimeData(46))
                        Else
                            LblV_111.Text = GensState_E(RealTimeData(46))
                        End If


                        ' States 8, 9 and 14 never show a countdown. Every other state shows
                        ' register 47 in seconds, but only while that value is non-zero.
                        Select Case RealTimeData(46)
                            Case 0, 8, 9, 14 '待机,安全上电、怠速、受限制的运行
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
                                ' The seconds text is written even while the labels are hidden, so
                                ' it is already current when they reappear; raw 30 shows "30 s".
                                LblV_112.Text = (0 + CUInt(RealTimeData(47))) & " s"

                        End Select

                    End If

                End If
                '带载荷自动运行标志
                If BitDataN(BitData(44), 9) Then
                    Label1.Visible = True
                Else
                    Label1.Visible = False
                End If

                If Not RealTimeData(198) = &H7FFF Then
                    If RealTimeData(198) = &H7FFE Then
                        Label6.Text = "####°C,####°F"
                    Else
                        Label6.Text = Cint16(RealTimeData(198)) & "°C," & Format((32 + CDbl(Cint16(RealTimeData(198))) * 1.8), "###") & "°F"
                    End If
                Else
                    Label6.Text = "++++°C,++++°F"
                End If


                '总运行时间
                LblV_51.Text = Format(RealTimeData(80), "######0:") & Format(RealTimeData(81), "00:") & Format(RealTimeData(82), "00")
                '上次运行时间
                LblV_52.Text = Format(RealTimeData(53), "######0:") & Format(RealTimeData(54), "00:") & Format(RealTimeData(55), "00")
                '总开机次数
                LblV_53.Text = RealTimeData(56)
                '显示保养提示
                If BigConfig_Maintain.ConfigList(0).ModValue = 0 Then
                    ' A maintenance row is blanked with "- - -" when its enable entry is 0. The
                    ' enable entries are 33 apart: 0, 33, 66 and so on up to 297.
                    LblV_1201.Text = "- - -"
                Else
                    ' Three registers are joined as a plain number followed by two zero-padded
                    ' parts: 123, 5 and 9 give "123:05:09". The run-time rows above use the same
                    ' format. Rows 1 to 5 read registers 87 to 101 and rows 6 to 10 read 112 to
                    ' 126, three registers per row.
                    LblV_1201.Text = Format(RealTimeData(87), "######0:") & Format(RealTimeData(88), "00:") & Format(RealTimeData(89), "00")
                End If


                If BigConfig_Maintain.ConfigList(33).ModValue = 0 Then
                    LblV_1202.Text = "- - -"
                Else
                    LblV_1202.Text = Format(RealTimeData(90), "######0:") & Format(RealTimeData(91), "00:") & Format(RealTimeData(92), "00")
                End If

                If BigConfig_Maintain.ConfigList(66).ModValue = 0 Then
                    LblV_1203.Text = "- - -"
                Else
                    LblV_1203.Text = Format(RealTimeData(93), "######0:") & Format(RealTimeData(94), "00:") & Format(RealTimeData(95), "00")
                End If


                If BigConfig_Maintain.ConfigList(99).ModValue = 0 Then
                    LblV_1204.Text = "- - -"
                Else
                    LblV_1204.Text = Format(RealTimeData(96), "######0:") & Format(RealTimeData(97), "00:") & Format(RealTimeData(98), "00")
                End If


                If BigConfig_Maintain.ConfigList(132).ModValue = 0 Then
                    LblV_1205.Text = "- - -"
                Else
                    LblV_1205.Text = Format(RealTimeData(99), "######0:") & Format(RealTimeData(100), "00:") & Format(RealTimeData(101), "00")
                End If


                If BigConfig_Maintain.ConfigList(165).ModValue = 0 Then
                    LblV_1206.Text = "- - -"
                Else
                    LblV_1206.Text = Format(RealTimeData(112), "######0:") & Format(RealTimeData(113), "00:") & Format(RealTimeData(114), "00")
                End If


                If BigConfig_Maintain.ConfigList(198).ModValue = 0 Then
                    LblV_1207.Text = "- - -"
                Else
                    LblV_1207.Text = Format(RealTimeData(115), "######0:") & Format(RealTimeData(116), "00:") & Format(RealTimeData(117), "00")
                End If


                If BigConfig_Maintain.ConfigList(231).ModValue = 0 Then
                    LblV_1208.Text = "- - -"
                Else
                    LblV_1208.Text = Format(RealTimeData(118), "######0:") & Format(RealTimeData(119), "00:") & Format(RealTimeData(120), "00")
                End If


                If BigConfig_Maintain.ConfigList(264).ModValue = 0 Then
                    LblV_1209.Text = "- - -"
                Else
                    LblV_1209.Text = Format(RealTimeData(121), "######0:") & Format(RealTimeData(122), "00:") & Format(RealTimeData(123), "00")
                End If


                If BigConfig_Maintain.ConfigList(297).ModValue = 0 Then
                    LblV_1210.Text = "- - -"
                Else
                    LblV_1210.Text = Format(RealTimeData(124), "######0:") & Format(RealTimeData(125), "00:") & Format(RealTimeData(126), "00")
                End If
                LblC_1201.Text = WHStr(0)
                LblC_1202.Text = WHStr(1)
                LblC_1203.Text = WHStr(2)
                LblC_1204.Text = WHStr(3)
                LblC_1205.Text = WHStr(4)
                LblC_1206.Text = WHStr(5)
                LblC_1207.Text = WHStr(6)

                '用户自定义字符串 21-30
                If Trim(Monitor_string.维护8标签) = "" Or (BigConfig_Maintain.ConfigList(231).ModValue = 0) Then
                    ' Rows 8 to 10 can carry a custom caption, used only when it is not blank and
                    ' the row is enabled; otherwise they revert to WHStr. Rows 1 to 7 always use
                    ' WHStr.
                    LblC_1208.Text = WHStr(7)
                Else
                    LblC_1208.Text = Monitor_string.维护8标签
                End If

                If Trim(Monitor_string.维护9标签) = "" Or (BigConfig_Maintain.ConfigList(264).ModValue = 0) Then
                    LblC_1209.Text = WHStr(8)
                Else
                    LblC_1209.Text = Monitor_string.维护9标签
                End If


                If Trim(Monitor_string.维护10标签) = "" Or (BigConfig_Maintain.ConfigList(297).ModValue = 0) Then
                    LblC_1210.Text = WHStr(9)
                Else
                    LblC_1210.Text = Monitor_string.维护10标签
                End If

                ' Each clock field is reduced Mod 100 and padded to two digits, so a stored 123
                ' shows as 23. The year gets the prefix "20", and register 76 is appended
                ' unformatted in parentheses.
                LblV_101.Text = "20" & Format(RealTimeData(73) Mod 100, "00") & "-" & Format(RealTimeData(74) Mod 100, "00") & "-" & Format(RealTimeData(75) Mod 100, "00") & "(" & RealTimeData(76) & ")"
                LblV_102.Text = Format(RealTimeData(77) Mod 100, "00") & ":" & Format(RealTimeData(78) Mod 100, "00") & ":" & Format(RealTimeData(79) Mod 100, "00")

                '显示告警 --------------------------------------------------------------------------------------
                Dim alarm As Byte = 0, alarm4 As Byte = 0, alarm5 As Byte = 0
                Dim k As UShort
                ' eve and eve4 hold up to 96 active texts and eve5 up to 64, one per possible bit,
                ' and the Byte counters cover those maxima. All three arrays are created fresh on
                ' every tick.
                Dim eve(95) As String, eve4(95) As String, eve5(63) As String
                InitUserCustomStringInArray()
                Dim ALarmStr(95) As String
                ' ALarmStr is filled with the 96 shutdown texts for the current Language, falling
                ' back to English for anything other than the two Chinese values. A text's index
                ' equals word offset × 16 + bit.
                If Language = _Language.简体中文 Then
                    For i As UShort = 0 To UBound(ALarmStr)
                        ALarmStr(i) = ShutDown_C_real(i)
                    Next
                ElseIf Language = _Language.繁体中文 Then
                    For i As UShort = 0 To UBound(ALarmStr)
                        ALarmStr(i) = ShutDown_TW_real(i)
                    Next
                Else
                    For i As UShort = 0 To UBound(ALarmStr)
                        ALarmStr(i) = ShutDown_E_real(i)
                    Next
                End If

                BitDataN(BitData(0), 1)
                ' Only bits 0 to 10 of word 6 are kept, and the masked value is written back into
                ' BitData, so shutdown texts 91 to 95 are never listed.
                BitData(6) = BitData(6) And &H7FF

                ' Shutdown flags come from BitData(1) to BitData(6): bit k of word 1 + n adds
                ' ALarmStr(n × 16 + k), so bit 4 of BitData(3) adds text 36. Active texts are
                ' packed at the front of eve in bit order.
                For n = 0 To 5
                    For k = 0 To 15
                        If BitDataN(BitData(1 + n), k) = True Then
                            eve(alarm) = ALarmStr(n * 16 + k)
                            alarm += 1
                        End If
                    Next
                Next

                ' While any shutdown is active, the label shows AlarmLbl(0) with the count and
                ' swaps its red and white colours on each tick, so it flashes at the timer rate.
                If alarm > 0 Then

                    ListBox1.Visible = True
                    Lbl_Alarm1.Visible = True

                    Lbl_Alarm1.Text = AlarmLbl(0) & "(" & alarm & ")"
                    If Lbl_Alarm1.BackColor = Color.Red Then
                        Lbl_Alarm1.BackColor = Color.White
                        Lbl_Alarm1.ForeColor = Color.Red
                    Else
                        Lbl_Alarm1.BackColor = Color.Red
                        Lbl_Alarm1.ForeColor = Color.White
                    End If

                    ' The list is rebuilt only when one of the first 20 entries differs from the
                    ' array kept at the last rebuild. Alarms1Str then refers to this tick's eve,
                    ' and every active entry is added again. A change that falls only beyond entry
                    ' 19 leaves the list as it was.
                    For k = 0 To 19
                        If Alarms1Str(k) <> eve(k) Then
                            ListBox1.Items.Clear()
                            Alarms1Str = eve
                            For i As UShort = 1 To alarm
                                ListBox1.Items.Add(eve(i - 1))
                            Next
                            Exit For
                        End If
                    Next

                Else
                    ' Hiding the list does not clear its items or Alarms1Str, so if the same
                    ' alarms return, the old items are shown again without a rebuild.
                    ListBox1.Visible = False
                    Lbl_Alarm1.Visible = False
                End If

                '----------警告
                ReDim ALarmStr(95)

                If Language = _Language.简体中文 Then
                    For i As UShort = 0 To UBound(ALarmStr)
                        ALarmStr(i) = Warn_C_real(i)
                    Next
                ElseIf Language = _Language.繁体中文 Then
                    For i As UShort = 0 To UBound(ALarmStr)
                        ALarmStr(i) = Warn_TW_real(i)
                    Next
                Else
                    For i As UShort = 0 To UBound(ALarmStr)
                        ALarmStr(i) = Warn_E_real(i)
                    Next
                End If
                ' Warnings use words 20 to 24 for texts 0 to 79, then bits 0 to 10 of word 25.
                For n = 0 To 4
                    For k = 0 To 15
                        If BitDataN(BitData(20 + n), k) = True Then
                            eve4(alarm4) = ALarmStr(n * 16 + k)
                            alarm4 += 1
                        End If
                    Next
                Next
                For k = 0 To 10
                    If BitDataN(BitData(25), k) = True Then
                        ' n is still 5 after the loop above ends, so bit k of word 25 maps to text
                        ' 5 × 16 + k, i.e. 80 to 90. This mapping depends on n not being changed
                        ' between the two loops.
                        eve4(alarm4) = ALarmStr(n * 16 + k)
                        alarm4 += 1
                    End If
                Next
                If alarm4 > 0 Then
                    ListBox4.Visible = True
                    Lbl_Alarm4.Visible = True

                    Lbl_Alarm4.Text = AlarmLbl(3) & "(" & alarm4 & ")"
                    ' The warning label toggles only its background between yellow and white,
                    ' leaving its text colour as it was.
                    If Lbl_Alarm4.BackColor = Color.Yellow Then
                        Lbl_Alarm4.BackColor = Color.White
                    Else
                        Lbl_Alarm4.BackColor = Color.Yellow

                    End If

                    For k = 0 To 19
                        If Alarms4Str(k) <> eve4(k) Then
                            ListBox4.Items.Clear()
                            Alarms4Str = eve4
                            For i As UShort = 1 To alarm4
                                ListBox4.Items.Add(eve4(i - 1))
                            Next
                            Exit For
                        End If
                    Next

                Else
                    ListBox4.Visible = False
                    Lbl_Alarm4.Visible = False

                End If


                ' ----指示-------------------------------------------

                ReDim ALarmStr(63)
                If Language = _Language.简体中文 Then
                    For i As UShort = 0 To UBound(ALarmStr)
                        ALarmStr(i) = Indicate_C_real(i)
                    Next
                ElseIf Language = _Language.繁体中文 Then
                    For i As UShort = 0 To UBound(ALarmStr)
                        ALarmStr(i) = Indicate_TW_real(i)
                    Next
                Else
                    For i As UShort = 0 To UBound(ALarmStr)
                        ALarmStr(i) = Indicate_E_real(i)
                    Next
                End If

                ' Indication words 31 to 34 give texts 0 to 63. Word 34 is masked to bits 0 to 10
                ' in place, so texts 59 to 63 are never listed.
                BitData(34) = BitData(34) And &H7FF
                For n = 0 To 3
                    For k = 0 To 15
                        If BitDataN(BitData(31 + n), k) = True Then
                            eve5(alarm5) = ALarmStr(n * 16 + k)
                            alarm5 += 1
                        End If
                    Next
                Next

                If alarm5 > 0 Then
                    ListBox5.Visible = True
                    Lbl_Alarm5.Visible = True

                    Lbl_Alarm5.Text = AlarmLbl(4) & "(" & alarm5 & ")"
                    ' The indication label flashes the same way as the shutdown label, swapping
                    ' its background and text colours on each tick.
                    If Lbl_Alarm5.BackColor = Color.LimeGreen Then
                        Lbl_Alarm5.BackColor = Color.White
                        Lbl_Alarm5.ForeColor = Color.LimeGreen
                    Else
                        Lbl_Alarm5.BackColor = Color.LimeGreen
                        Lbl_Alarm5.ForeColor = Color.White
                    End If


                    ' The indication list uses the same first-20 comparison as the shutdown list,
                    ' checked against Alarms5Str.
                    For k = 0 To 19
                        If Alarms5Str(k) <> eve5(k) Then
                            ListBox5.Items.Clear()
                            Alarms5Str = eve5
                            For i As UShort = 1 To alarm5
                                ListBox5.Items.Add(eve5(i - 1))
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
            ' An exception anywhere in the refresh is caught with no action, which leaves the
            ' labels as far as they had been updated. The timer is re-enabled here in every case.
            Timer1.Enabled = True
        End Try

    End Sub


End Class
