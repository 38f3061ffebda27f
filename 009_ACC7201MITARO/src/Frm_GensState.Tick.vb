' Refreshes every reading, status text and alarm list on the form each time Timer1 fires, working
' from the shared Define_ACC7201_MITARO.RealTimeData words, BitData bit words, configuration lists
' and Monitor_string captions. The handler first stops the timer and sets ComCmd.ReadMonitorData
' to the opposite of ComCmd.WConfig. If a communication error flag is set, it resets the view and
' leaves. Otherwise it formats raw words with units, treating 32767 and 32766 as special markers.
' It then picks captions from Monitor_string or fallback tables, drives the input, output and LED
' images, and builds three blinking alarm lists from status bits. The timer is switched back on in
' Finally, so one refresh never overlaps the next and an exception only cuts the current tick
' short.
Imports NorleNix
Imports NorleNix.Common
Partial Public Class Frm_GensState
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once per Timer1 interval. Everything after the opening lines sits in a Try whose
    ''' Finally turns the timer back on, so the next tick cannot re-enter a refresh that is still
    ''' running. An exception anywhere inside the Try is swallowed by the empty Catch. Any labels
    ''' not yet reached then keep their previous text until the next tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stopping the timer first is what keeps ticks from stacking up. The matching re-enable is
        ' the only statement in the Finally block, and it also runs after the Exit Sub taken on a
        ' communication error.
        Me.Timer1.Enabled = False
        ' ReadMonitorData is always the inverse of WConfig: True while WConfig is False and False
        ' while it is True. This assignment comes before the error check, so it is refreshed even
        ' on ticks that leave early.
        If ComCmd.WConfig Then
            ComCmd.ReadMonitorData = False
        Else
            ComCmd.ReadMonitorData = True
        End If
        ' Capacity is re-read from the sensor configuration on every tick. It is only used later,
        ' when the 油位 reading is shown with a litre figure.
        Me.Capacity = Define_ACC7201_MITARO.BigConfig_Sensor.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Sensor.油位传感器满量程).ModValue
        Try
            ' When either the data error flag or the communication error flag is set, the view is
            ' reset and the tick ends here. No monitor field below is read, so the labels keep
            ' whatever InitView leaves in them.
            If Common.ComData_Err Or Common.Com_Err Then
                Call InitView()
                ' The engine group box is handled differently by module name: for ACC7100 it stays
                ' visible but disabled, and for any other module name it is hidden.
                If Common.ModName = "ACC7100" Then
                    Me.GroupBox3.Enabled = False
                Else

                    Me.GroupBox3.Visible = False
                End If
                ' Panel2 is disabled only on the error path and re-enabled by the Else branch on
                ' every successful tick, so it follows the error state tick by tick.
                Me.Panel2.Enabled = False
                Exit Sub
            Else
                Me.Panel2.Enabled = True
            End If

            ' Get_Monitor_string is called before any Define_ACC7201_MITARO.Monitor_string field
            ' is read further down. The sensor, input and maintenance captions below therefore use
            ' whatever it leaves in Monitor_string.
            Call RWWords_ACC7201_MITARO.Get_Monitor_string()

            ' Almost every raw reading in this handler follows the same three-way test: 32767
            ' prints as "++++", 32766 as "####", and any other value is formatted with its unit.
            ' The 转速 word is printed as a raw integer, so 1500 gives "1500 r/min ".
            If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.转速) = 32767 Then
                Me.LblV_11.Text = "++++ r/min "
            ElseIf Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.转速) = 32766 Then
                Me.LblV_11.Text = "#### r/min "
            Else
                Me.LblV_11.Text = Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.转速) & " r/min "
            End If

            ' The voltage words hold tenths of a volt. Dividing by 10.0 and formatting with
            ' "###0.0" always gives one decimal, so a raw 2305 becomes "230.5 V ". The sentinel
            ' tests are made on the raw word, before the division.
            If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Gen_三相相电压平均值) = 32767 Then
                Me.LblV_12.Text = "++++ V"
            ElseIf Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Gen_三相相电压平均值) = 32766 Then
                Me.LblV_12.Text = "#### V"
            Else
                Me.LblV_12.Text = Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Gen_三相相电压平均值) / 10.0, "###0.0") & " V "
            End If

            ' The line-voltage average uses the same tenths scaling, so a raw 3998 becomes "399.8
            ' V". Unlike LblV_12, this label has no trailing space.
            If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Gen_三相线电压平均值) = 32767 Then
                Me.LblV_13.Text = "++++ V"
            ElseIf Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Gen_三相线电压平均值) = 32766 Then
                Me.LblV_13.Text = "#### V"
            Else
                Me.LblV_13.Text = Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Gen_三相线电压平均值) / 10.0, "###0.0") & " V"
            End If

            ' When the 发动机类型 setting is 0, the engine group box is disabled and its value labels
            ' are blanked. Its visibility in that case depends on the 型号品牌 word: the box is hidden
            ' only when that word equals 4000. Any other setting shows and enables the box and
            ' refreshes every engine, SCR and display reading inside it.
            If Define_ACC7201_MITARO.BigConfig_Engine.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Engine.发动机类型).ModValue = 0 Then
                If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.型号品牌) = 4000 Then
                    Me.GroupBox3.Visible = False
                Else
                    Me.GroupBox3.Visible = True
                End If
                Me.GroupBox3.Enabled = False

                ' The loop variable is typed Label, so each child control of GroupBox3 is cast to
                ' Label. Only Labels may be placed in that box; any other control would make the
                ' cast throw and end the tick in the Catch. Only labels whose name starts with
                ' "LblV" are blanked, so caption labels keep their text.
                For Each lbl As Label In Me.GroupBox3.Controls
                    If lbl.Name.StartsWith("LblV") Then
                        lbl.Text = "- - -"
                    End If
                Next
            Else
                ' Showing and enabling the box here undoes the hidden or disabled state left by an
                ' error tick or by the 发动机类型 = 0 branch.
                Me.GroupBox3.Visible = True
                Me.GroupBox3.Enabled = True

                ' The kPa pressures are shown unscaled, so a raw 420 reads "420kPa". The sentinel
                ' checks come first; without them, 32767 and 32766 would be printed as real
                ' pressures.
                If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_主供油压力) = 32767 Then
                    Me.LblV_31.Text = "++++kPa"
                ElseIf Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_主供油压力) = 32766 Then
                    Me.LblV_31.Text = "####kPa"
                Else
                    Me.LblV_31.Text = Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_主供油压力) & "kPa"
                End If


                ' The temperature words pass through Common_ACC7201_MITARO.Cint16 before display.
                ' Fahrenheit is derived from that same value as 32 + C × 1.8, rounded by the "0"
                ' format, so 85 reads "85°C,185°F" and 90 reads "90°C,194°F". The sentinel checks
                ' use the raw word, before conversion.
                If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_主供油温度) = 32767 Then
                    Me.LblV_32.Text = "++++°C,++++°F"
                ElseIf Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_主供油温度) = 32766 Then
                    Me.LblV_32.Text = "####°C,####°F"
                Else
                    Me.LblV_32.Text = Common_ACC7201_MITARO.Cint16(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_主供油温度)) & "°C," & Format(32 + Common_ACC7201_MITARO.Cint16(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_主供油温度)) * 1.8, "0") & "°F"
                End If
                ' The 主回油温度 word uses the identical pattern; a value of 0 prints "0°C,32°F".
                If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_主回油温度) = 32767 Then
                    Me.LblV_33.Text = "++++°C,++++°F"
                ElseIf Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_主回油温度) = 32766 Then
                    Me.LblV_33.Text = "####°C,####°F"
                Else
                    Me.LblV_33.Text = Common_ACC7201_MITARO.Cint16(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_主回油温度)) & "°C," & Format(32 + Common_ACC7201_MITARO.Cint16(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_主回油温度)) * 1.8, "0") & "°F"
                End If

                ' The 润滑油温度 word shares the temperature format, including the Cint16 step.
                If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_润滑油温度) = 32767 Then
                    Me.LblV_34.Text = "++++°C,++++°F"
                ElseIf Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_润滑油温度) = 32766 Then
                    Me.LblV_34.Text = "####°C,####°F"
                Else
                    Me.LblV_34.Text = Common_ACC7201_MITARO.Cint16(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_润滑油温度)) & "°C," & Format(32 + Common_ACC7201_MITARO.Cint16(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_润滑油温度)) * 1.8, "0") & "°F"

                End If

                ' The same °C/°F formula applies to 发动机冷却液温度. A value of -10 from Cint16 gives
                ' "-10°C,14°F", because -18 + 32 = 14.
                If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_发动机冷却液温度) = 32767 Then
                    Me.LblV_35.Text = "++++°C,++++°F"
                ElseIf Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_发动机冷却液温度) = 32766 Then
                    Me.LblV_35.Text = "####°C,####°F"
                Else
                    Me.LblV_35.Text = Common_ACC7201_MITARO.Cint16(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_发动机冷却液温度)) & "°C," & Format(32 + Common_ACC7201_MITARO.Cint16(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_发动机冷却液温度)) * 1.8, "0") & "°F"
                End If

                ' 润滑油压力 is shown unscaled in kPa, like 主供油压力. No bar or psi conversion is done for
                ' this label.
                If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_润滑油压力) = 32767 Then
                    Me.LblV_36.Text = "++++kPa"
                ElseIf Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_润滑油压力) = 32766 Then
                    Me.LblV_36.Text = "####kPa"
                Else
                    Me.LblV_36.Text = Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_润滑油压力) & "kPa"
                End If

                ' No scaling is applied to 发动机油量百分比; the raw word is simply followed by "%", so 75
                ' reads "75%".
                If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_发动机油量百分比) = 32767 Then
                    Me.LblV_37.Text = "++++%"
                ElseIf Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_发动机油量百分比) = 32766 Then
                    Me.LblV_37.Text = "####%"
                Else
                    Me.LblV_37.Text = Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_发动机油量百分比) & "%"
                End If

                ' 进气压力 is also printed unscaled with a "kPa" suffix.
                If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_进气压力) = 32767 Then
                    Me.LblV_38.Text = "++++kPa"
                ElseIf Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_进气压力) = 32766 Then
                    Me.LblV_38.Text = "####kPa"
                Else
                    Me.LblV_38.Text = Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_进气压力) & "kPa"
                End If

                ' 瞬时油耗 is stored in tenths of a litre per hour, so a raw 123 becomes "12.3 L/h".
                ' The "#######0.0" pattern allows up to eight integer digits without padding.
                If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_瞬时油耗) = 32767 Then
                    Me.LblV_39.Text = "++++ L/h"
                ElseIf Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_瞬时油耗) = 32766 Then
                    Me.LblV_39.Text = "#### L/h"
                Else
                    Me.LblV_39.Text = Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_瞬时油耗) / 10.0, "#######0.0") & " L/h"
                End If

                ' The 累积油耗 total is split across a high and a low word. The high word is shifted
                ' left 16 bits and the low word added, so high 1 and low 500 give 65536 + 500 =
                ' 66036 L. The markers here are the 32-bit values &H7FFFFFFF and &H7FFFFFFE, not
                ' 32767 and 32766.
                If ((CInt(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_累积油耗高位)) << 16) + Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_累积油耗低位)) = &H7FFFFFFF Then
                    Me.LblV_310.Text = "++++ L"
                ElseIf ((CInt(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_累积油耗高位)) << 16) + Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_累积油耗低位)) = &H7FFFFFFE Then
                    Me.LblV_310.Text = "#### L"
                Else
                    Me.LblV_310.Text = ((CInt(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_累积油耗高位)) << 16) + Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_累积油耗低位)) & " L"
                End If

                ' 发电机负荷 goes through Cint16 before printing, and the label uses a " %" suffix with
                ' a space.
                If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_发电机负荷) = 32767 Then
                    Me.LblV_311.Text = "++++ %"
                ElseIf Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_发电机负荷) = 32766 Then
                    Me.LblV_311.Text = "#### %"
                Else
                    Me.LblV_311.Text = Common_ACC7201_MITARO.Cint16(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_发电机负荷)) & " %"
                End If
                ' This NOx concentration label and LblV_314 further down use the same
                ' sentinel-then-Cint16 pattern, both printed with " %".
                If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.SCR_SCR后处理器1氮氧化物传感器后电装置处理前的NOx浓度) = 32767 Then
                    Me.LblV_312.Text = "++++ %"
                ElseIf Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.SCR_SCR后处理器1氮氧化物传感器后电装置处理前的NOx浓度) = 32766 Then
                    Me.LblV_312.Text = "#### %"
                Else
                    Me.LblV_312.Text = Common_ACC7201_MITARO.Cint16(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.SCR_SCR后处理器1氮氧化物传感器后电装置处理前的NOx浓度)) & " %"
                End If

                ' This status word is decoded from its two lowest bits instead of being compared
                ' whole. 32766 shows "- - -", (value And 3) = 1 shows "Yes", 0 shows "No", and 2
                ' or 3 fall through to "- - -". There is no separate 32767 branch: 32767 And 3 is
                ' 3, so it also ends as "- - -".
                If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.SCR_SCR后处理器1怠速调节状态) = 32766 Then
                    Me.LblV_313.Text = "- - -"
                ElseIf (Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.SCR_SCR后处理器1怠速调节状态) And 3) = 1 Then
                    Me.LblV_313.Text = "Yes"
                ElseIf (Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.SCR_SCR后处理器1怠速调节状态) And 3) = 0 Then
                    Me.LblV_313.Text = "No"
                Else
                    Me.LblV_313.Text = "- - -"
                End If


                If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.SCR_SCR后处理器1氮氧化物传感器后宣传装置处理后的NOx浓度) = 32767 Then
                    Me.LblV_314.Text = "++++ %"
                ElseIf Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.SCR_SCR后处理器1氮氧化物传感器后宣传装置处理后的NOx浓度) = 32766 Then
                    Me.LblV_314.Text = "#### %"
                Else
                    Me.LblV_314.Text = Common_ACC7201_MITARO.Cint16(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.SCR_SCR后处理器1氮氧化物传感器后宣传装置处理后的NOx浓度)) & " %"
                End If

                ' LblV_2 shows the SCR_DPF后处理1剩余油寿命 word after Cint16 as a percentage, so 42
                ' becomes "42 %".
                If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.SCR_DPF后处理1剩余油寿命) = 32767 Then
                    Me.LblV_2.Text = "++++ %"
                ElseIf Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.SCR_DPF后处理1剩余油寿命) = 32766 Then
                    Me.LblV_2.Text = "#### %"
                Else
                    Me.LblV_2.Text = Common_ACC7201_MITARO.Cint16(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.SCR_DPF后处理1剩余油寿命)) & " %"

                End If
                ' Both turbine exhaust temperatures use the shared °C/°F formula; 500 gives
                ' "500°C,932°F".
                If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_涡轮1后排气温度1) = 32767 Then
                    Me.LblV_4.Text = "++++°C,++++°F"
                ElseIf Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_涡轮1后排气温度1) = 32766 Then
                    Me.LblV_4.Text = "####°C,####°F"
                Else
                    Me.LblV_4.Text = Common_ACC7201_MITARO.Cint16(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_涡轮1后排气温度1)) & "°C," & Format(32 + Common_ACC7201_MITARO.Cint16(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_涡轮1后排气温度1)) * 1.8, "0") & "°F"
                End If
                If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_涡轮2后排气温度2) = 32767 Then
                    Me.LblV_5.Text = "++++°C,++++°F"
                ElseIf Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_涡轮2后排气温度2) = 32766 Then
                    Me.LblV_5.Text = "####°C,####°F"
                Else
                    Me.LblV_5.Text = Common_ACC7201_MITARO.Cint16(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_涡轮2后排气温度2)) & "°C," & Format(32 + Common_ACC7201_MITARO.Cint16(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_涡轮2后排气温度2)) * 1.8, "0") & "°F"

                End If
                ' LblV_91 and LblV_92 inside the engine box repeat the readings that LblV_20 and
                ' LblV_21 show outside it. Changing one pair's format without the other makes the
                ' two displays disagree.
                If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_发动机冷却液显示值) = 32767 Then
                    Me.LblV_91.Text = "++++°C,++++°F"
                ElseIf Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_发动机冷却液显示值) = 32766 Then
                    Me.LblV_91.Text = "####°C,####°F"
                Else
                    Me.LblV_91.Text = Common_ACC7201_MITARO.Cint16(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_发动机冷却液显示值)) & "°C," & Format(32 + Common_ACC7201_MITARO.Cint16(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_发动机冷却液显示值)) * 1.8, "0") & "°F"
                End If
                If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_主供油压力显示) = 32767 Then
                    Me.LblV_92.Text = "++++kPa,++++bar,++++psi"
                ElseIf Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_主供油压力显示) = 32766 Then
                    Me.LblV_92.Text = "####kPa,####bar,####psi"
                Else
                    ' When the 主供油压力显示单位类型 setting is 3, the raw word is read as bar. A raw 5
                    ' prints "0.5MPa(5.0bar)72.5psi", using ÷10 for MPa and ×14.5 for psi. For any
                    ' other setting the word is read as kPa: 350 prints "350kPa,3.50bar,50.75psi",
                    ' using ÷100 for bar and ×0.145 for psi.
                    If Define_ACC7201_MITARO.BigConfig_Sensor.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Sensor.主供油压力显示单位类型).ModValue = 3 Then
                        Me.LblV_92.Text = Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_主供油压力显示) / 10.0, "0.0") & "MPa" & "(" & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_主供油压力显示), "0.0") & "bar)" & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_主供油压力显示) * 14.5, "0.0") & "psi"
                    Else
                        Me.LblV_92.Text = Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_主供油压力显示) & "kPa," & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_主供油压力显示) / 100.0, "0.00") & "bar," & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_主供油压力显示) * 0.145, "0.00") & "psi"
                    End If
                End If
            End If

            ' From here on the labels sit outside the 发动机类型 test, so they update on every
            ' successful tick even while GroupBox3 is disabled or hidden.
            If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_发动机冷却液显示值) = 32767 Then
                Me.LblV_20.Text = "++++°C,++++°F"
            ElseIf Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_发动机冷却液显示值) = 32766 Then
                Me.LblV_20.Text = "####°C,####°F"
            Else
                Me.LblV_20.Text = Common_ACC7201_MITARO.Cint16(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_发动机冷却液显示值)) & "°C," & Format(32 + Common_ACC7201_MITARO.Cint16(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_发动机冷却液显示值)) * 1.8, "0") & "°F"
            End If
            ' LblV_21 uses the same unit switch as LblV_92: a setting of 3 gives MPa/bar/psi, and
            ' anything else gives kPa/bar/psi.
            If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_主供油压力显示) = 32767 Then
                Me.LblV_21.Text = "++++kPa,++++bar,++++psi"
            ElseIf Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_主供油压力显示) = 32766 Then
                Me.LblV_21.Text = "####kPa,####bar,####psi"
            Else
                If Define_ACC7201_MITARO.BigConfig_Sensor.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Sensor.主供油压力显示单位类型).ModValue = 3 Then
                    Me.LblV_21.Text = Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_主供油压力显示) / 10.0, "0.0") & "MPa" & "(" & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_主供油压力显示), "0.0") & "bar)" & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_主供油压力显示) * 14.5, "0.0") & "psi"
                Else
                    Me.LblV_21.Text = Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_主供油压力显示) & "kPa," & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_主供油压力显示) / 100.0, "0.00") & "bar," & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_主供油压力显示) * 0.145, "0.00") & "psi"
                End If
            End If

            ' A 油位传感器类型及显示格式 setting of 1 adds a litre figure: litres = 油位 × Capacity / 100,
            ' rounded by "0". With 油位 60 and Capacity 250 the label reads "60%,150L". Any other
            ' setting shows the percentage only.
            If Define_ACC7201_MITARO.BigConfig_Sensor.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Sensor.油位传感器类型及显示格式).ModValue = 1 Then
                If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.油位) = 32767 Then
                    Me.LblV_61.Text = "++++%,++++L"
                ElseIf Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.油位) = 32766 Then
                    Me.LblV_61.Text = "####%,####L"
                Else
                    Me.LblV_61.Text = Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.油位) & "%," & Format((Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.油位) * Capacity) / 100, "0") & "L"
                End If
            Else
                If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.油位) = 32767 Then
                    Me.LblV_61.Text = "++++%"
                ElseIf Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.油位) = 32766 Then
                    Me.LblV_61.Text = "####%"
                Else
                    Me.LblV_61.Text = Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.油位) & "%"
                End If
            End If


            ' 主供油压力数值 is always shown as kPa with bar and psi conversions; unlike LblV_21, it does
            ' not consult the unit setting. A raw 250 gives "250kPa,2.50bar,36.25psi".
            If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.主供油压力数值) = 32767 Then
                Me.LblV_62.Text = "++++kPa,++++bar,++++psi"
            ElseIf Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.主供油压力数值) = 32766 Then
                Me.LblV_62.Text = "####kPa,####bar,####psi"
            Else
                Me.LblV_62.Text = Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.主供油压力数值) & "kPa," & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.主供油压力数值) / 100.0, "0.00") & "bar," & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.主供油压力数值) * 0.145, "0.00") & "psi"
            End If


            ' 主供油温度数值 uses the shared temperature formula, so 25 gives "25°C,77°F".
            If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.主供油温度数值) = 32767 Then
                Me.LblV_63.Text = "++++°C,++++°F"
            ElseIf Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.主供油温度数值) = 32766 Then
                Me.LblV_63.Text = "####°C,####°F"
            Else
                Me.LblV_63.Text = Common_ACC7201_MITARO.Cint16(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.主供油温度数值)) & "°C," & Format(32 + Common_ACC7201_MITARO.Cint16(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.主供油温度数值)) * 1.8, "0") & "°F"
            End If
            '###############################################################################################
            If Trim(Define_ACC7201_MITARO.Monitor_string.传感器3字符串) = "" Then
                ' Sensor captions come from Monitor_string when it holds any non-blank text. A
                ' blank or whitespace-only string falls back to the ConfigSensorStr table: sensor
                ' 3 uses index 0, sensor 4 index 1, and so on up to sensor 10 at index 7.
                Me.LblC_22.Text = ConfigSensorStr(0)
            Else
                Me.LblC_22.Text = Define_ACC7201_MITARO.Monitor_string.传感器3字符串
            End If

            ' 油位32数值 is printed as a plain percentage in LblV_22, with the usual sentinel
            ' handling.
            If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.油位32数值) = 32767 Then
                Me.LblV_22.Text = "++++%"
            ElseIf Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.油位32数值) = 32766 Then
                Me.LblV_22.Text = "####%"
            Else
                Me.LblV_22.Text = Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.油位32数值) & "%"
            End If
            If Trim(Define_ACC7201_MITARO.Monitor_string.传感器4字符串) = "" Then
                Me.LblC_23.Text = ConfigSensorStr(1)
            Else
                Me.LblC_23.Text = Define_ACC7201_MITARO.Monitor_string.传感器4字符串
            End If
            ' ReadConfigSensor receives the sensor's type, curve and unit configuration indices,
            ' its JianKong value index, the caption and value labels, and a flag. The flag is True
            ' only when the 选检传感器4 setting equals a given value: 2 for sensor 4, 3 for sensor 5,
            ' and so on up to 8 for sensor 10. At most one of these seven calls therefore gets
            ' True on a tick.
            ReadConfigSensor(Mod_Enum_ACC7201_MITARO.Config_Sensor.传感器4类型, Mod_Enum_ACC7201_MITARO.Config_Sensor.传感器4曲线类型, Mod_Enum_ACC7201_MITARO.Config_Sensor.传感器4显示单位, Mod_Enum_ACC7201_MITARO.JianKong.传感器4数值, Me.LblC_23, Me.LblV_23, Define_ACC7201_MITARO.BigConfig_Sensor.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Sensor.选检传感器4).ModValue = 2)
            If Trim(Define_ACC7201_MITARO.Monitor_string.传感器5字符串) = "" Then
                Me.LblC_23_1.Text = ConfigSensorStr(2)
            Else
                Me.LblC_23_1.Text = Define_ACC7201_MITARO.Monitor_string.传感器5字符串
            End If
            ReadConfigSensor(Mod_Enum_ACC7201_MITARO.Config_Sensor.传感器5类型, Mod_Enum_ACC7201_MITARO.Config_Sensor.传感器5曲线类型, Mod_Enum_ACC7201_MITARO.Config_Sensor.传感器5显示单位, Mod_Enum_ACC7201_MITARO.JianKong.传感器5数值, Me.LblC_23_1, Me.LblV_23_1, Define_ACC7201_MITARO.BigConfig_Sensor.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Sensor.选检传感器4).ModValue = 3)
            If Trim(Define_ACC7201_MITARO.Monitor_string.传感器6字符串) = "" Then
                Me.LblC_24.Text = ConfigSensorStr(3)
            Else
                Me.LblC_24.Text = Define_ACC7201_MITARO.Monitor_string.传感器6字符串
            End If
            ReadConfigSensor(Mod_Enum_ACC7201_MITARO.Config_Sensor.传感器6类型, Mod_Enum_ACC7201_MITARO.Config_Sensor.传感器6曲线类型, Mod_Enum_ACC7201_MITARO.Config_Sensor.传感器6显示单位, Mod_Enum_ACC7201_MITARO.JianKong.传感器6数值, Me.LblC_24, Me.LblV_24, Define_ACC7201_MITARO.BigConfig_Sensor.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Sensor.选检传感器4).ModValue = 4)


            If Trim(Define_ACC7201_MITARO.Monitor_string.传感器7字符串) = "" Then
                Me.LblC_25.Text = ConfigSensorStr(4)
            Else
                Me.LblC_25.Text = Define_ACC7201_MITARO.Monitor_string.传感器7字符串
            End If
            ReadConfigSensor(Mod_Enum_ACC7201_MITARO.Config_Sensor.传感器7类型, Mod_Enum_ACC7201_MITARO.Config_Sensor.传感器7曲线类型, Mod_Enum_ACC7201_MITARO.Config_Sensor.传感器7显示单位, Mod_Enum_ACC7201_MITARO.JianKong.传感器7数值, Me.LblC_25, Me.LblV_25, Define_ACC7201_MITARO.BigConfig_Sensor.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Sensor.选检传感器4).ModValue = 5)
            If Trim(Define_ACC7201_MITARO.Monitor_string.传感器8字符串) = "" Then
                Me.LblC_26.Text = ConfigSensorStr(5)
            Else
                Me.LblC_26.Text = Define_ACC7201_MITARO.Monitor_string.传感器8字符串
            End If
            ReadConfigSensor(Mod_Enum_ACC7201_MITARO.Config_Sensor.传感器8类型, Mod_Enum_ACC7201_MITARO.Config_Sensor.传感器8曲线类型, Mod_Enum_ACC7201_MITARO.Config_Sensor.传感器8显示单位, Mod_Enum_ACC7201_MITARO.JianKong.传感器8数值, Me.LblC_26, Me.LblV_26, Define_ACC7201_MITARO.BigConfig_Sensor.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Sensor.选检传感器4).ModValue = 6)
            If Trim(Define_ACC7201_MITARO.Monitor_string.传感器9字符串) = "" Then
                Me.LblC_27.Text = ConfigSensorStr(6)
            Else
                Me.LblC_27.Text = Define_ACC7201_MITARO.Monitor_string.传感器9字符串
            End If
            ReadConfigSensor(Mod_Enum_ACC7201_MITARO.Config_Sensor.传感器9类型, Mod_Enum_ACC7201_MITARO.Config_Sensor.传感器9曲线类型, Mod_Enum_ACC7201_MITARO.Config_Sensor.传感器9显示单位, Mod_Enum_ACC7201_MITARO.JianKong.传感器9数值, Me.LblC_27, Me.LblV_27, Define_ACC7201_MITARO.BigConfig_Sensor.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Sensor.选检传感器4).ModValue = 7)
            If Trim(Define_ACC7201_MITARO.Monitor_string.传感器10字符串) = "" Then
                Me.LblC_28.Text = ConfigSensorStr(7)
            Else
                Me.LblC_28.Text = Define_ACC7201_MITARO.Monitor_string.传感器10字符串
            End If
            ReadConfigSensor(Mod_Enum_ACC7201_MITARO.Config_Sensor.传感器10类型, Mod_Enum_ACC7201_MITARO.Config_Sensor.传感器10曲线类型, Mod_Enum_ACC7201_MITARO.Config_Sensor.传感器10显示单位, Mod_Enum_ACC7201_MITARO.JianKong.传感器10数值, Me.LblC_28, Me.LblV_28, Define_ACC7201_MITARO.BigConfig_Sensor.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Sensor.选检传感器4).ModValue = 8)

            ' A 0 for the SCR后处理器车型 setting greys out Label2 and Label4 and blanks Label2. Any
            ' other value enables both labels and shows the Engine_DEF油位 word.
            If Define_ACC7201_MITARO.BigConfig_Engine.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Engine.SCR后处理器车型).ModValue = 0 Then
                Me.Label2.Enabled = False
                Me.Label4.Enabled = False
                Me.Label2.Text = "- - -"
            Else
                Me.Label2.Enabled = True
                Me.Label4.Enabled = True
                ' Here 32766 is tested before 32767, the reverse of the other blocks, and neither
                ' marker carries a unit. Normal values pass through SharedFun.Cint16 and are shown
                ' as kPa, bar (÷100) and psi (×0.145), so 200 gives "200kPa,2.00bar,29.00psi".
                If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_DEF油位) = 32766 Then
                    Me.Label2.Text = "####"
                ElseIf Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_DEF油位) = 32767 Then
                    Me.Label2.Text = "++++"
                Else
                    Me.Label2.Text = SharedFun.Cint16(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_DEF油位)) & "kPa," & Format(SharedFun.Cint16(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_DEF油位)) / 100.0, "0.00") & "bar," & Format(SharedFun.Cint16(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.Engine_DEF油位)) * 0.145, "0.00") & "psi"
                End If
            End If
            ' This overwrites the text that the sensor 10 ReadConfigSensor call wrote to LblV_28,
            ' so this text is what stays on screen. It has no sentinel check: 32767 prints as
            ' "32767%".
            Me.LblV_28.Text = Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.油位32数值) & "%"

            '############################################################################################

            '开关量输入1～10
            Me.LblC_41.Text = GetInputString(Mod_Enum_ACC7201_MITARO.Config_Input.开关量输入口1设置, Define_ACC7201_MITARO.Monitor_string.开关量输入口1显示字符串, 1)
            ' Each input caption is built by GetInputString from the input's configuration index,
            ' its Monitor_string caption and its 1-based port number. Inputs 1 to 10 map to
            ' LblC_41 through LblC_50.
            Me.LblC_42.Text = GetInputString(Mod_Enum_ACC7201_MITARO.Config_Input.开关量输入口2设置, Define_ACC7201_MITARO.Monitor_string.开关量输入口2显示字符串, 2)
            Me.LblC_43.Text = GetInputString(Mod_Enum_ACC7201_MITARO.Config_Input.开关量输入口3设置, Define_ACC7201_MITARO.Monitor_string.开关量输入口3显示字符串, 3)
            Me.LblC_44.Text = GetInputString(Mod_Enum_ACC7201_MITARO.Config_Input.开关量输入口4设置, Define_ACC7201_MITARO.Monitor_string.开关量输入口4显示字符串, 4)
            Me.LblC_45.Text = GetInputString(Mod_Enum_ACC7201_MITARO.Config_Input.开关量输入口5设置, Define_ACC7201_MITARO.Monitor_string.开关量输入口5显示字符串, 5)
            Me.LblC_46.Text = GetInputString(Mod_Enum_ACC7201_MITARO.Config_Input.开关量输入口6设置, Define_ACC7201_MITARO.Monitor_string.开关量输入口6显示字符串, 6)
            Me.LblC_47.Text = GetInputString(Mod_Enum_ACC7201_MITARO.Config_Input.开关量输入口7设置, Define_ACC7201_MITARO.Monitor_string.开关量输入口7显示字符串, 7)
            Me.LblC_48.Text = GetInputString(Mod_Enum_ACC7201_MITARO.Config_Input.开关量输入口8设置, Define_ACC7201_MITARO.Monitor_string.开关量输入口8显示字符串, 8)

            Me.LblC_49.Text = GetInputString(Mod_Enum_ACC7201_MITARO.Config_Input.开关量输入口9设置, Define_ACC7201_MITARO.Monitor_string.开关量输入口9显示字符串, 9)
            Me.LblC_50.Text = GetInputString(Mod_Enum_ACC7201_MITARO.Config_Input.开关量输入口10设置, Define_ACC7201_MITARO.Monitor_string.开关量输入口10显示字符串, 10)

            ' Inputs 1 to 10 are drawn from positions 1 to 10 of the 开入17_32 bit word. Position 0
            ' of the same word is read separately for Pic_Stop just below.
            Call DigitalDisplayN(Me.Pic_Input1, Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.开入17_32), 1)
            Call DigitalDisplayN(Me.Pic_Input2, Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.开入17_32), 2)
            Call DigitalDisplayN(Me.Pic_Input3, Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.开入17_32), 3)
            Call DigitalDisplayN(Me.Pic_Input4, Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.开入17_32), 4)
            Call DigitalDisplayN(Me.Pic_Input5, Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.开入17_32), 5)
            Call DigitalDisplayN(Me.Pic_Input6, Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.开入17_32), 6)
            Call DigitalDisplayN(Me.Pic_Input7, Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.开入17_32), 7)
            Call DigitalDisplayN(Me.Pic_Input8, Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.开入17_32), 8)
            Call DigitalDisplayN(Me.Pic_Input9, Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.开入17_32), 9)
            Call DigitalDisplayN(Me.Pic_Input10, Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.开入17_32), 10)

            '急停
            If BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.开入17_32), 0) Then
                ' Bit 0 of 开入17_32 switches Pic_Stop between the 急停_合 and 急停_断 resource images.
                Me.Pic_Stop.Image = My.Resources.急停_合
            Else
                Me.Pic_Stop.Image = My.Resources.急停_断
            End If
            '开关量输出1~10
            Me.LblC_81.Text = GetOutputString(Mod_Enum_ACC7201_MITARO.Config_Output.开关量输出口1设置, 1)
            ' Output captions come from GetOutputString with the output's configuration index and
            ' its 1-based number. Unlike the inputs, no Monitor_string text is passed.
            Me.LblC_82.Text = GetOutputString(Mod_Enum_ACC7201_MITARO.Config_Output.开关量输出口2设置, 2)
            Me.LblC_83.Text = GetOutputString(Mod_Enum_ACC7201_MITARO.Config_Output.开关量输出口3设置, 3)
            Me.LblC_84.Text = GetOutputString(Mod_Enum_ACC7201_MITARO.Config_Output.开关量输出口4设置, 4)
            Me.LblC_85.Text = GetOutputString(Mod_Enum_ACC7201_MITARO.Config_Output.开关量输出口5设置, 5)
            Me.LblC_86.Text = GetOutputString(Mod_Enum_ACC7201_MITARO.Config_Output.开关量输出口6设置, 6)
            Me.LblC_87.Text = GetOutputString(Mod_Enum_ACC7201_MITARO.Config_Output.开关量输出口7设置, 7)
            Me.LblC_88.Text = GetOutputString(Mod_Enum_ACC7201_MITARO.Config_Output.开关量输出口8设置, 8)
            Me.LblC_89.Text = GetOutputString(Mod_Enum_ACC7201_MITARO.Config_Output.开关量输出口9设置, 9)
            Me.LblC_90.Text = GetOutputString(Mod_Enum_ACC7201_MITARO.Config_Output.开关量输出口10设置, 10)

            ' The LED positions are shifted by one: output 1 reads position 2 of 开出1_16, and
            ' output 10 reads position 11. Any new output must keep this offset.
            Call LedDisplayN1(Me.Pic_Output1, Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.开出1_16), 2)
            Call LedDisplayN1(Me.Pic_Output2, Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.开出1_16), 3)
            Call LedDisplayN1(Me.Pic_Output3, Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.开出1_16), 4)
            Call LedDisplayN1(Me.Pic_Output4, Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.开出1_16), 5)
            Call LedDisplayN1(Me.Pic_Output5, Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.开出1_16), 6)
            Call LedDisplayN1(Me.Pic_Output6, Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.开出1_16), 7)
            Call LedDisplayN1(Me.Pic_Output7, Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.开出1_16), 8)
            Call LedDisplayN1(Me.Pic_Output8, Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.开出1_16), 9)
            Call LedDisplayN1(Me.Pic_Output9, Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.开出1_16), 10)
            Call LedDisplayN1(Me.Pic_Output10, Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.开出1_16), 11)

            ' RemoteOutput gets each output's configuration index and its pair of buttons, Btn_n1
            ' and Btn_n2, with one call per output from 1 to 10.
            Call RemoteOutput(Mod_Enum_ACC7201_MITARO.Config_Output.开关量输出口1设置, Me.Btn_11, Me.Btn_12)
            Call RemoteOutput(Mod_Enum_ACC7201_MITARO.Config_Output.开关量输出口2设置, Me.Btn_21, Me.Btn_22)
            Call RemoteOutput(Mod_Enum_ACC7201_MITARO.Config_Output.开关量输出口3设置, Me.Btn_31, Me.Btn_32)
            Call RemoteOutput(Mod_Enum_ACC7201_MITARO.Config_Output.开关量输出口4设置, Me.Btn_41, Me.Btn_42)
            Call RemoteOutput(Mod_Enum_ACC7201_MITARO.Config_Output.开关量输出口5设置, Me.Btn_51, Me.Btn_52)
            Call RemoteOutput(Mod_Enum_ACC7201_MITARO.Config_Output.开关量输出口6设置, Me.Btn_61, Me.Btn_62)
            Call RemoteOutput(Mod_Enum_ACC7201_MITARO.Config_Output.开关量输出口7设置, Me.Btn_71, Me.Btn_72)
            Call RemoteOutput(Mod_Enum_ACC7201_MITARO.Config_Output.开关量输出口8设置, Me.Btn_81, Me.Btn_82)
            Call RemoteOutput(Mod_Enum_ACC7201_MITARO.Config_Output.开关量输出口9设置, Me.Btn_91, Me.Btn_92)
            Call RemoteOutput(Mod_Enum_ACC7201_MITARO.Config_Output.开关量输出口10设置, Me.Btn_101, Me.Btn_102)
            '报警复位
            If BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.开出33_48), 0) Then
                ' Bit 0 of the 开出33_48 word lights PictureBox7 red; otherwise the image is grey.
                PictureBox7.Image = My.Resources.Led_Q_red
            Else
                PictureBox7.Image = My.Resources.Led_Q_gray
            End If

            ' Bit 11 of 控制模式和系统状态第01字节 lights PictureBox9. The same bit is tested again in the
            ' state-text chain below, where it selects the stop-mode text.
            If BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第01字节), 11) Then   '控制模式--待机
                PictureBox9.Image = My.Resources.Led_Q_red
            Else
                PictureBox9.Image = My.Resources.Led_Q_gray
            End If
            ' LblV_111 gets exactly one status text per tick, chosen by priority. Bit 12 of 第01字节
            ' wins first, then bit 8 of 第42字节, then the 机组状态 word. LblC_112 and LblV_112 are
            ' hidden in every branch except the nonzero-state one, which decides their visibility
            ' further down.
            If BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第01字节), 12) Then
                ' Language choice follows the same three-way pattern throughout: 简体中文, 繁体中文, and
                ' English for any other value.
                If Language = _Language.简体中文 Then
                    Me.LblV_111.Text = "ECU测试模式"
                ElseIf Language = _Language.繁体中文 Then
                    Me.LblV_111.Text = "ECU測試模式"
                Else
                    Me.LblV_111.Text = "ECU Test Mode"
                End If
                Me.LblC_112.Visible = False
                Me.LblV_112.Visible = False
            Else
                If BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第42字节), 8) Then
                    If Language = _Language.简体中文 Then
                        Me.LblV_111.Text = "怠速运行"
                    ElseIf Language = _Language.繁体中文 Then
                        Me.LblV_111.Text = "怠速運行"
                    Else
                        Me.LblV_111.Text = "Idle Runing"
                    End If
                    Me.LblC_112.Visible = False
                    Me.LblV_112.Visible = False
                Else
                    ' With 机组状态 0, the first matching test in this ordered chain sets the text.
                    ' The order is: 系统状态 bits 15, 13 and 14; 第42字节 bit 9; a 遥控模式 setting of 1;
                    ' 第42字节 bits 10, 8, 12, 13, 14 and 15; then 第01字节 bits 11 and 10. If 系统状态 bits
                    ' 13 and 15 are both set, only the bit 15 text appears, so reordering these
                    ' tests changes what is shown.
                    If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.机组状态) = 0 Then
                        If Language = _Language.简体中文 Then
                            If BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.系统状态), 15) Then
                                Me.LblV_111.Text = "信用管控,请联系服务商"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.系统状态), 13) Then
                                Me.LblV_111.Text = "维保限制,请联系服务商"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.系统状态), 14) Then
                                Me.LblV_111.Text = "云猫离线锁机"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第42字节), 9) Then
                                Me.LblV_111.Text = "报警停机禁止"
                            ElseIf Define_ACC7201_MITARO.BigConfig_Module.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Module.遥控模式).ModValue = 1 Then
                                Me.LblV_111.Text = "越控模式"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第42字节), 10) Then
                                Me.LblV_111.Text = "仪表模式"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第42字节), 8) Then
                                Me.LblV_111.Text = "怠速模式"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第42字节), 12) Then
                                '自动停机禁止
                                Me.LblV_111.Text = "自动停机禁止"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第42字节), 13) Then

                                '远程开机禁止！
                                Me.LblV_111.Text = "远程开机禁止"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第42字节), 14) Then
                                '定时开机禁止
                                Me.LblV_111.Text = "定时开机禁止"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第42字节), 15) Then
                                '在定时不开机时间内！
                                Me.LblV_111.Text = "在定时不开机时间内"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第01字节), 11) Then
                                Me.LblV_111.Text = "停机模式"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第01字节), 10) Then
                                Me.LblV_111.Text = "手动模式"
                            Else
                                ' When no flag matches, GensState_C is indexed with the 机组状态 word,
                                ' which is 0 on this path.
                                Me.LblV_111.Text = GensState_C(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.机组状态))

                            End If
                        ElseIf Language = _Language.繁体中文 Then
                            ' The 繁体中文 and English chains test the same conditions in the same
                            ' order as the 简体中文 one. A new condition has to be added to all three
                            ' for the languages to agree.
                            If BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.系统状态), 15) Then
                                Me.LblV_111.Text = "信用管控,請聯繫服務商"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.系统状态), 13) Then
                                Me.LblV_111.Text = "維保限制,請聯繫服務商"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.系统状态), 14) Then
                                Me.LblV_111.Text = "雲貓離線鎖機"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第42字节), 9) Then
                                Me.LblV_111.Text = "報警停機禁止"
                            ElseIf Define_ACC7201_MITARO.BigConfig_Module.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Module.遥控模式).ModValue = 1 Then
                                Me.LblV_111.Text = "越控模式"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第42字节), 10) Then
                                Me.LblV_111.Text = "儀錶模式"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第42字节), 8) Then
                                Me.LblV_111.Text = "怠速模式"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第42字节), 12) Then
                                '自動停機禁止
                                Me.LblV_111.Text = "自動停機禁止"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第42字节), 13) Then
                                '遠程開機禁止！
                                Me.LblV_111.Text = "遠程開機禁止"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第42字节), 14) Then
                                '定時開機禁止
                                Me.LblV_111.Text = "定時開機禁止"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第42字节), 15) Then
                                '在定時不開機時間內！
                                Me.LblV_111.Text = "在定時不開機時間內"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第01字节), 11) Then
                                Me.LblV_111.Text = "停機模式"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第01字节), 10) Then
                                Me.LblV_111.Text = "手動模式"
                            Else
                                Me.LblV_111.Text = GensState_TW(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.机组状态))

                            End If
                        Else
                            If BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.系统状态), 15) Then
                                Me.LblV_111.Text = "Credit control"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.系统状态), 13) Then
                                Me.LblV_111.Text = "Maintenance deadline"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.系统状态), 14) Then
                                Me.LblV_111.Text = "CloudCat Offline Lock"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第42字节), 9) Then
                                Me.LblV_111.Text = "Alarm Stop Inhibit"
                            ElseIf Define_ACC7201_MITARO.BigConfig_Module.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Module.遥控模式).ModValue = 1 Then
                                Me.LblV_111.Text = "Override Mode"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第42字节), 10) Then
                                Me.LblV_111.Text = "Instrument Mode"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第42字节), 8) Then
                                Me.LblV_111.Text = "Idle Speed Mode"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第42字节), 12) Then
                                '自动停机禁止
                                Me.LblV_111.Text = "Auto Stop Inhibit"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第42字节), 13) Then
                                Me.LblV_111.Text = "RemoteStart Inhibit"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第42字节), 14) Then
                                Me.LblV_111.Text = "Scheduled Run Inhibit"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第42字节), 15) Then
                                Me.LblV_111.Text = "In Scheduled Not Run"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第01字节), 11) Then
                                Me.LblV_111.Text = "Stop Mode"
                            ElseIf BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第01字节), 10) Then
                                Me.LblV_111.Text = "Manual Mode"
                            Else
                                Me.LblV_111.Text = GensState_E(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.机组状态))

                            End If
                        End If
                        ' With 机组状态 0, the state timer labels are hidden unconditionally.
                        Me.LblC_112.Visible = False
                        Me.LblV_112.Visible = False
                    Else
                        ' For a nonzero state, the special cases come first. State 5, with 第42字节
                        ' bit 3 set and a 机组状态时间 of 0, shows a regeneration message; 点火模件第1字节 bit
                        ' 3 picks "Regenerating" over "Please Regenerate". The conditions are
                        ' joined with And, which does not short-circuit, so every operand is
                        ' evaluated.
                        If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.机组状态) = 5 And BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第42字节), 3) And Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.机组状态时间) = 0 Then
                            If BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.点火模件第1字节), 3) Then
                                If Language = _Language.简体中文 Then
                                    Me.LblV_111.Text = "正在再生"
                                ElseIf Language = _Language.繁体中文 Then
                                    Me.LblV_111.Text = "正在再生"
                                Else
                                    Me.LblV_111.Text = "Regenerating"
                                End If
                            Else
                                If Language = _Language.简体中文 Then
                                    Me.LblV_111.Text = "请手动再生"
                                ElseIf Language = _Language.繁体中文 Then
                                    Me.LblV_111.Text = "請手動再生"
                                Else
                                    Me.LblV_111.Text = "Please Regenerate"
                                End If
                            End If
                        ElseIf Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.机组状态) = 9 And Not BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第42字节), 0) And BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第42字节), 1) Then
                            ' State 9 with 第42字节 bit 0 clear and bit 1 set shows "Wait Load". The
                            ' same two bits drive LblV_115 further down.
                            If Language = _Language.简体中文 Then
                                Me.LblV_111.Text = "等待带载"
                            ElseIf Language = _Language.繁体中文 Then
                                Me.LblV_111.Text = "等待帶載"
                            Else
                                Me.LblV_111.Text = "Wait Load"
                            End If
                        Else
                            ' Other nonzero states use the GensState tables, except state 11 with
                            ' bit 4 of 第43字节 set, which shows the wait-for-exhaust-pressure text.
                            ' This is the only test here that uses Common.BitByteN instead of
                            ' BitDataN.
                            Select Case Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.机组状态)
                                Case 11
                                    If Common.BitByteN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第43字节), 4) Then
                                        If Language = _Language.简体中文 Then
                                            Me.LblV_111.Text = "等待排气压力降低停机"
                                        ElseIf Language = _Language.繁体中文 Then
                                            Me.LblV_111.Text = "等待排氣壓力降低停機"
                                        Else
                                            Me.LblV_111.Text = "Wait Low-PressDowntime"
                                        End If
                                    Else
                                        If Language = _Language.简体中文 Then
                                            Me.LblV_111.Text = GensState_C(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.机组状态))
                                        ElseIf Language = _Language.繁体中文 Then
                                            Me.LblV_111.Text = GensState_TW(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.机组状态))
                                        Else
                                            Me.LblV_111.Text = GensState_E(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.机组状态))
                                        End If
                                    End If
                                Case Else
                                    If Language = _Language.简体中文 Then
                                        Me.LblV_111.Text = GensState_C(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.机组状态))
                                    ElseIf Language = _Language.繁体中文 Then
                                        Me.LblV_111.Text = GensState_TW(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.机组状态))
                                    Else
                                        Me.LblV_111.Text = GensState_E(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.机组状态))
                                    End If
                            End Select
                        End If
                        ' The state timer is hidden for states 0, 8, 9 and 14, and for any other
                        ' state while 机组状态时间 is 0. LblV_112 text is written even when hidden, so a
                        ' time of 12 writes "12 s".
                        Select Case Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.机组状态)
                            Case 0, 8, 9, 14
                                Me.LblC_112.Visible = False
                                Me.LblV_112.Visible = False
                            Case Else
                                If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.机组状态时间) = 0 Then
                                    Me.LblC_112.Visible = False
                                    Me.LblV_112.Visible = False
                                Else
                                    Me.LblC_112.Visible = True
                                    Me.LblV_112.Visible = True
                                End If
                                Me.LblV_112.Text = Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.机组状态时间) & " s"
                        End Select
                    End If
                End If
            End If
            '############################################
            If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.远程开机状态) <> 0 Then
                ' A nonzero 远程开机状态 is translated through the RemoteStartState table for the
                ' current language. When that word is zero, 第42字节 bit 11 shows "Remote Start";
                ' otherwise "  - - -" is shown.
                If Language = _Language.简体中文 Then

                    Me.LblV_113.Text = RemoteStartState_C(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.远程开机状态))

                ElseIf Language = _Language.繁体中文 Then

                    Me.LblV_113.Text = RemoteStartState_TW(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.远程开机状态))

                Else
                    Me.LblV_113.Text = RemoteStartState_E(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.远程开机状态))
                End If
            Else
                If BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第42字节), 11) Then
                    If Language = _Language.简体中文 Then
                        Me.LblV_113.Text = "远程开机"
                    ElseIf Language = _Language.繁体中文 Then
                        Me.LblV_113.Text = "遠程開機"
                    Else
                        Me.LblV_113.Text = "Remote Start"
                    End If
                Else
                    Me.LblV_113.Text = "  - - -"
                End If
            End If
            '显示时长
            Select Case Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.远程开机状态)
                ' The remote-start time is integer-divided by 10 with "\", so a raw 125 shows "12
                ' s". Raw values 0 to 9 give 0, which hides both labels even though the state is
                ' nonzero.
                Case 0
                    Me.LblC_114.Visible = False
                    Me.LblV_114.Visible = False
                Case Else
                    If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.远程开机状态时间) \ 10 = 0 Then
                        Me.LblC_114.Visible = False
                        Me.LblV_114.Visible = False
                    Else
                        Me.LblC_114.Visible = True
                        Me.LblV_114.Visible = True
                    End If
                    Me.LblV_114.Text = Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.远程开机状态时间) \ 10 & " s"

            End Select
            ' LblV_115 decodes 第42字节 bits 1 and 0. With bit 1 clear it shows the unloaded text,
            ' whatever bit 0 holds. With bit 1 set, bit 0 set shows the manual-onload text and bit
            ' 0 clear shows the wait-load text.
            If Language = _Language.简体中文 Then

                If BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第42字节), 1) Then
                    If BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第42字节), 0) Then
                        Me.LblV_115.Text = "手动加载"
                    Else
                        Me.LblV_115.Text = "等待带载"
                    End If
                Else
                    Me.LblV_115.Text = "未带载 "
                End If
            ElseIf Language = _Language.繁体中文 Then
                If BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第42字节), 1) Then
                    If BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第42字节), 0) Then
                        Me.LblV_115.Text = "手動加載"
                    Else
                        Me.LblV_115.Text = "等待帶載"
                    End If
                Else
                    Me.LblV_115.Text = "未帶載 "
                End If
            Else

                If BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第42字节), 1) Then
                    If BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第42字节), 0) Then
                        Me.LblV_115.Text = "Manual Onload"
                    Else
                        Me.LblV_115.Text = "Wait Load"
                    End If
                Else
                    Me.LblV_115.Text = "Unload"
                End If
            End If
            '累计信息

            Me.LblV_51.Text = Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.累计时间_时), "######0:") & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.累计时间_分), "00:") & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.累计时间_秒), "00")
            ' Hour, minute and second words are joined as H:MM:SS. "######0:" prints the hours
            ' with at least one digit and no padding, so 1234, 5 and 7 read "1234:05:07". LblV_51
            ' just above uses the same layout.
            Me.LblV_52.Text = Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.累计加载时间_时), "######0:") & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.累计加载时间_分), "00:") & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.累计加载时间_秒), "00")
            ' 启动次数 is shown as the raw count, without sentinel checks.
            Me.LblV_53.Text = Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.启动次数)
            '维护标定

            If Define_ACC7201_MITARO.BigConfig_Maintain.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Maintain.维护1).ModValue = 0 Then
                ' Each of maintenance items 1 to 10 shows "- - -" when its BigConfig_Maintain
                ' setting is 0. Otherwise it shows the H:MM:SS value built from its 维护n_1 hour,
                ' minute and second words.
                Me.LblV_1201.Text = "- - -"
            Else
                Me.LblV_1201.Text = Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.维护1_1_时), "######0:") & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.维护1_1_分), "00:") & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.维护1_1_秒), "00")
            End If
            If Define_ACC7201_MITARO.BigConfig_Maintain.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Maintain.维护2).ModValue = 0 Then
                Me.LblV_1202.Text = "- - -"
            Else
                Me.LblV_1202.Text = Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.维护2_1_时), "######0:") & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.维护2_1_分), "00:") & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.维护2_1_秒), "00")
            End If
            If Define_ACC7201_MITARO.BigConfig_Maintain.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Maintain.维护3).ModValue = 0 Then
                Me.LblV_1203.Text = "- - -"
            Else
                Me.LblV_1203.Text = Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.维护3_1_时), "######0:") & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.维护3_1_分), "00:") & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.维护3_1_秒), "00")
            End If
            If Define_ACC7201_MITARO.BigConfig_Maintain.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Maintain.维护4).ModValue = 0 Then
                Me.LblV_1204.Text = "- - -"
            Else
                Me.LblV_1204.Text = Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.维护4_1_时), "######0:") & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.维护4_1_分), "00:") & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.维护4_1_秒), "00")
            End If
            If Define_ACC7201_MITARO.BigConfig_Maintain.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Maintain.维护5).ModValue = 0 Then
                Me.LblV_1205.Text = "- - -"
            Else
                Me.LblV_1205.Text = Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.维护5_1_时), "######0:") & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.维护5_1_分), "00:") & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.维护5_1_秒), "00")
            End If
            If Define_ACC7201_MITARO.BigConfig_Maintain.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Maintain.维护6).ModValue = 0 Then
                Me.LblV_1206.Text = "- - -"
            Else
                Me.LblV_1206.Text = Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.维护6_1_时), "######0:") & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.维护6_1_分), "00:") & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.维护6_1_秒), "00")
            End If
            If Define_ACC7201_MITARO.BigConfig_Maintain.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Maintain.维护7).ModValue = 0 Then
                Me.LblV_1207.Text = "- - -"
            Else
                Me.LblV_1207.Text = Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.维护7_1_时), "######0:") & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.维护7_1_分), "00:") & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.维护7_1_秒), "00")
            End If

            If Define_ACC7201_MITARO.BigConfig_Maintain.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Maintain.维护8).ModValue = 0 Then
                Me.LblV_1208.Text = "- - -"
            Else
                Me.LblV_1208.Text = Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.维护8_1_时), "######0:") & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.维护8_1_分), "00:") & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.维护8_1_秒), "00")
            End If
            If Define_ACC7201_MITARO.BigConfig_Maintain.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Maintain.维护9).ModValue = 0 Then
                Me.LblV_1209.Text = "- - -"
            Else
                Me.LblV_1209.Text = Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.维护9_1_时), "######0:") & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.维护9_1_分), "00:") & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.维护9_1_秒), "00")
            End If
            If Define_ACC7201_MITARO.BigConfig_Maintain.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Maintain.维护10).ModValue = 0 Then
                Me.LblV_1210.Text = "- - -"
            Else
                Me.LblV_1210.Text = Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.维护10_1_时), "######0:") & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.维护10_1_分), "00:") & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.维护10_1_秒), "00")
            End If
            '###更新标签
            If (Trim(Define_ACC7201_MITARO.Monitor_string.维护1标签) = "") Or (Define_ACC7201_MITARO.BigConfig_Maintain.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Maintain.维护1).ModValue = 0) Then
                ' For items 1 to 7, the caption falls back to WHStr at index n-1 when the
                ' Monitor_string label is blank or the item's setting is 0.
                Me.LblC_1201.Text = WHStr(0)
            Else
                Me.LblC_1201.Text = Define_ACC7201_MITARO.Monitor_string.维护1标签
            End If
            If (Trim(Define_ACC7201_MITARO.Monitor_string.维护2标签) = "") Or (Define_ACC7201_MITARO.BigConfig_Maintain.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Maintain.维护2).ModValue = 0) Then
                Me.LblC_1202.Text = WHStr(1)
            Else
                Me.LblC_1202.Text = Define_ACC7201_MITARO.Monitor_string.维护2标签
            End If
            If (Trim(Define_ACC7201_MITARO.Monitor_string.维护3标签) = "") Or (Define_ACC7201_MITARO.BigConfig_Maintain.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Maintain.维护3).ModValue = 0) Then
                Me.LblC_1203.Text = WHStr(2)
            Else
                Me.LblC_1203.Text = Define_ACC7201_MITARO.Monitor_string.维护3标签
            End If
            If (Trim(Define_ACC7201_MITARO.Monitor_string.维护4标签) = "") Or (Define_ACC7201_MITARO.BigConfig_Maintain.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Maintain.维护4).ModValue = 0) Then
                Me.LblC_1204.Text = WHStr(3)
            Else
                Me.LblC_1204.Text = Define_ACC7201_MITARO.Monitor_string.维护4标签
            End If


            If (Trim(Define_ACC7201_MITARO.Monitor_string.维护5标签) = "") Or (Define_ACC7201_MITARO.BigConfig_Maintain.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Maintain.维护5).ModValue = 0) Then
                Me.LblC_1205.Text = WHStr(4)
            Else
                Me.LblC_1205.Text = Define_ACC7201_MITARO.Monitor_string.维护5标签
            End If


            If (Trim(Define_ACC7201_MITARO.Monitor_string.维护6标签) = "") Or (Define_ACC7201_MITARO.BigConfig_Maintain.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Maintain.维护6).ModValue = 0) Then
                Me.LblC_1206.Text = WHStr(5)
            Else
                Me.LblC_1206.Text = Define_ACC7201_MITARO.Monitor_string.维护6标签
            End If


            If (Trim(Define_ACC7201_MITARO.Monitor_string.维护7标签) = "") Or (Define_ACC7201_MITARO.BigConfig_Maintain.ConfigList(Mod_Enum_ACC7201_MITARO.BigConfig_Maintain.维护7).ModValue = 0) Then
                Me.LblC_1207.Text = WHStr(6)
            Else
                Me.LblC_1207.Text = Define_ACC7201_MITARO.Monitor_string.维护7标签
            End If


            ' Items 8 to 10 always take their captions from WHStr, whatever Monitor_string or
            ' their settings hold.
            Me.LblC_1208.Text = WHStr(7)
            Me.LblC_1209.Text = WHStr(8)
            Me.LblC_1210.Text = WHStr(9)
            '##################
            '时间
            Me.LblV_101.Text = "20" & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.年) Mod 100, "00") & "-" & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.月) Mod 100, "00") & "-" & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.日) Mod 100, "00") & "(" & Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.星期) & ")"
            ' Each clock word is reduced Mod 100 and zero-padded to two digits, so a raw hour of 9
            ' shows "09". LblV_101 above does the same for year, month and day, prefixes the year
            ' with "20" and appends the 星期 word raw in parentheses.
            Me.LblV_102.Text = Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.时) Mod 100, "00") & ":" & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.分) Mod 100, "00") & ":" & Format(Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.秒) Mod 100, "00")

            '##########################################读取告警指示关机报警
            Dim Alarms1 As String() = New String(100) {}

            ' Each alarm array has 101 slots (indices 0 to 100) and is allocated fresh every tick.
            ' index1, jj4 and index2 count the names placed in Alarms1, Alarms4 and Alarms5.
            Dim Alarms4 As String() = New String(100) {}
            Dim Alarms5 As String() = New String(100) {}
            ' jj, kk and m are loop counters for the list-refresh loops below. Byte and UInt16 are
            ' wide enough, since no scan can collect more than 160 names.
            Dim jj As Byte
            Dim index1 As Byte = 0
            Dim index2 As Byte = 0
            Dim m As UInt16
            Dim kk As Byte
            Dim jj4 As Byte = 0
            ' InitUserCustomStringInArray runs before the ShutDown, Warn and Indicate *_real
            ' tables are copied into strArray below.
            Call InitUserCustomStringInArray()
            ' strArray holds 176 names, one per bit of 11 status words (11 × 16). The name for
            ' word i, bit j sits at i × 16 + j.
            Dim strArray As String() = New String(175) {}
            'Error List
            If Language = _Language.简体中文 Then

                ' The table for the selected language is copied element by element. The *_real
                ' source needs at least 176 entries, or the copy throws.
                For i As UInt16 = 0 To UBound(strArray)
                    strArray(i) = ShutDown_C_real(i)
                Next i

            ElseIf Language = _Language.繁体中文 Then

                For i As UInt16 = 0 To UBound(strArray)
                    strArray(i) = ShutDown_TW_real(i)
                Next i

            Else

                For i As UInt16 = 0 To UBound(strArray)
                    strArray(i) = ShutDown_E_real(i)
                Next i

            End If

            Call BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.控制模式和系统状态第01字节), 1)
            ' Bits 11 to 15 of 保留06_11H are cleared in the shared BitData array itself (&H7FF
            ' keeps bits 0 to 10), so any other code reading that word sees the masked value.
            Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.保留06_11H) = Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.保留06_11H) And &H7FF
            ' Shutdown alarms come from words 系统状态+1 to 系统状态+6 (i = 0 to 5). Each set bit adds its
            ' name in scan order; for example, word 系统状态+3 (i = 2) bit 5 adds strArray(37).
            For i As Byte = 0 To 5
                For j As UInt16 = 0 To 15
                    If BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.系统状态 + 1 + i), j) Then
                        Alarms1(index1) = strArray(i * 16 + j)

                        index1 = index1 + 1
                    End If
                Next j
            Next i
            ' A 机型 value of 20 or more also scans i = 7 and 8 (words 系统状态+8 and +9). A value of 24
            ' or more adds i = 9 and 10 (words +10 and +11).
            If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.机型) >= 20 Then
                For i As UInt16 = 7 To 8
                    For j As UInt16 = 0 To 15
                        If BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.系统状态 + 1 + i), j) Then
                            Alarms1(index1) = strArray(i * 16 + j)

                            index1 = index1 + 1
                        End If
                    Next j
                Next i
            End If
            If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.机型) >= 24 Then
                For i As UInt16 = 9 To 10
                    For j As UInt16 = 0 To 15
                        If BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.系统状态 + 1 + i), j) Then
                            Alarms1(index1) = strArray(i * 16 + j)

                            index1 = index1 + 1
                        End If
                    Next j
                Next i
            End If
            ' With at least one shutdown alarm, Lbl_Alarm1 shows AlarmLbl(0) followed by the count
            ' in parentheses. Its colours swap between red-on-white and white-on-red on each tick,
            ' so it blinks at the timer rate.
            If index1 > 0 Then
                Me.ListBox1.Visible = True
                Me.Lbl_Alarm1.Visible = True
                Me.Lbl_Alarm1.Text = AlarmLbl(0) & "(" & index1 & ")"

                If Me.Lbl_Alarm1.BackColor = Color.Red Then
                    Me.Lbl_Alarm1.BackColor = Color.White
                    Me.Lbl_Alarm1.ForeColor = Color.Red
                Else


                    Me.Lbl_Alarm1.BackColor = Color.Red
                    Me.Lbl_Alarm1.ForeColor = Color.White
                End If

                ' The list box is rebuilt only when one of the first 20 names differs from the
                ' previous tick's Alarms1Str. A change confined to positions 20 and beyond leaves
                ' the list as it was, and Alarms1Str needs at least 20 entries. Storing the array
                ' reference works because Alarms1 is a new array each tick and is not modified
                ' afterwards.
                For kk = 0 To 19
                    If Alarms1Str(kk) <> Alarms1(kk) Then

                        Me.ListBox1.Items.Clear()
                        Alarms1Str = Alarms1

                        ' jj runs from 1 to the count and adds entry jj-1, so exactly index1 names
                        ' are listed and the empty tail of the 101-slot array is left out.
                        For jj = 1 To index1
                            Me.ListBox1.Items.Add(Alarms1(jj - 1))
                        Next jj
                        Exit For
                    End If
                Next kk
            Else
                ' With no shutdown alarms, the list and header are hidden but Alarms1Str is kept.
                ' If the same alarms return later, the list is not rebuilt and shows its previous
                ' items.
                Me.ListBox1.Visible = False
                Me.Lbl_Alarm1.Visible = False
            End If

            ' The warning names go into a fresh 176-entry array with the same word-and-bit layout
            ' as the shutdown table.
            strArray = New String(175) {}
            'Error List
            If Language = _Language.简体中文 Then

                For i As UInt16 = 0 To UBound(strArray)
                    strArray(i) = Warn_C_real(i)
                Next i

            ElseIf Language = _Language.繁体中文 Then

                For i As UInt16 = 0 To UBound(strArray)
                    strArray(i) = Warn_TW_real(i)
                Next i

            Else

                For i As UInt16 = 0 To UBound(strArray)
                    strArray(i) = Warn_E_real(i)
                Next i

            End If
            ' Warnings come from words 系统状态+20 to +24 (i = 0 to 4), mapped to strArray(i × 16 +
            ' j).
            For i As Byte = 0 To 4
                For j As UInt16 = 0 To 15
                    If BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.系统状态 + 20 + i), j) Then
                        Alarms4(jj4) = strArray(i * 16 + j)
                        jj4 = jj4 + 1
                    End If
                Next j
            Next i

            ' Bits 0 to 10 of 保留01_4H take the names at positions 80 to 90, the slots that i = 5
            ' would use. The word at 系统状态+25 is not read.
            For j As UInt16 = 0 To 10
                If BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.保留01_4H), j) Then
                    Alarms4(jj4) = strArray(5 * 16 + j)
                    jj4 = jj4 + 1
                End If
            Next j
            ' The same 机型 thresholds apply as in the shutdown scan: 20 or more adds words 系统状态+27
            ' and +28, and 24 or more adds +29 and +30.
            If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.机型) >= 20 Then
                For i As UInt16 = 7 To 8
                    For j As UInt16 = 0 To 15
                        If BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.系统状态 + 20 + i), j) Then
                            Alarms4(jj4) = strArray(i * 16 + j)
                            jj4 = jj4 + 1
                        End If
                    Next j
                Next i
            End If
            If Define_ACC7201_MITARO.RealTimeData(Mod_Enum_ACC7201_MITARO.RealTimeData.机型) >= 24 Then
                For i As UInt16 = 9 To 10
                    For j As UInt16 = 0 To 15
                        If BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.系统状态 + 20 + i), j) Then
                            Alarms4(jj4) = strArray(i * 16 + j)
                            jj4 = jj4 + 1
                        End If
                    Next j
                Next i
            End If

            ' The warning header uses AlarmLbl(3) and blinks through its background only,
            ' alternating yellow and white, while its text colour stays unchanged.
            If jj4 > 0 Then
                Me.ListBox4.Visible = True
                Me.Lbl_Alarm4.Visible = True
                Me.Lbl_Alarm4.Text = AlarmLbl(3) & "(" & jj4 & ")"
                If Me.Lbl_Alarm4.BackColor = Color.Yellow Then
                    Me.Lbl_Alarm4.BackColor = Color.White
                Else
                    Me.Lbl_Alarm4.BackColor = Color.Yellow
                End If
                ' The same first-20 comparison as the shutdown list decides whether ListBox4 is
                ' rebuilt from Alarms4.
                For kk = 0 To 19
                    If Alarms4Str(kk) <> Alarms4(kk) Then
                        Me.ListBox4.Items.Clear()
                        Alarms4Str = Alarms4
                        For jj = 1 To jj4
                            Me.ListBox4.Items.Add(Alarms4(jj - 1))
                        Next jj
                        Exit For
                    End If
                Next kk
            Else
                Me.ListBox4.Visible = False
                Me.Lbl_Alarm4.Visible = False
            End If

            '指示告警

            strArray = New String(63) {}
            'Error List
            If Language = _Language.简体中文 Then
                ' The indication tables are copied into a 64-entry array (4 words × 16 bits), so
                ' each Indicate_*_real source needs at least 64 names.
                For i As UInt16 = 0 To UBound(strArray)
                    strArray(i) = Indicate_C_real(i)
                Next i

            ElseIf Language = _Language.繁体中文 Then
                For i As UInt16 = 0 To UBound(strArray)
                    strArray(i) = Indicate_TW_real(i)
                Next i

            Else
                For i As UInt16 = 0 To UBound(strArray)
                    strArray(i) = Indicate_E_real(i)
                Next i
            End If
            ' As in the shutdown scan, bits 11 to 15 of 保留03_2H are cleared in the shared array
            ' before the indication words are scanned.
            Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.保留03_2H) = Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.保留03_2H) And &H7FF
            ' Indications come from the four words starting at 功率控制增减载滞后. Their 64 bits map
            ' one-to-one onto strArray, so the second word's bit 0 adds strArray(16).
            For i As UInt16 = 0 To 3
                For j As UInt16 = 0 To 15
                    If BitDataN(Define_ACC7201_MITARO.BitData(Mod_Enum_ACC7201_MITARO.BitData.功率控制增减载滞后 + i), j) Then


                        Alarms5(index2) = strArray(i * 16 + j)


                        index2 = index2 + 1

                    End If
                Next j
            Next i

            ' The indication header uses AlarmLbl(4) and blinks between lime-green-on-white and
            ' white-on-lime-green, the same swap scheme as the shutdown header.
            If index2 > 0 Then
                Me.ListBox5.Visible = True
                Me.Lbl_Alarm5.Visible = True
                Me.Lbl_Alarm5.Text = AlarmLbl(4) & "(" & index2 & ")"
                If Me.Lbl_Alarm5.BackColor = Color.LimeGreen Then

                    Me.Lbl_Alarm5.BackColor = Color.White
                    Me.Lbl_Alarm5.ForeColor = Color.LimeGreen
                Else


                    Me.Lbl_Alarm5.BackColor = Color.LimeGreen
                    Me.Lbl_Alarm5.ForeColor = Color.White
                End If
                ' ListBox5 is rebuilt only when one of the first 20 names differs, as with the
                ' other two lists. m walks from 1 to index2 and adds entry m-1.
                For kk = 0 To 19
                    If Alarms5Str(kk) <> Alarms5(kk) Then
                        Me.ListBox5.Items.Clear()
                        Alarms5Str = Alarms5

                        For m = 1 To index2
                            Me.ListBox5.Items.Add(Alarms5(m - 1))
                        Next m
                        Exit For
                    End If
                Next kk
            Else
                Me.ListBox5.Visible = False
                Me.Lbl_Alarm5.Visible = False
            End If
        Catch ex As Exception
        Finally
            ' This re-enable runs on normal completion, after the early Exit Sub and after a
            ' swallowed exception, so the refresh cycle continues in all three cases.
            Me.Timer1.Enabled = True
        End Try


    End Sub

End Class
