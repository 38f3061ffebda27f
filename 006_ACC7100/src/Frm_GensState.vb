' Refreshes a live status screen from shared monitor data on every Timer1 tick. The handler stops
' the timer first and restarts it in Finally, so ticks never overlap and a failed pass still
' schedules the next one. In between it turns the word arrays RealTimeData and RealTimeDataAIN8,
' and the bit words in BitData, into label text, images, visibility and colours. Entries in the
' BigConfig_* tables decide which readings are shown and which are replaced by dashes, and
' Language selects simplified Chinese, traditional Chinese or English text. The alarm, warning and
' indication lists keep their last contents in the AlarmsNStr fields across ticks, so each ListBox
' is rebuilt only when its entries change.
Imports NorleNix.Common
Imports NorleNix.Data
Imports NorleNix.SharedFun


Partial Public Class Frm_GensState
    Inherits System.Windows.Forms.Form

    Private FlexibleFlowUnit As String
    Private Capacity As Integer
    Private pictureBoxs() As PictureBox
    ''' <summary>
    ''' Last alarm texts shown, one array per list, kept between ticks. Alarms1Str, Alarms4Str and
    ''' Alarms5Str are compared with the new arrays at positions 0 to 19 and replaced by them when
    ''' any position differs. Each array has 21 slots, indices 0 to 20.
    ''' </summary>
    Public Alarms1Str(20), Alarms2Str(20), Alarms3Str(20), Alarms4Str(20), Alarms5Str(20) As String
    ''' <summary>
    ''' Fallback captions. ConfigSensorStr(0..4) label sensors 6 to 10 when the device string is
    ''' blank, WHStr(0..9) label the ten maintenance counters, and AlarmLbl(0), (3) and (4) prefix
    ''' the shutdown, warning and indication headers.
    ''' </summary>
    Private ConfigSensorStr(8), InputStr(9), OutputStr(9), WHStr(9), AlarmLbl(4) As String

    ''' <summary>
    ''' Runs once per timer interval. All reads come from globals filled elsewhere (RealTimeData,
    ''' RealTimeDataAIN8, BitData, Monitor_string, BigConfig_*), and this handler only turns them
    ''' into what the form shows.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As EventArgs) Handles Timer1.Tick
        Dim j As UShort

        ' Counters for the shutdown, warning and indication lists. They are locals, so each tick
        ' starts them at 0. They are also the write index into the arr_* arrays.
        Dim Count1 As Byte
        Dim Count4 As Byte
        Dim Count5 As Byte
        Dim temp_str As String
        Dim temp_int64 As Long


        ' Disabling the timer before any work means a slow pass cannot be re-entered by the next
        ' tick. The Finally block turns it back on on every exit path.
        Timer1.Enabled = False

        ' ComCmd.ReadMonitorData is set to the opposite of ComCmd.WConfig on every tick, so the
        ' flag always tracks the current WConfig value.
        If ComCmd.WConfig Then
            ComCmd.ReadMonitorData = False
        Else
            ComCmd.ReadMonitorData = True
        End If

        Capacity = BigConfig_Sensor.ConfigList(497).ModValue

        Try
            '1.通讯故障显示值
            If (ComData_Err Or Com_Err) Then
                ' On a communication fault the screen is reset through InitView and the reading
                ' panel is disabled. None of the live arrays are read in this branch.
                InitView()

                ' GroupBox3 is greyed out only when ModName is "ACC7100". For any other model it
                ' is hidden entirely.
                If ModName = "ACC7100" Then
                    GroupBox3.Enabled = False
                Else
                    GroupBox3.Visible = False
                End If

                ' The Else branch turns Panel2 back on, so the panel stays disabled only while
                ' ComData_Err or Com_Err is set.
                Panel2.Enabled = False

            Else
                Panel2.Enabled = True


                '1、转换逻辑：读取到的数据信息
                RWWords_ACC7100.Get_Monitor_string()
                ' Get_Monitor_string and setMonitorString run before any Monitor_string field is
                ' read further down, so the sensor, input and maintenance captions below see this
                ' tick's strings.
                RWWords_ACC7100.setMonitorString()

                ' Every reading in this handler uses the same pattern. &H7FFF is shown as "++++"
                ' and &H7FFE as "####" instead of a number, and any other value is scaled and
                ' formatted with its unit.
                If RealTimeData(2) = &H7FFF Then      '速度
                    LblV_11.Text = "++++ r/min "
                ElseIf RealTimeData(2) = &H7FFE Then
                    LblV_11.Text = "#### r/min "
                Else
                    LblV_11.Text = CStr(RealTimeData(2)) & " r/min "
                End If

                If RealTimeData(4) = &H7FFF Then      '蓄电池电压
                    LblV_12.Text = "++++ V"
                ElseIf RealTimeData(4) = &H7FFE Then
                    LblV_12.Text = "#### V"
                Else
                    ' The raw value is in tenths of a volt. For example, 245 / 10 with "###0.0"
                    ' gives "24.5 V".
                    LblV_12.Text = Format(RealTimeData(4) / 10, "###0.0") & " V "
                End If

                If RealTimeData(3) = &H7FFF Then      '充电机端电压
                    LblV_13.Text = "++++ V"
                ElseIf RealTimeData(3) = &H7FFE Then
                    LblV_13.Text = "#### V"
                Else
                    LblV_13.Text = Format(RealTimeData(3) / 10, "###0.0") & " V"
                End If
                '机油压力，冷却液温度，
                If BigConfig_Engine.ConfigList(0).ModValue = 0 Then
                    ' When engine configuration entry 0 is 0, the engine group is shown greyed out
                    ' unless RealTimeData(65) equals &HFA0, in which case it is hidden. Either
                    ' way, its values are not decoded.
                    If RealTimeData(65) = &HFA0 Then
                        GroupBox3.Visible = False
                    Else
                        GroupBox3.Visible = True
                    End If
                    GroupBox3.Enabled = False
                    ' Every label in GroupBox3 whose Name starts with "LblV" gets dashes, which
                    ' clears any values left over from an earlier tick with the engine entry
                    ' enabled.
                    For Each c As Label In GroupBox3.Controls
                        If c.Name.StartsWith("LblV") Then
                            c.Text = "- - -"
                        End If
                    Next
                Else
                    GroupBox3.Visible = True
                    GroupBox3.Enabled = True

                    ' From here to the end of the engine group, each label reads its own
                    ' RealTimeData slot. The slot numbers do not follow the label numbers: LblV_35
                    ' reads word 36 and LblV_36 reads word 35.
                    If RealTimeData(31) = &H7FFF Then      '机油压力
                        LblV_31.Text = "++++kPa"
                    ElseIf RealTimeData(31) = &H7FFE Then
                        LblV_31.Text = "####kPa"
                    Else
                        LblV_31.Text = CStr(RealTimeData(31)) & "kPa"
                    End If

                    If RealTimeData(32) = &H7FFF Then      '冷却液温度
                        LblV_32.Text = "++++°C,++++°F"
                    ElseIf RealTimeData(32) = &H7FFE Then
                        LblV_32.Text = "####°C,####°F"
                    Else
                        ' Temperatures are passed through Cint16 before printing, and °F is
                        ' computed as 32 + °C × 1.8 with format "###". A word of 90, for example,
                        ' shows "90°C,194°F".
                        LblV_32.Text = CStr(Cint16(RealTimeData(32))) & "°C," & Format(32 + Cint16(RealTimeData(32)) * 1.8, "###") & "°F"
                    End If

                    If RealTimeData(33) = &H7FFF Then      '柴油压力
                        LblV_33.Text = "++++°C,++++°F"
                    ElseIf RealTimeData(33) = &H7FFE Then
                        LblV_33.Text = "####°C,####°F"
                    Else
                        LblV_33.Text = CStr(Cint16(RealTimeData(33))) & "°C," & Format(32 + Cint16(RealTimeData(33)) * 1.8, "###") & "°F"
                    End If

                    If RealTimeData(34) = &H7FFF Then      '温度3
                        LblV_34.Text = "++++°C,++++°F"
                    ElseIf RealTimeData(34) = &H7FFE Then
                        LblV_34.Text = "####°C,####°F"
                    Else
                        LblV_34.Text = CStr(Cint16(RealTimeData(34))) & "°C," & Format(32 + Cint16(RealTimeData(34)) * 1.8, "###") & "°F"
                    End If

                    If RealTimeData(36) = &H7FFF Then      '凸轮箱温度(废气温度)
                        LblV_35.Text = "++++°C,++++°F"
                    ElseIf RealTimeData(36) = &H7FFE Then
                        LblV_35.Text = "####°C,####°F"
                    Else
                        LblV_35.Text = CStr(Cint16(RealTimeData(36))) & "°C," & Format(32 + Cint16(RealTimeData(36)) * 1.8, "###") & "°F"
                    End If

                    If RealTimeData(35) = &H7FFF Then      '凸轮箱油压(油压4)
                        LblV_36.Text = "++++kPa"
                    ElseIf RealTimeData(35) = &H7FFE Then
                        LblV_36.Text = "####kPa"
                    Else
                        LblV_36.Text = CStr(RealTimeData(35)) & "kPa"
                    End If

                    If RealTimeData(30) = &H7FFF Then      '机油压力百分比
                        LblV_37.Text = "++++%"
                    ElseIf RealTimeData(30) = &H7FFE Then
                        LblV_37.Text = "####%"
                    Else
                        LblV_37.Text = CStr(RealTimeData(30)) & "%"
                    End If

                    If RealTimeData(29) = &H7FFF Then      '机油压力
                        LblV_38.Text = "++++kPa"
                    ElseIf RealTimeData(29) = &H7FFE Then
                        LblV_38.Text = "####kPa"
                    Else
                        LblV_38.Text = CStr(RealTimeData(29)) & "kPa"
                    End If

                    If RealTimeData(37) = &H7FFF Then      '瞬时流量
                        LblV_39.Text = "++++ L/h"
                    ElseIf RealTimeData(37) = &H7FFE Then
                        LblV_39.Text = "#### L/h"
                    Else
                        ' Instantaneous flow is held in tenths. For example, 1234 becomes "123.4
                        ' L/h".
                        LblV_39.Text = Format(RealTimeData(37) / 10, "#######0.0") & " L/h"
                    End If

                    ' Total flow spans two words: word 39 is the high half, shifted left 16, and
                    ' word 38 is added as the low half. For example, 1 and 500 give 65536 + 500 =
                    ' 66036. The 32-bit sentinels &H7FFFFFFF and &H7FFFFFFE play the same role as
                    ' the 16-bit ones.
                    If ((CInt(RealTimeData(39)) << 16) + RealTimeData(38)) = &H7FFFFFFF Then      '累计流量
                        LblV_310.Text = "++++ L"
                    ElseIf ((CInt(RealTimeData(39)) << 16) + RealTimeData(38)) = &H7FFFFFFE Then
                        LblV_310.Text = "#### L"
                    Else
                        LblV_310.Text = CStr((CInt(RealTimeData(39)) << 16) + RealTimeData(38)) & " L"
                    End If

                    If RealTimeData(42) = &H7FFF Then      '油位
                        LblV_311.Text = "++++ %"
                    ElseIf RealTimeData(42) = &H7FFE Then
                        LblV_311.Text = "#### %"
                    Else
                        LblV_311.Text = CStr(Cint16(RealTimeData(42))) & " %"
                    End If

                    If RealTimeData(43) = &H7FFF Then      '滤清器寿命
                        LblV_312.Text = "++++ %"
                    ElseIf RealTimeData(43) = &H7FFE Then
                        LblV_312.Text = "#### %"
                    Else
                        LblV_312.Text = CStr(Cint16(RealTimeData(43))) & " %"
                    End If

                    '是否需要再生
                    If RealTimeData(44) = &H7FFE Then
                        ' Only the two lowest bits of word 44 are decoded: 1 shows "Yes" and 0
                        ' shows "No". The sentinel and the bit values 2 and 3 all show dashes.
                        LblV_313.Text = "- - -"
                    ElseIf (RealTimeData(44) And 3) = 1 Then
                        LblV_313.Text = "Yes"
                    ElseIf (RealTimeData(44) And 3) = 0 Then
                        LblV_313.Text = "No"
                    Else
                        LblV_313.Text = "- - -"
                    End If
                    '再生时间
                    If RealTimeData(45) = &H7FFF Then
                        LblV_314.Text = "++++ %"
                    ElseIf RealTimeData(45) = &H7FFE Then
                        LblV_314.Text = "#### %"
                    Else
                        LblV_314.Text = CStr(Cint16(RealTimeData(45))) & " %"
                    End If

                    If RealTimeData(41) = &H7FFF Then
                        LblV_2.Text = "++++ %"
                    ElseIf RealTimeData(41) = &H7FFE Then
                        LblV_2.Text = "#### %"
                    Else
                        LblV_2.Text = CStr(Cint16(RealTimeData(41))) & " %"
                    End If

                    If RealTimeData(27) = &H7FFF Then
                        LblV_4.Text = "++++°C,++++°F"
                    ElseIf RealTimeData(27) = &H7FFE Then
                        LblV_4.Text = "####°C,####°F"
                    Else
                        LblV_4.Text = CStr(Cint16(RealTimeData(27))) & "°C," & Format(32 + Cint16(RealTimeData(27)) * 1.8, "###") & "°F"
                    End If

                    If RealTimeData(28) = &H7FFF Then
                        LblV_5.Text = "++++°C,++++°F"
                    ElseIf RealTimeData(28) = &H7FFE Then
                        LblV_5.Text = "####°C,####°F"
                    Else
                        LblV_5.Text = CStr(Cint16(RealTimeData(28))) & "°C," & Format(32 + Cint16(RealTimeData(28)) * 1.8, "###") & "°F"
                    End If

                    ' CU16toInt32 joins AIN8 words 17 and 16 into a string. If that string is
                    ' "++++" or "####" it is shown unchanged; otherwise it is parsed as a number.
                    temp_str = CU16toInt32(RealTimeDataAIN8(17), RealTimeDataAIN8(16), False)
                    If temp_str = "++++" Or temp_str = "####" Then
                        LblV_223.Text = temp_str
                    Else
                        temp_int64 = Convert.ToInt64(temp_str)
                        ' The value is in tenths of an hour. From 10,000,000 upward it is divided
                        ' by 10000 and shown in thousands of hours, so 25,000,000 shows
                        ' "2500.0kh". Below that it is divided by 10, so 12345 shows "1234.5h".
                        If CDbl(temp_str) >= 10000000.0 Then
                            LblV_223.Text = Format(CDbl(temp_str) / 10000, "0.0") & "kh"
                        Else
                            LblV_223.Text = Format(CDbl(temp_str) / 10, "0.0") & "h"
                        End If
                    End If
                End If


                If RealTimeData(6) = &H7FFF Then      '温度 1
                    LblV_20.Text = "++++°C,++++°F"
                ElseIf RealTimeData(6) = &H7FFE Then
                    LblV_20.Text = "####°C,####°F"
                Else
                    ' Temperature 1 and pressure 1 are outside the engine-group branch, so they
                    ' update even when engine configuration entry 0 is 0.
                    LblV_20.Text = CStr(Cint16(RealTimeData(6))) & "°C," & Format(32 + Cint16(RealTimeData(6)) * 1.8, "###") & "°F"
                End If
                If RealTimeData(8) = &H7FFF Then      '压力 1
                    LblV_21.Text = "++++kPa,++++bar,++++psi,++++MPa"
                ElseIf RealTimeData(8) = &H7FFE Then
                    LblV_21.Text = "####kPa,####bar,####psi,####MPa"
                Else
                    ' Sensor configuration entry 55 equal to 3 switches the unit set. The raw
                    ' value is then treated as bar: 12 gives "1.2MPa,12bar,174.04psi". Any other
                    ' setting treats it as kPa: 250 gives "250kPa,2.50bar,36.25psi".
                    If BigConfig_Sensor.ConfigList(55).ModValue = 3 Then
                        LblV_21.Text = Format(RealTimeData(8) / 10, "0.0") & "MPa," & CStr(RealTimeData(8)) & "bar," & Format(RealTimeData(8) * 14.503, "0.00") & "psi"
                    Else
                        LblV_21.Text = CStr(RealTimeData(8)) & "kPa," & Format(RealTimeData(8) / 100, "0.00") & "bar," & Format(RealTimeData(8) * 0.145, "0.00") & "psi"
                    End If
                End If

                ' Sensors 3 to 10 go through ReadConfigSensor, which receives the type, curve,
                ' unit and value indexes plus the caption and value labels. Only sensor 3 passes
                ' True as the last argument.
                ReadConfigSensor(Mod_Enum_ACC7100.Config_Sensor.传感器3类型, Mod_Enum_ACC7100.Config_Sensor.传感器3曲线类型, Mod_Enum_ACC7100.Config_Sensor.传感器3显示单位, Mod_Enum_ACC7100.JianKong.传感器3数值, LblC_22, LblV_22, True)

                ReadConfigSensor(Mod_Enum_ACC7100.Config_Sensor.传感器4类型, Mod_Enum_ACC7100.Config_Sensor.传感器4曲线类型, Mod_Enum_ACC7100.Config_Sensor.传感器4显示单位, Mod_Enum_ACC7100.JianKong.传感器4数值, LblC_23, LblV_23, False)

                ReadConfigSensor(Mod_Enum_ACC7100.Config_Sensor.传感器5类型, Mod_Enum_ACC7100.Config_Sensor.传感器5曲线类型, Mod_Enum_ACC7100.Config_Sensor.传感器5显示单位, Mod_Enum_ACC7100.JianKong.传感器5数值, LblC_23_1, LblV_23_1, False)

                ' For sensors 6 to 10, a non-blank device string from Monitor_string becomes the
                ' caption; otherwise the matching ConfigSensorStr entry is used. The caption label
                ' is then handed to ReadConfigSensor on the next line.
                If Trim(Monitor_string.传感器6字符串) = "" Then
                    LblC_24.Text = ConfigSensorStr(0)
                Else
                    LblC_24.Text = Monitor_string.传感器6字符串
                End If
                ReadConfigSensor(Mod_Enum_ACC7100.Config_Sensor.传感器6类型, Mod_Enum_ACC7100.Config_Sensor.传感器6曲线类型, Mod_Enum_ACC7100.Config_Sensor.传感器6显示单位, Mod_Enum_ACC7100.JianKong.传感器6数值, LblC_24, LblV_24, False)

                If Trim(Monitor_string.传感器7字符串) = "" Then
                    LblC_25.Text = ConfigSensorStr(1)
                Else
                    LblC_25.Text = Monitor_string.传感器7字符串
                End If
                ReadConfigSensor(Mod_Enum_ACC7100.Config_Sensor.传感器7类型, Mod_Enum_ACC7100.Config_Sensor.传感器7曲线类型, Mod_Enum_ACC7100.Config_Sensor.传感器7显示单位, Mod_Enum_ACC7100.JianKong.传感器7数值, LblC_25, LblV_25, False)

                If Trim(Monitor_string.传感器8字符串) = "" Then
                    LblC_26.Text = ConfigSensorStr(2)
                Else
                    LblC_26.Text = Monitor_string.传感器8字符串
                End If
                ReadConfigSensor(Mod_Enum_ACC7100.Config_Sensor.传感器8类型, Mod_Enum_ACC7100.Config_Sensor.传感器8曲线类型, Mod_Enum_ACC7100.Config_Sensor.传感器8显示单位, Mod_Enum_ACC7100.JianKong.传感器8数值, LblC_26, LblV_26, False)

                If Trim(Monitor_string.传感器9字符串) = "" Then
                    LblC_27.Text = ConfigSensorStr(3)
                Else
                    LblC_27.Text = Monitor_string.传感器9字符串
                End If
                ReadConfigSensor(Mod_Enum_ACC7100.Config_Sensor.传感器9类型, Mod_Enum_ACC7100.Config_Sensor.传感器9曲线类型, Mod_Enum_ACC7100.Config_Sensor.传感器9显示单位, Mod_Enum_ACC7100.JianKong.传感器9数值, LblC_27, LblV_27, False)

                If Trim(Monitor_string.传感器10字符串) = "" Then
                    LblC_28.Text = ConfigSensorStr(4)
                Else
                    LblC_28.Text = Monitor_string.传感器10字符串
                End If
                ReadConfigSensor(Mod_Enum_ACC7100.Config_Sensor.传感器10类型, Mod_Enum_ACC7100.Config_Sensor.传感器10曲线类型, Mod_Enum_ACC7100.Config_Sensor.传感器10显示单位, Mod_Enum_ACC7100.JianKong.传感器10数值, LblC_28, LblV_28, False)


                ' This reading is active only when pressure-curve configuration entry 50 is
                ' non-zero and MonitorVersion is at least 61. Otherwise both labels are greyed out
                ' with dashes. Unlike the other readings, its sentinels are &HFFFE and &HFFFF.
                If (BigConfig_RDPressCurve.ConfigList(50).ModValue = 0) Or (MonitorVersion < 61) Then   '否
                    LblV_29.Enabled = False
                    LblC_29.Enabled = False
                    LblV_29.Text = "- - -"
                Else
                    LblV_29.Enabled = True
                    LblC_29.Enabled = True
                    If RealTimeDataAIN8(18) = &HFFFE Then
                        LblV_29.Text = "####cfm"

                    ElseIf (RealTimeDataAIN8(18) = &HFFFF) Then
                        LblV_29.Text = "++++cfm"
                    Else
                        LblV_29.Text = CStr(RealTimeDataAIN8(18)) & "cfm"
                    End If
                End If


                ' This reading needs sensor configuration entry 510 to be non-zero and
                ' MonitorVersion 65 or higher. It uses the usual &H7FFE and &H7FFF sentinels, and
                ' the raw value is shown directly in kPa.
                If (BigConfig_Sensor.ConfigList(510).ModValue = 0) Or (MonitorVersion < 65) Then   '否
                    LblC_30.Enabled = False
                    LblV_30.Enabled = False
                    LblV_30.Text = "- - -"
                Else
                    LblC_30.Enabled = True
                    LblV_30.Enabled = True
                    If RealTimeDataAIN8(19) = &H7FFE Then
                        LblV_30.Text = "####kPa"
                    ElseIf (RealTimeDataAIN8(19) = &H7FFF) Then
                        LblV_30.Text = "++++kPa"
                    Else
                        LblV_30.Text = CStr(RealTimeDataAIN8(19)) & "kPa"
                    End If

                End If

                '5、输入口
                Dim temp_pic As PictureBox
                '输入口配置上下限值转文本
                LblC_41.Text = GetInputString(Mod_Enum_ACC7100.Config_Input.开关量输入口1设置, Monitor_string.开关量输入口1显示字符串, 1)
                ' As with port 1, each input caption comes from GetInputString, which takes the
                ' port's configuration index, the device's display string for that port, and the
                ' port number 1 to 6.
                LblC_42.Text = GetInputString(Mod_Enum_ACC7100.Config_Input.开关量输入口2设置, Monitor_string.开关量输入口2显示字符串, 2)
                LblC_43.Text = GetInputString(Mod_Enum_ACC7100.Config_Input.开关量输入口3设置, Monitor_string.开关量输入口3显示字符串, 3)
                LblC_44.Text = GetInputString(Mod_Enum_ACC7100.Config_Input.开关量输入口4设置, Monitor_string.开关量输入口4显示字符串, 4)
                LblC_45.Text = GetInputString(Mod_Enum_ACC7100.Config_Input.开关量输入口5设置, Monitor_string.开关量输入口5显示字符串, 5)
                LblC_46.Text = GetInputString(Mod_Enum_ACC7100.Config_Input.开关量输入口6设置, Monitor_string.开关量输入口6显示字符串, 6)

                '输入口数值显示

                temp_pic = Me.Pic_Input1
                ' All six input indicators read the same word, BitData(35), at positions 1 to 6.
                ' Each picture box is passed through temp_pic and assigned back afterwards, so
                ' whatever temp_pic holds after the call becomes the form field.
                DigitalDisplayN(temp_pic, BitData(35), 1)
                Pic_Input1 = temp_pic

                temp_pic = Me.Pic_Input2
                DigitalDisplayN(temp_pic, BitData(35), 2)
                Pic_Input2 = temp_pic

                temp_pic = Me.Pic_Input3
                DigitalDisplayN(temp_pic, BitData(35), 3)
                Pic_Input3 = temp_pic

                temp_pic = Me.Pic_Input4
                DigitalDisplayN(temp_pic, BitData(35), 4)
                Pic_Input4 = temp_pic

                temp_pic = Me.Pic_Input5
                DigitalDisplayN(temp_pic, BitData(35), 5)
                Pic_Input5 = temp_pic

                temp_pic = Me.Pic_Input6
                DigitalDisplayN(temp_pic, BitData(35), 6)
                Pic_Input6 = temp_pic

                ' Position 0 of the same input word BitData(35) chooses between the two
                ' stop-switch images.
                If (BitDataN(BitData(35), 0)) Then
                    Pic_Stop.Image = My.Resources.急停_合
                Else
                    Pic_Stop.Image = My.Resources.急停_断
                End If

                '输出口配置字符串
                LblC_81.Text = GetOutputString(Mod_Enum_ACC7100.Config_Output.开关量输出口1设置, 1)
                ' Output captions 1 to 8 come from GetOutputString, which takes each output's
                ' configuration index and its port number.
                LblC_82.Text = GetOutputString(Mod_Enum_ACC7100.Config_Output.开关量输出口2设置, 2)
                LblC_83.Text = GetOutputString(Mod_Enum_ACC7100.Config_Output.开关量输出口3设置, 3)
                LblC_84.Text = GetOutputString(Mod_Enum_ACC7100.Config_Output.开关量输出口4设置, 4)
                LblC_85.Text = GetOutputString(Mod_Enum_ACC7100.Config_Output.开关量输出口5设置, 5)
                LblC_86.Text = GetOutputString(Mod_Enum_ACC7100.Config_Output.开关量输出口6设置, 6)
                LblC_87.Text = GetOutputString(Mod_Enum_ACC7100.Config_Output.开关量输出口7设置, 7)
                LblC_88.Text = GetOutputString(Mod_Enum_ACC7100.Config_Output.开关量输出口8设置, 8)
                '输出端口状态

                temp_pic = Me.Pic_Output1
                ' Output indicators read BitData(37): outputs 1 to 8 use positions 2 to 9, and
                ' Pic_Start further down uses position 1. They use the same temp_pic round trip as
                ' the inputs.
                LedDisplayN1(temp_pic, BitData(37), 2)
                Pic_Output1 = temp_pic

                temp_pic = Me.Pic_Output2
                LedDisplayN1(temp_pic, BitData(37), 3)
                Pic_Output2 = temp_pic

                temp_pic = Me.Pic_Output3
                LedDisplayN1(temp_pic, BitData(37), 4)
                Pic_Output3 = temp_pic

                temp_pic = Me.Pic_Output4
                LedDisplayN1(temp_pic, BitData(37), 5)
                Pic_Output4 = temp_pic

                temp_pic = Me.Pic_Output5
                LedDisplayN1(temp_pic, BitData(37), 6)
                Pic_Output5 = temp_pic

                temp_pic = Me.Pic_Output6
                LedDisplayN1(temp_pic, BitData(37), 7)
                Pic_Output6 = temp_pic

                temp_pic = Me.Pic_Output7
                LedDisplayN1(temp_pic, BitData(37), 8)
                Pic_Output7 = temp_pic

                temp_pic = Me.Pic_Output8
                LedDisplayN1(temp_pic, BitData(37), 9)
                Pic_Output8 = temp_pic

                temp_pic = Me.Pic_Start
                LedDisplayN1(temp_pic, BitData(37), 1)
                Pic_Start = temp_pic

                ' RemoteOutput is called once per output with that output's configuration index
                ' and its pair of buttons, in the same order as the captions above.
                RemoteOutput(Mod_Enum_ACC7100.Config_Output.开关量输出口1设置, Me.Btn_11, Me.Btn_12)
                RemoteOutput(Mod_Enum_ACC7100.Config_Output.开关量输出口2设置, Me.Btn_21, Me.Btn_22)
                RemoteOutput(Mod_Enum_ACC7100.Config_Output.开关量输出口3设置, Me.Btn_31, Me.Btn_32)
                RemoteOutput(Mod_Enum_ACC7100.Config_Output.开关量输出口4设置, Me.Btn_41, Me.Btn_42)
                RemoteOutput(Mod_Enum_ACC7100.Config_Output.开关量输出口5设置, Me.Btn_51, Me.Btn_52)
                RemoteOutput(Mod_Enum_ACC7100.Config_Output.开关量输出口6设置, Me.Btn_61, Me.Btn_62)
                RemoteOutput(Mod_Enum_ACC7100.Config_Output.开关量输出口7设置, Me.Btn_71, Me.Btn_72)
                RemoteOutput(Mod_Enum_ACC7100.Config_Output.开关量输出口8设置, Me.Btn_81, Me.Btn_82)

                '系统状态
                If (BitDataN(BitData(43), 0)) Then
                    ' PictureBox7 follows BitData(43) position 0, and PictureBox9 follows
                    ' BitData(0) position 11, each shown as a red or grey LED.
                    PictureBox7.Image = My.Resources.Led_Q_red
                Else
                    PictureBox7.Image = My.Resources.Led_Q_gray
                End If

                If (BitDataN(BitData(0), 11)) Then
                    PictureBox9.Image = My.Resources.Led_Q_red
                Else
                    PictureBox9.Image = My.Resources.Led_Q_gray
                End If

                If (BitDataN(BitData(0), 12)) Then
                    ' The status text in LblV_111 is chosen by priority. BitData(0) position 12
                    ' wins first, then BitData(41) position 8, and only after that does the state
                    ' code in RealTimeData(46) matter.
                    If Language = _Language.简体中文 Then
                        LblV_111.Text = "ECU测试模式"
                    ElseIf Language = _Language.繁体中文 Then
                        LblV_111.Text = "ECU測試模式"
                    Else
                        LblV_111.Text = "ECU Test Mode"
                    End If

                    ' With either of those two overriding texts shown, the countdown pair
                    ' LblC_112/LblV_112 is hidden.
                    LblC_112.Visible = False
                    LblV_112.Visible = False
                Else
                    If (BitDataN(BitData(41), 8)) Then '怠速模式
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
                        ' With state code 0, a chain of mode flags is checked in a fixed order,
                        ' and the first flag found decides the text. If none is set, the text
                        ' comes from the GensState table for code 0. The three language blocks
                        ' check the flags in the same order.
                        If RealTimeData(46) = 0 Then 'GensState
                            If Language = _Language.简体中文 Then
                                If (BitDataN(BitData(0), 15)) Then
                                    LblV_111.Text = "锁机模式"
                                ElseIf (BitDataN(BitData(41), 9)) Then
                                    LblV_111.Text = "报警停机禁止"
                                ElseIf BigConfig_Module.ConfigList(8).ModValue = 1 Then
                                    LblV_111.Text = "越控模式"
                                ElseIf (BitDataN(BitData(41), 10)) Then
                                    LblV_111.Text = "仪表模式"
                                ElseIf (BitDataN(BitData(41), 8)) Then '怠速模式
                                    LblV_111.Text = "怠速模式"
                                ElseIf (BitDataN(BitData(41), 12)) Then
                                    LblV_111.Text = "自动停机禁止"
                                ElseIf (BitDataN(BitData(41), 13)) Then
                                    LblV_111.Text = "远程开机禁止"
                                ElseIf (BitDataN(BitData(41), 14)) Then
                                    LblV_111.Text = "定时开机禁止"
                                ElseIf (BitDataN(BitData(41), 15)) Then
                                    LblV_111.Text = "在定时不开机时间内"
                                ElseIf (BitDataN(BitData(0), 11)) Then
                                    LblV_111.Text = "停机模式"
                                ElseIf (BitDataN(BitData(0), 10)) Then
                                    LblV_111.Text = "手动模式"
                                Else
                                    LblV_111.Text = GensState_C(RealTimeData(46))
                                End If

                            ElseIf Language = _Language.繁体中文 Then
                                If (BitDataN(BitData(0), 15)) Then
                                    LblV_111.Text = "鎖機模式"
                                ElseIf (BitDataN(BitData(41), 9)) Then
                                    LblV_111.Text = "報警停機禁止"
                                ElseIf BigConfig_Module.ConfigList(8).ModValue = 1 Then
                                    LblV_111.Text = "越控模式"
                                ElseIf (BitDataN(BitData(41), 10)) Then
                                    LblV_111.Text = "儀錶模式"
                                ElseIf (BitDataN(BitData(41), 8)) Then '怠速模式
                                    LblV_111.Text = "怠速模式"
                                ElseIf (BitDataN(BitData(41), 12)) Then
                                    LblV_111.Text = "自動停機禁止"
                                ElseIf (BitDataN(BitData(41), 13)) Then
                                    LblV_111.Text = "遠程開機禁止"
                                ElseIf (BitDataN(BitData(41), 14)) Then
                                    LblV_111.Text = "定時開機禁止"
                                ElseIf (BitDataN(BitData(41), 15)) Then
                                    LblV_111.Text = "在定時不開機時間內"
                                ElseIf (BitDataN(BitData(0), 11)) Then
                                    LblV_111.Text = "停機模式"
                                ElseIf (BitDataN(BitData(0), 10)) Then
                                    LblV_111.Text = "手動模式"
                                Else
                                    LblV_111.Text = GensState_TW(RealTimeData(46))
                                End If


                            Else
                                If (BitDataN(BitData(0), 15)) Then
                                    LblV_111.Text = "Lock Mode"
                                ElseIf (BitDataN(BitData(41), 9)) Then
                                    LblV_111.Text = "Alarm Stop Inhibit"
                                ElseIf BigConfig_Module.ConfigList(8).ModValue = 1 Then
                                    LblV_111.Text = "Override Mode"
                                ElseIf (BitDataN(BitData(41), 10)) Then
                                    LblV_111.Text = "Instrument Mode"
                                ElseIf (BitDataN(BitData(41), 8)) Then '怠速模式
                                    LblV_111.Text = "Idle Speed Mode"
                                ElseIf (BitDataN(BitData(41), 12)) Then
                                    LblV_111.Text = "Auto Stop Inhibit"
                                ElseIf (BitDataN(BitData(41), 13)) Then
                                    LblV_111.Text = "RemoteStart Inhibit"
                                ElseIf (BitDataN(BitData(41), 14)) Then
                                    LblV_111.Text = "Scheduled Run Inhibit"
                                ElseIf (BitDataN(BitData(41), 15)) Then
                                    LblV_111.Text = "In Scheduled Not Run"
                                ElseIf (BitDataN(BitData(0), 11)) Then
                                    LblV_111.Text = "Stop Mode"
                                ElseIf (BitDataN(BitData(0), 10)) Then
                                    LblV_111.Text = "Manual Mode"
                                Else
                                    LblV_111.Text = GensState_E(RealTimeData(46))
                                End If

                            End If

                            LblC_112.Visible = False
                            LblV_112.Visible = False
                        Else
                            ' State 5 gets a special text only when BitData(41) position 3 is set
                            ' and the countdown word 47 is 0. BitData(44) position 3 then picks
                            ' between the regenerating message and the manual-regeneration
                            ' request.
                            If RealTimeData(46) = 5 And BitDataN(BitData(41), 3) And RealTimeData(47) = 0 Then '{5:正在再生 ;}                             ‘‘1） 进行滤清器堵塞再生提示；
                                If (BitDataN(BitData(44), 3)) Then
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

                            ElseIf RealTimeData(46) = 9 And Not BitDataN(BitData(41), 0) And BitDataN(BitData(41), 1) Then
                                ' State 9 shows the wait-for-load text when BitData(41) position 0
                                ' is clear and position 1 is set. This is the same pair that
                                ' yields the wait text in LblV_115 further down.
                                If Language = _Language.简体中文 Then
                                    LblV_111.Text = "等待带载"
                                ElseIf Language = _Language.繁体中文 Then
                                    LblV_111.Text = "等待帶載"
                                Else
                                    LblV_111.Text = "Wait Load"
                                End If

                            Else
                                ' Any other non-zero state code takes its text from the language's
                                ' GensState table, indexed by the raw code.
                                If Language = _Language.简体中文 Then
                                    LblV_111.Text = GensState_C(RealTimeData(46))
                                ElseIf Language = _Language.繁体中文 Then
                                    LblV_111.Text = GensState_TW(RealTimeData(46))
                                Else
                                    LblV_111.Text = GensState_E(RealTimeData(46))
                                End If
                            End If
                            ' The countdown is never shown for states 0, 8, 9 and 14. For other
                            ' states it appears only while word 47 is non-zero, and its text is
                            ' refreshed even while hidden. For example, 30 shows "30 s".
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

                                    LblV_112.Text = CStr(RealTimeData(47)) & " s"
                            End Select
                        End If

                    End If


                End If


                ' A non-zero word 48 selects a text from the RemoteStartState table for the
                ' current language. When it is 0, BitData(41) position 11 decides between the
                ' remote-start text and dashes.
                If RealTimeData(48) <> 0 Then         ' 显示计数溢出时发生         '1）关机中、故障停机后，对启动继电器计数；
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
                ' The second countdown shows word 49 divided by 10 with integer division. For
                ' example, 125 shows "12 s", while 9 gives 0 and hides the pair. Nothing is shown
                ' while word 48 is 0.
                Select Case RealTimeData(48) 'get status 114
                    Case 0 'GensState
                        LblC_114.Visible = False
                        LblV_114.Visible = False
                    Case Else
                        If RealTimeData(49) \ 10 = 0 Then
                            LblC_114.Visible = False
                            LblV_114.Visible = False
                        Else
                            LblC_114.Visible = True
                            LblV_114.Visible = True
                        End If

                        LblV_114.Text = CStr(RealTimeData(49) \ 10) & " s"

                End Select

                ' Load status comes from BitData(41) positions 1 and 0. With both set it shows
                ' manual on-load, with only position 1 set it shows waiting to load, and with
                ' position 1 clear it shows unloaded whatever position 0 holds.
                If Language = _Language.简体中文 Then
                    If BitDataN(BitData(41), 1) Then
                        If BitDataN(BitData(41), 0) Then  '1=带载
                            LblV_115.Text = "手动加载"
                        Else
                            LblV_115.Text = "等待带载"
                        End If
                    Else
                        LblV_115.Text = "未带载 "
                    End If
                ElseIf Language = _Language.繁体中文 Then
                    If BitDataN(BitData(41), 1) Then
                        If BitDataN(BitData(41), 0) Then  '1=带载
                            LblV_115.Text = "手動加載"
                        Else
                            LblV_115.Text = "等待帶載"
                        End If
                    Else
                        LblV_115.Text = "未帶載 "
                    End If
                Else
                    If BitDataN(BitData(41), 1) Then
                        If BitDataN(BitData(41), 0) Then  '1=带载
                            LblV_115.Text = "Manual Onload"
                        Else
                            LblV_115.Text = "Wait to Load"
                        End If
                    Else
                        LblV_115.Text = "Unload"
                    End If
                End If

                If Language = _Language.简体中文 Then
                    ' The local start text is looked up by the raw code in word 51 from the
                    ' LocalStartState table for the current language.
                    LblV_116.Text = LocalStartState_C(RealTimeData(51))
                ElseIf Language = _Language.繁体中文 Then
                    LblV_116.Text = LocalStartState_TW(RealTimeData(51))
                Else
                    LblV_116.Text = LocalStartState_E(RealTimeData(51))
                End If
                ' The local start countdown is shown only for codes 1 and 2 with a positive word
                ' 52, which is divided by 10 with integer division. For example, 35 shows "3 s",
                ' and values 1 to 9 show "0 s".
                If ((RealTimeData(51) = 1 Or RealTimeData(51) = 2) And (RealTimeData(52) > 0)) Then
                    LblV_117.Visible = True
                    LblV_117.Text = CStr(RealTimeData(52) \ 10) & " s"
                Else
                    LblV_117.Visible = False
                    LblV_117.Text = "---"
                End If
                ' Each time span is hours:minutes:seconds from three consecutive words. Hours are
                ' unpadded and the other two are zero-padded, so 1234, 5 and 7 show "1234:05:07".
                ' LblV_53 shows word 56 as a plain number.
                LblV_51.Text = Format(RealTimeData(57), "######0:") & Format(RealTimeData(58), "00:") & Format(RealTimeData(59), "00")
                LblV_52.Text = Format(RealTimeData(53), "######0:") & Format(RealTimeData(54), "00:") & Format(RealTimeData(55), "00")
                LblV_53.Text = CStr(RealTimeData(56))

                ' Each of the ten maintenance counters is enabled by a maintenance configuration
                ' entry: 0, 23, 46 and so on, in steps of 23 up to 207. A disabled counter shows
                ' dashes. Counter n reads the three words starting at 87 + 3 × (n − 1).
                If BigConfig_Maintain.ConfigList(0).ModValue = 0 Then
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

                ' A maintenance caption uses the device's custom label only when that label is
                ' non-blank and the counter is enabled. Otherwise it falls back to the WHStr entry
                ' with the same position.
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
                If Trim(Monitor_string.维护8标签) = "" Or BigConfig_Maintain.ConfigList(161).ModValue = 0 Then
                    LblC_1208.Text = WHStr(7)
                Else
                    LblC_1208.Text = Monitor_string.维护8标签
                End If
                If Trim(Monitor_string.维护9标签) = "" Or BigConfig_Maintain.ConfigList(184).ModValue = 0 Then
                    LblC_1209.Text = WHStr(8)
                Else
                    LblC_1209.Text = Monitor_string.维护9标签
                End If
                If Trim(Monitor_string.维护10标签) = "" Or BigConfig_Maintain.ConfigList(207).ModValue = 0 Then
                    LblC_1210.Text = WHStr(9)
                Else
                    LblC_1210.Text = Monitor_string.维护10标签
                End If

                ' The date is shown as "20" followed by the year, month and day each reduced
                ' modulo 100 and zero-padded, then word 76 in parentheses. The time line below
                ' takes words 77 to 79 the same way, separated by colons.
                LblV_101.Text = "20" & Format(RealTimeData(73) Mod 100, "00") & "-" & Format(RealTimeData(74) Mod 100, "00") & "-" & Format(RealTimeData(75) Mod 100, "00") & "(" & RealTimeData(76) & ")"
                LblV_102.Text = Format(RealTimeData(77) Mod 100, "00") & ":" & Format(RealTimeData(78) Mod 100, "00") & ":" & Format(RealTimeData(79) Mod 100, "00")

                ' New arrays for this tick's three lists. They are filled in order of set
                ' positions, and any slots left over stay Nothing, so the comparison with the
                ' stored arrays also notices when the list gets shorter.
                Dim arr_Alarms1(20) As String
                Dim arr_Warns4(20) As String
                Dim arr_Alarms5(20) As String

                Dim k As UShort
                ' InitUserCustomStringInArray runs before the text tables are copied into ListTxt,
                ' so the copies reflect whatever state it leaves them in.
                Call InitUserCustomStringInArray()
                Dim ListTxt(127) As String
                If Language = _Language.简体中文 Then
                    For k = 0 To UBound(ListTxt)
                        ListTxt(k) = ShutDown_C_real(k)
                    Next
                ElseIf Language = _Language.繁体中文 Then
                    For k = 0 To UBound(ListTxt)
                        ListTxt(k) = ShutDown_TW_real(k)
                    Next
                Else
                    For k = 0 To UBound(ListTxt)
                        ListTxt(k) = ShutDown_E_real(k)
                    Next
                End If
                '1）停机型报警检测，和低一档型报警检测；
                BitDataN(BitData(0), 1)

                ' Only the low 11 bits of the sixth shutdown word are kept, and the masked value
                ' is written back to the shared BitData(6). Positions 11 to 15 of that word
                ' therefore never add an entry.
                BitData(6) = BitData(6) And &H7FF

                ' Shutdown words BitData(1) to BitData(6) map to text index k × 16 + j. For
                ' example, BitData(3) position 4 gives k = 2 and j = 4, so ListTxt(36). The
                ' highest index reachable after the mask is 5 × 16 + 10 = 90.
                For k = 0 To 5
                    For j = 0 To 15
                        If (BitDataN(BitData(1 + k), j)) Then
                            arr_Alarms1(Count1) = ListTxt(k * 16 + j)
                            Count1 = Count1 + 1
                        End If
                    Next j
                Next k

                If Count1 > 0 Then
                    ListBox1.Visible = True
                    Lbl_Alarm1.Visible = True
                    ' The header shows the prefix and the count, and its colours swap between
                    ' red-on-white and white-on-red on each tick, so it flashes at the timer rate
                    ' while any shutdown alarm is active.
                    Lbl_Alarm1.Text = AlarmLbl(0) & "(" & Count1 & ")"
                    If Lbl_Alarm1.BackColor = Color.Red Then
                        Lbl_Alarm1.BackColor = Color.White
                        Lbl_Alarm1.ForeColor = Color.Red
                    Else
                        Lbl_Alarm1.BackColor = Color.Red
                        Lbl_Alarm1.ForeColor = Color.White
                    End If
                    ' Only positions 0 to 19 are compared. On the first difference the list is
                    ' cleared, the field is pointed at this tick's array, the first Count1 texts
                    ' are added, and the loop ends. If nothing differs, the ListBox is left as it
                    ' is.
                    For j = 0 To 19
                        If Alarms1Str(j) <> arr_Alarms1(j) Then
                            ListBox1.Items.Clear()
                            Alarms1Str = arr_Alarms1

                            For k = 1 To Count1
                                ListBox1.Items.Add(arr_Alarms1(k - 1))
                            Next k

                            Exit For
                        End If
                    Next
                Else
                    ListBox1.Visible = False
                    Lbl_Alarm1.Visible = False
                End If

                ' ListTxt is replaced by a fresh 128-slot array before the warning texts are
                ' copied in, so no shutdown text is carried over.
                ListTxt = New String(127) {}

                If Language = _Language.简体中文 Then
                    For k = 0 To UBound(ListTxt)
                        ListTxt(k) = Warn_C_real(k)
                    Next
                ElseIf Language = _Language.繁体中文 Then
                    For k = 0 To UBound(ListTxt)
                        ListTxt(k) = Warn_TW_real(k)
                    Next
                Else
                    For k = 0 To UBound(ListTxt)
                        ListTxt(k) = Warn_E_real(k)
                    Next
                End If

                ' Warning words BitData(20) to BitData(24) contribute all 16 positions each,
                ' mapped to text index k × 16 + j, which covers indices 0 to 79.
                For k = 0 To 4
                    For j = 0 To 15
                        If (BitDataN(BitData(20 + k), j)) Then
                            arr_Warns4(Count4) = ListTxt(k * 16 + j)
                            Count4 = Count4 + 1
                        End If
                    Next j
                Next k
                ' This loop uses k as left by the loop above. A For loop that finishes normally
                ' leaves its counter one step past the end, so k is 5, and positions 0 to 10 of
                ' BitData(25) map to texts 80 to 90.
                For j = 0 To 10
                    If (BitDataN(BitData(25), j)) Then
                        arr_Warns4(Count4) = ListTxt(k * 16 + j)
                        Count4 = Count4 + 1
                    End If
                Next j
                If Count4 > 0 Then
                    ListBox4.Visible = True
                    Lbl_Alarm4.Visible = True
                    Lbl_Alarm4.Text = AlarmLbl(3) & "(" & Count4 & ")"
                    ' The warning header flashes by swapping only its back colour between yellow
                    ' and white. The list is refreshed with the same change check used for
                    ' shutdowns.
                    If Lbl_Alarm4.BackColor = Color.Yellow Then
                        Lbl_Alarm4.BackColor = Color.White
                    Else
                        Lbl_Alarm4.BackColor = Color.Yellow
                    End If
                    For j = 0 To 19
                        If Alarms4Str(j) <> arr_Warns4(j) Then
                            ListBox4.Items.Clear()
                            Alarms4Str = arr_Warns4
                            For k = 1 To Count4
                                ListBox4.Items.Add(arr_Warns4(k - 1))
                            Next
                            Exit For
                        End If
                    Next j
                Else
                    ListBox4.Visible = False
                    Lbl_Alarm4.Visible = False
                End If


                ' The indication texts use a 64-slot table, indices 0 to 63, copied from the table
                ' for the current language.
                ListTxt = New String(63) {}

                If Language = _Language.简体中文 Then
                    For k = 0 To UBound(ListTxt)
                        ListTxt(k) = Indicate_C_real(k)
                    Next

                ElseIf Language = _Language.繁体中文 Then
                    For k = 0 To UBound(ListTxt)
                        ListTxt(k) = Indicate_TW_real(k)
                    Next
                Else
                    For k = 0 To UBound(ListTxt)
                        ListTxt(k) = Indicate_E_real(k)
                    Next
                End If
                ' As with the shutdown word, BitData(34) keeps only its low 11 bits, and the
                ' masked value is written back to the shared array.
                BitData(34) = BitData(34) And &H7FF

                ' Indication words BitData(31) to BitData(34) map to text index k × 16 + j. After
                ' the mask the highest index reachable is 3 × 16 + 10 = 58.
                For k = 0 To 3
                    For j = 0 To 15
                        If (BitDataN(BitData(31 + k), j)) Then
                            arr_Alarms5(Count5) = ListTxt(k * 16 + j)
                            Count5 = Count5 + 1
                        End If
                    Next j
                Next k

                If Count5 > 0 Then
                    ListBox5.Visible = True
                    Lbl_Alarm5.Visible = True

                    Lbl_Alarm5.Text = AlarmLbl(4) & "(" & Count5 & ")"
                    ' The indication header flashes green and white, and its list is refreshed
                    ' with the same change check as the other two lists.
                    If Lbl_Alarm5.BackColor = Color.LimeGreen Then
                        Lbl_Alarm5.BackColor = Color.White
                        Lbl_Alarm5.ForeColor = Color.LimeGreen
                    Else
                        Lbl_Alarm5.BackColor = Color.LimeGreen
                        Lbl_Alarm5.ForeColor = Color.White
                    End If
                    For j = 0 To 19
                        If Alarms5Str(j) <> arr_Alarms5(j) Then
                            ListBox5.Items.Clear()
                            Alarms5Str = arr_Alarms5
                            For k = 1 To Count5
                                ListBox5.Items.Add(arr_Alarms5(k - 1))
                            Next
                            Exit For
                        End If
                    Next j
                Else
                    ListBox5.Visible = False
                    Lbl_Alarm5.Visible = False
                End If

            End If

            ' Every exit from the Try, including an exception caught by the empty Catch, passes
            ' through Finally. Labels updated before a failure keep their new values, and labels
            ' after it keep the previous tick's values.
            Return
        Catch ex As Exception
            Return
        Finally
            ' Restarting the timer here, rather than at the end of the Try, keeps the refresh
            ' running after a communication fault or an exception.
            Timer1.Enabled = True
        End Try
    End Sub

End Class
