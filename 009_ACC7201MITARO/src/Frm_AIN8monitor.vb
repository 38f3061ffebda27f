' Shows live readings for two groups of eight configurable sensor channels, each channel with a
' caption label and a value label. On load the form fills the default captions for the current
' language and starts Timer1. Each tick sets whether monitor reads may run, then either disables
' both group boxes on a communication error or refreshes each group in turn. A group is refreshed
' only when entry 0 of its configuration list is 1, and the second group also needs MonitorVersion
' of at least 24; otherwise its values show "---" and its captions go back to the defaults. Per
' channel, ReadConfigSensor or ReadConfigSensor2 reads the channel's type, curve and unit settings
' and the matching raw reading, then writes formatted text with unit conversions.
Imports NorleNix.Language
Imports NorleNix.Common
Imports NorleNix.My.Resources
Imports ACC7201.Mod_Enum_ACC7200
Imports ACC7201_MITARO.Define_ACC7201_MITARO
Imports ACC7201_MITARO.Common_ACC7201_MITARO
Public Class Frm_AIN8monitor
    ''' <summary>
    ''' Default caption per channel. Slots 0 to 7 belong to the first group (Label1 to Label8) and
    ''' slots 8 to 15 to the second (Label9 to Label16). The tick falls back to these whenever a
    ''' device-supplied name is blank.
    ''' </summary>
    Dim ConfigSensorStr(15) As String
    ''' <summary>
    ''' Unit text for type-4 channels. ReadConfigSensor and ReadConfigSensor2 both write this one
    ''' field, so it holds whatever the last type-4 channel with unit setting 0 or 1 chose, from
    ''' either group.
    ''' </summary>
    Dim FlexibleFlowUnit As String
    ''' <summary>
    ''' Enabling Timer1 before the captions are set does no harm: a Tick handler runs on the UI
    ''' thread, so the first tick cannot fire until Load returns and Linguister has filled
    ''' ConfigSensorStr. ReadModdataCount is shared state outside this form and is set to -1 on each
    ''' load.
    ''' </summary>
    Private Sub Frm_AIN8monitor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
        ReadModdataCount = -1
        Call Linguister()
    End Sub

    ''' <summary>
    ''' Picks captions by Language: 0 gives simplified Chinese, 2 traditional Chinese, and any other
    ''' value English. It must run before the first tick reads ConfigSensorStr, because an unset
    ''' slot would give an empty caption.
    ''' </summary>
    Private Sub Linguister()
        If Language = 0 Then
            Label1.Text = "可编程传感器1"
            Label2.Text = "可编程传感器2"
            Label3.Text = "可编程传感器3"
            Label4.Text = "可编程传感器4"
            Label5.Text = "可编程传感器5"
            Label6.Text = "可编程传感器6"
            Label7.Text = "可编程传感器7"
            Label8.Text = "可编程传感器8"
            ConfigSensorStr(0) = "可编程传感器1"
            ConfigSensorStr(1) = "可编程传感器2"
            ConfigSensorStr(2) = "可编程传感器3"
            ConfigSensorStr(3) = "可编程传感器4"
            ConfigSensorStr(4) = "可编程传感器5"
            ConfigSensorStr(5) = "可编程传感器6"
            ConfigSensorStr(6) = "可编程传感器7"
            ConfigSensorStr(7) = "可编程传感器8"

            ' The second group's captions restart their numbering at 1 rather than continuing to
            ' 16.
            Label9.Text = "可编程传感器1"
            Label10.Text = "可编程传感器2"
            Label11.Text = "可编程传感器3"
            Label12.Text = "可编程传感器4"
            Label13.Text = "可编程传感器5"
            Label14.Text = "可编程传感器6"
            Label15.Text = "可编程传感器7"
            Label16.Text = "可编程传感器8"
            ConfigSensorStr(8) = "可编程传感器1"
            ConfigSensorStr(9) = "可编程传感器2"
            ConfigSensorStr(10) = "可编程传感器3"
            ConfigSensorStr(11) = "可编程传感器4"
            ConfigSensorStr(12) = "可编程传感器5"
            ConfigSensorStr(13) = "可编程传感器6"
            ConfigSensorStr(14) = "可编程传感器7"
            ConfigSensorStr(15) = "可编程传感器8"
        ElseIf Language = 2 Then
            Label1.Text = "可編程傳感器1"
            Label2.Text = "可編程傳感器2"
            Label3.Text = "可編程傳感器3"
            Label4.Text = "可編程傳感器4"
            Label5.Text = "可編程傳感器5"
            Label6.Text = "可編程傳感器6"
            Label7.Text = "可編程傳感器7"
            Label8.Text = "可編程傳感器8"
            ConfigSensorStr(0) = "可編程傳感器1"
            ConfigSensorStr(1) = "可編程傳感器2"
            ConfigSensorStr(2) = "可編程傳感器3"
            ConfigSensorStr(3) = "可編程傳感器4"
            ConfigSensorStr(4) = "可編程傳感器5"
            ConfigSensorStr(5) = "可編程傳感器6"
            ConfigSensorStr(6) = "可編程傳感器7"
            ConfigSensorStr(7) = "可編程傳感器8"

            Label9.Text = "可編程傳感器1"
            Label10.Text = "可編程傳感器2"
            Label11.Text = "可編程傳感器3"
            Label12.Text = "可編程傳感器4"
            Label13.Text = "可編程傳感器5"
            Label14.Text = "可編程傳感器6"
            Label15.Text = "可編程傳感器7"
            Label16.Text = "可編程傳感器8"
            ConfigSensorStr(8) = "可編程傳感器1"
            ConfigSensorStr(9) = "可編程傳感器2"
            ConfigSensorStr(10) = "可編程傳感器3"
            ConfigSensorStr(11) = "可編程傳感器4"
            ConfigSensorStr(12) = "可編程傳感器5"
            ConfigSensorStr(13) = "可編程傳感器6"
            ConfigSensorStr(14) = "可編程傳感器7"
            ConfigSensorStr(15) = "可編程傳感器8"
        Else
            Label1.Text = "Flexible Sensor 1"
            Label2.Text = "Flexible Sensor 2"
            Label3.Text = "Flexible Sensor 3"
            Label4.Text = "Flexible Sensor 4"
            Label5.Text = "Flexible Sensor 5"
            Label6.Text = "Flexible Sensor 6"
            Label7.Text = "Flexible Sensor 7"
            Label8.Text = "Flexible Sensor 8"
            ConfigSensorStr(0) = "Flexible Sensor 1"
            ConfigSensorStr(1) = "Flexible Sensor 2"
            ConfigSensorStr(2) = "Flexible Sensor 3"
            ConfigSensorStr(3) = "Flexible Sensor 4"
            ConfigSensorStr(4) = "Flexible Sensor 5"
            ConfigSensorStr(5) = "Flexible Sensor 6"
            ConfigSensorStr(6) = "Flexible Sensor 7"
            ConfigSensorStr(7) = "Flexible Sensor 8"

            Label9.Text = "Flexible Sensor 1"
            Label10.Text = "Flexible Sensor 2"
            Label11.Text = "Flexible Sensor 3"
            Label12.Text = "Flexible Sensor 4"
            Label13.Text = "Flexible Sensor 5"
            Label14.Text = "Flexible Sensor 6"
            Label15.Text = "Flexible Sensor 7"
            Label16.Text = "Flexible Sensor 8"
            ConfigSensorStr(8) = "Flexible Sensor 1"
            ConfigSensorStr(9) = "Flexible Sensor 2"
            ConfigSensorStr(10) = "Flexible Sensor 3"
            ConfigSensorStr(11) = "Flexible Sensor 4"
            ConfigSensorStr(12) = "Flexible Sensor 5"
            ConfigSensorStr(13) = "Flexible Sensor 6"
            ConfigSensorStr(14) = "Flexible Sensor 7"
            ConfigSensorStr(15) = "Flexible Sensor 8"

        End If


    End Sub


    ''' <summary>
    ''' Each Timer1 tick is where values get refreshed, and every label of an enabled group is
    ''' rewritten each tick with no change detection.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Monitor reads are requested only while ComCmd.WConfig is False, so ReadMonitorData turns
        ' back to True on the first tick after that flag clears. It is set outside the Try, so an
        ' exception below cannot skip it.
        If ComCmd.WConfig Then
            ComCmd.ReadMonitorData = False
        Else
            ComCmd.ReadMonitorData = True
        End If

        ' Any exception inside the update is swallowed, so the labels after the failing channel
        ' keep their previous text until a later tick gets through.
        Try

            ' On either error flag both groups are disabled but keep their last captions and
            ' values, because nothing else below runs until the errors clear.
            If ComData_Err Or Com_Err Then
                GroupBox1.Enabled = False
                GroupBox2.Enabled = False
            Else

                ' Entry 0 of the first group's configuration list acts as its on switch: only the
                ' value 1 turns on live display.
                If BigConfig_AIN8.ConfigList(0).ModValue = 1 Then

                    ' Monitor_string is refreshed before any custom caption is read from it.
                    Call Get_Monitor_string()
                    GroupBox1.Enabled = True
                    ' A name made only of spaces counts as blank after Trim and falls back to the
                    ' default caption.
                    If Trim(Monitor_string.AIN8传感器1字符串) = "" Then
                        Label1.Text = ConfigSensorStr(0)
                    Else
                        Label1.Text = Monitor_string.AIN8传感器1字符串
                    End If

                    ' Each channel passes its own type, curve and unit entries plus a JianKong
                    ' member that picks its reading. These members do not follow the channel
                    ' number: channel 1 uses 传感器2数值, channel 2 uses 传感器3电阻值, and so on. Keep each
                    ' pairing exactly as written when editing.
                    Call ReadConfigSensor(Config_SensorAIN8.传感器1类型, Config_SensorAIN8.传感器1曲线类型, Config_SensorAIN8.传感器1显示单位, JianKong.传感器2数值, Label1, LblV_1)

                    If Trim(Monitor_string.AIN8传感器2字符串) = "" Then
                        Label2.Text = ConfigSensorStr(1)
                    Else
                        Label2.Text = Monitor_string.AIN8传感器2字符串
                    End If

                    Call ReadConfigSensor(Config_SensorAIN8.传感器2类型, Config_SensorAIN8.传感器2曲线类型, Config_SensorAIN8.传感器2显示单位, JianKong.传感器3电阻值, Label2, LblV_2)
                    If Trim(Monitor_string.AIN8传感器3字符串) = "" Then
                        Label3.Text = ConfigSensorStr(2)
                    Else
                        Label3.Text = Monitor_string.AIN8传感器3字符串
                    End If

                    Call ReadConfigSensor(Config_SensorAIN8.传感器3类型, Config_SensorAIN8.传感器3曲线类型, Config_SensorAIN8.传感器3显示单位, JianKong.传感器3数值, Label3, LblV_3)
                    If Trim(Monitor_string.AIN8传感器4字符串) = "" Then
                        Label4.Text = ConfigSensorStr(3)
                    Else
                        Label4.Text = Monitor_string.AIN8传感器4字符串
                    End If

                    Call ReadConfigSensor(Config_SensorAIN8.传感器4类型, Config_SensorAIN8.传感器4曲线类型, Config_SensorAIN8.传感器4显示单位, JianKong.传感器4电阻值, Label4, LblV_4)
                    If Trim(Monitor_string.AIN8传感器5字符串) = "" Then
                        Label5.Text = ConfigSensorStr(4)
                    Else
                        Label5.Text = Monitor_string.AIN8传感器5字符串
                    End If

                    Call ReadConfigSensor(Config_SensorAIN8.传感器5类型, Config_SensorAIN8.传感器5曲线类型, Config_SensorAIN8.传感器5显示单位, JianKong.传感器4数值, Label5, LblV_5)
                    If Trim(Monitor_string.AIN8传感器6字符串) = "" Then
                        Label6.Text = ConfigSensorStr(5)
                    Else
                        Label6.Text = Monitor_string.AIN8传感器6字符串
                    End If

                    Call ReadConfigSensor(Config_SensorAIN8.传感器6类型, Config_SensorAIN8.传感器6曲线类型, Config_SensorAIN8.传感器6显示单位, JianKong.传感器5电阻值, Label6, LblV_6)
                    If Trim(Monitor_string.AIN8传感器7字符串) = "" Then
                        Label7.Text = ConfigSensorStr(6)
                    Else
                        Label7.Text = Monitor_string.AIN8传感器7字符串
                    End If

                    Call ReadConfigSensor(Config_SensorAIN8.传感器7类型, Config_SensorAIN8.传感器7曲线类型, Config_SensorAIN8.传感器7显示单位, JianKong.传感器5数值, Label7, LblV_7)
                    If Trim(Monitor_string.AIN8传感器8字符串) = "" Then
                        Label8.Text = ConfigSensorStr(7)
                    Else
                        Label8.Text = Monitor_string.AIN8传感器8字符串
                    End If

                    Call ReadConfigSensor(Config_SensorAIN8.传感器8类型, Config_SensorAIN8.传感器8曲线类型, Config_SensorAIN8.传感器8显示单位, JianKong.传感器6电阻值, Label8, LblV_8)

                Else
                    ' With the group switched off, values show "---" and captions are rebuilt from
                    ' literals rather than ConfigSensorStr. Any device-supplied names from earlier
                    ' ticks are therefore replaced.
                    GroupBox1.Enabled = False
                    LblV_1.Text = "---"
                    LblV_2.Text = "---"
                    LblV_3.Text = "---"
                    LblV_4.Text = "---"
                    LblV_5.Text = "---"
                    LblV_6.Text = "---"
                    LblV_7.Text = "---"
                    LblV_8.Text = "---"
                    If Language = 0 Then
                        Label1.Text = "可编程传感器1"
                        Label2.Text = "可编程传感器2"
                        Label3.Text = "可编程传感器3"
                        Label4.Text = "可编程传感器4"
                        Label5.Text = "可编程传感器5"
                        Label6.Text = "可编程传感器6"
                        Label7.Text = "可编程传感器7"
                        Label8.Text = "可编程传感器8"

                    ElseIf Language = 2 Then
                        Label1.Text = "可編程傳感器1"
                        Label2.Text = "可編程傳感器2"
                        Label3.Text = "可編程傳感器3"
                        Label4.Text = "可編程傳感器4"
                        Label5.Text = "可編程傳感器5"
                        Label6.Text = "可編程傳感器6"
                        Label7.Text = "可編程傳感器7"
                        Label8.Text = "可編程傳感器8"
                    Else
                        Label1.Text = "Flexible Sensor 1"
                        Label2.Text = "Flexible Sensor 2"
                        Label3.Text = "Flexible Sensor 3"
                        Label4.Text = "Flexible Sensor 4"
                        Label5.Text = "Flexible Sensor 5"
                        Label6.Text = "Flexible Sensor 6"
                        Label7.Text = "Flexible Sensor 7"
                        Label8.Text = "Flexible Sensor 8"

                    End If

                End If

                ' Even with its switch at 1, the second group stays off and shows "---" while
                ' MonitorVersion is below 24.
                If BigConfig_AIN8_2.ConfigList(0).ModValue = 1 And MonitorVersion >= 24 Then
                    ' When both groups are on, Get_Monitor_string runs a second time in the same
                    ' tick.
                    Call Get_Monitor_string()
                    GroupBox2.Enabled = True
                    If Trim(Monitor_string.AIN8_2传感器1字符串) = "" Then
                        Label9.Text = ConfigSensorStr(8)
                    Else
                        Label9.Text = Monitor_string.AIN8_2传感器1字符串
                    End If

                    ' The same Config_SensorAIN8 members index BigConfig_AIN8_2 here, so the
                    ' second configuration list uses the same entry positions as the first. The
                    ' JianKong pairing also repeats the first group's.
                    Call ReadConfigSensor2(Config_SensorAIN8.传感器1类型, Config_SensorAIN8.传感器1曲线类型, Config_SensorAIN8.传感器1显示单位, JianKong.传感器2数值, Label9, LblV_9)

                    If Trim(Monitor_string.AIN8_2传感器2字符串) = "" Then
                        Label10.Text = ConfigSensorStr(9)
                    Else
                        Label10.Text = Monitor_string.AIN8_2传感器2字符串
                    End If

                    Call ReadConfigSensor2(Config_SensorAIN8.传感器2类型, Config_SensorAIN8.传感器2曲线类型, Config_SensorAIN8.传感器2显示单位, JianKong.传感器3电阻值, Label10, LblV_10)
                    If Trim(Monitor_string.AIN8_2传感器3字符串) = "" Then
                        Label11.Text = ConfigSensorStr(10)
                    Else
                        Label11.Text = Monitor_string.AIN8_2传感器3字符串
                    End If

                    Call ReadConfigSensor2(Config_SensorAIN8.传感器3类型, Config_SensorAIN8.传感器3曲线类型, Config_SensorAIN8.传感器3显示单位, JianKong.传感器3数值, Label11, LblV_11)
                    If Trim(Monitor_string.AIN8_2传感器4字符串) = "" Then
                        Label12.Text = ConfigSensorStr(11)
                    Else
                        Label12.Text = Monitor_string.AIN8_2传感器4字符串
                    End If

                    Call ReadConfigSensor2(Config_SensorAIN8.传感器4类型, Config_SensorAIN8.传感器4曲线类型, Config_SensorAIN8.传感器4显示单位, JianKong.传感器4电阻值, Label12, LblV_12)
                    If Trim(Monitor_string.AIN8_2传感器5字符串) = "" Then
                        Label13.Text = ConfigSensorStr(12)
                    Else
                        Label13.Text = Monitor_string.AIN8_2传感器5字符串
                    End If

                    Call ReadConfigSensor2(Config_SensorAIN8.传感器5类型, Config_SensorAIN8.传感器5曲线类型, Config_SensorAIN8.传感器5显示单位, JianKong.传感器4数值, Label13, LblV_13)
                    If Trim(Monitor_string.AIN8_2传感器6字符串) = "" Then
                        Label14.Text = ConfigSensorStr(13)
                    Else
                        Label14.Text = Monitor_string.AIN8_2传感器6字符串
                    End If

                    Call ReadConfigSensor2(Config_SensorAIN8.传感器6类型, Config_SensorAIN8.传感器6曲线类型, Config_SensorAIN8.传感器6显示单位, JianKong.传感器5电阻值, Label14, LblV_14)
                    If Trim(Monitor_string.AIN8_2传感器7字符串) = "" Then
                        Label15.Text = ConfigSensorStr(14)
                    Else
                        Label15.Text = Monitor_string.AIN8_2传感器7字符串
                    End If

                    Call ReadConfigSensor2(Config_SensorAIN8.传感器7类型, Config_SensorAIN8.传感器7曲线类型, Config_SensorAIN8.传感器7显示单位, JianKong.传感器5数值, Label15, LblV_15)
                    If Trim(Monitor_string.AIN8_2传感器8字符串) = "" Then
                        Label16.Text = ConfigSensorStr(15)
                    Else
                        Label16.Text = Monitor_string.AIN8_2传感器8字符串
                    End If

                    Call ReadConfigSensor2(Config_SensorAIN8.传感器8类型, Config_SensorAIN8.传感器8曲线类型, Config_SensorAIN8.传感器8显示单位, JianKong.传感器6电阻值, Label16, LblV_16)
                Else

                    ' Same reset as for the first group, applied to Label9 to Label16 and LblV_9
                    ' to LblV_16.
                    GroupBox2.Enabled = False
                    LblV_9.Text = "---"
                    LblV_10.Text = "---"
                    LblV_11.Text = "---"
                    LblV_12.Text = "---"
                    LblV_13.Text = "---"
                    LblV_14.Text = "---"
                    LblV_15.Text = "---"
                    LblV_16.Text = "---"
                    If Language = 0 Then
                        Label9.Text = "可编程传感器1"
                        Label10.Text = "可编程传感器2"
                        Label11.Text = "可编程传感器3"
                        Label12.Text = "可编程传感器4"
                        Label13.Text = "可编程传感器5"
                        Label14.Text = "可编程传感器6"
                        Label15.Text = "可编程传感器7"
                        Label16.Text = "可编程传感器8"

                    ElseIf Language = 2 Then
                        Label9.Text = "可編程傳感器1"
                        Label10.Text = "可編程傳感器2"
                        Label11.Text = "可編程傳感器3"
                        Label12.Text = "可編程傳感器4"
                        Label13.Text = "可編程傳感器5"
                        Label14.Text = "可編程傳感器6"
                        Label15.Text = "可編程傳感器7"
                        Label16.Text = "可編程傳感器8"
                    Else
                        Label9.Text = "Flexible Sensor 1"
                        Label10.Text = "Flexible Sensor 2"
                        Label11.Text = "Flexible Sensor 3"
                        Label12.Text = "Flexible Sensor 4"
                        Label13.Text = "Flexible Sensor 5"
                        Label14.Text = "Flexible Sensor 6"
                        Label15.Text = "Flexible Sensor 7"
                        Label16.Text = "Flexible Sensor 8"

                    End If


                End If


            End If


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Formats one channel of the first group. A channel counts as unconfigured when its type or
    ''' curve setting is 0. It then has both labels disabled and shows "- - -", with spaces, unlike
    ''' the "---" shown when the whole group is off.
    ''' </summary>
    Private Sub ReadConfigSensor(ByVal SensorType As Config_SensorAIN8, ByVal CurveType As Config_SensorAIN8, ByVal CurveUnit As Config_SensorAIN8, ByVal SensorValue As JianKong, ByVal LblC As Label, ByVal LblV As Label, Optional FuelFlag As Boolean = False)
        If BigConfig_AIN8.ConfigList(SensorType).ModValue = 0 Or BigConfig_AIN8.ConfigList(CurveType).ModValue = 0 Then
            LblC.Enabled = False
            LblV.Enabled = False
            LblV.Text = "- - -"
            Exit Sub
        End If
        ' Type 4 with unit setting 0 stores m³/h and with 1 stores L/s. Any other unit value
        ' leaves FlexibleFlowUnit as it was.
        If BigConfig_AIN8.ConfigList(SensorType).ModValue = 4 And BigConfig_AIN8.ConfigList(CurveUnit).ModValue = 0 Then
            FlexibleFlowUnit = "m³/h"
        ElseIf BigConfig_AIN8.ConfigList(SensorType).ModValue = 4 And BigConfig_AIN8.ConfigList(CurveUnit).ModValue = 1 Then
            FlexibleFlowUnit = "L/s"
        End If
        ' Both labels are re-enabled on every configured call because an earlier tick may have
        ' disabled them as unconfigured.
        LblC.Enabled = True
        LblV.Enabled = True
        ' Types 1 to 4 are handled. Any other type matches no case, so the labels stay enabled and
        ' LblV keeps whatever text it had.
        Select Case BigConfig_AIN8.ConfigList(SensorType).ModValue
            ' Raw 0x7FFF and 0x7FFE are marker values, checked before any conversion and shown as
            ' "++++" and "####". Every case below tests the same two markers, so a marker value
            ' never reaches the scaling.
            Case 1
                '温度
                If RealTimeDataAIN8(SensorValue) = &H7FFF Then
                    LblV.Text = "++++°C,++++°F"
                    Exit Sub
                ElseIf RealTimeDataAIN8(SensorValue) = &H7FFE Then
                    LblV.Text = "####°C,####°F"
                    Exit Sub
                End If
                ' °F is 32 + °C × 1.8, rounded to a whole number, where °C is the reading passed
                ' through Cint16. A converted value of 25 gives "25°C,77°F".
                LblV.Text = Cint16(RealTimeDataAIN8(SensorValue)) & "°C," & Format(32 + Cint16(RealTimeDataAIN8(SensorValue)) * 1.8, "0") & "°F"
            ' Unit setting 3 selects the MPa form, and every other unit value uses the kPa form.
            Case 2
                '压力

                If BigConfig_AIN8.ConfigList(CurveUnit).ModValue = 3 Then
                    If RealTimeDataAIN8(SensorValue) = &H7FFF Then
                        LblV.Text = "++++MPa,++++bar,++++psi"
                        Exit Sub
                    ElseIf RealTimeDataAIN8(SensorValue) = &H7FFE Then
                        LblV.Text = "####MPa,####bar,####psi"
                        Exit Sub
                    End If
                    ' In the MPa form the raw value is taken as bar, so MPa is raw / 10 and psi is
                    ' raw × 14.5. Raw 16 gives "1.6MPa(16.0bar)232.0psi".
                    LblV.Text = Format(RealTimeDataAIN8(SensorValue) / 10, "0.0") & "MPa(" & Format(RealTimeDataAIN8(SensorValue), "0.0") & "bar)" & Format(RealTimeDataAIN8(SensorValue) * 14.5, "0.0") & "psi"
                Else
                    If RealTimeDataAIN8(SensorValue) = &H7FFF Then
                        LblV.Text = "++++kPa,++++bar,++++psi"
                        Exit Sub
                    ElseIf RealTimeDataAIN8(SensorValue) = &H7FFE Then
                        LblV.Text = "####kPa,####bar,####psi"
                        Exit Sub
                    End If
                    ' In the kPa form the raw value is kPa, bar is raw / 100 and psi is raw ×
                    ' 0.145. Raw 250 gives "250kPa,2.50bar,36.25psi".
                    LblV.Text = RealTimeDataAIN8(SensorValue) & "kPa," & Format(RealTimeDataAIN8(SensorValue) / 100, "0.00") & "bar," & Format(RealTimeDataAIN8(SensorValue) * 0.145, "0.00") & "psi"
                End If

            ' The raw value is shown unscaled as a percentage, so 57 gives "57%". The 0x7FFF text
            ' also carries an "L" field that the normal and 0x7FFE texts lack.
            Case 3
                '液位
                If RealTimeDataAIN8(SensorValue) = &H7FFF Then
                    LblV.Text = "++++%,++++L"
                    Exit Sub
                ElseIf RealTimeDataAIN8(SensorValue) = &H7FFE Then
                    LblV.Text = "####%"
                    Exit Sub
                End If

                LblV.Text = RealTimeDataAIN8(SensorValue) & "%"


            ' Type 4 shows the raw value unscaled with an mm/s suffix, so 12 gives "12mm/s";
            ' FlexibleFlowUnit does not take part in this text.
            Case 4

                If RealTimeDataAIN8(SensorValue) = &H7FFF Then
                    LblV.Text = "++++mm/s"
                    Exit Sub
                ElseIf RealTimeDataAIN8(SensorValue) = &H7FFE Then
                    LblV.Text = "####mm/s"
                    Exit Sub
                End If

                LblV.Text = RealTimeDataAIN8(SensorValue) & "mm/s"

        End Select
    End Sub
    ''' <summary>
    ''' Same logic as ReadConfigSensor, but the settings come from BigConfig_AIN8_2 and the readings
    ''' from RealTimeDataAIN8_2. A change to one routine usually needs the same change in the other.
    ''' </summary>
    Private Sub ReadConfigSensor2(ByVal SensorType As Config_SensorAIN8, ByVal CurveType As Config_SensorAIN8, ByVal CurveUnit As Config_SensorAIN8, ByVal SensorValue As JianKong, ByVal LblC As Label, ByVal LblV As Label, Optional FuelFlag As Boolean = False)
        If BigConfig_AIN8_2.ConfigList(SensorType).ModValue = 0 Or BigConfig_AIN8_2.ConfigList(CurveType).ModValue = 0 Then
            LblC.Enabled = False
            LblV.Enabled = False
            LblV.Text = "- - -"
            Exit Sub
        End If
        ' The unit choice lands in the same FlexibleFlowUnit field the first group writes.
        If BigConfig_AIN8_2.ConfigList(SensorType).ModValue = 4 And BigConfig_AIN8_2.ConfigList(CurveUnit).ModValue = 0 Then
            FlexibleFlowUnit = "m³/h"
        ElseIf BigConfig_AIN8_2.ConfigList(SensorType).ModValue = 4 And BigConfig_AIN8_2.ConfigList(CurveUnit).ModValue = 1 Then
            FlexibleFlowUnit = "L/s"
        End If
        ' Re-enabled for the same reason as in the first group: a previous tick may have marked
        ' the channel unconfigured.
        LblC.Enabled = True
        LblV.Enabled = True
        Select Case BigConfig_AIN8_2.ConfigList(SensorType).ModValue
            Case 1
                '温度
                If RealTimeDataAIN8_2(SensorValue) = &H7FFF Then
                    LblV.Text = "++++°C,++++°F"
                    Exit Sub
                ElseIf RealTimeDataAIN8_2(SensorValue) = &H7FFE Then
                    LblV.Text = "####°C,####°F"
                    Exit Sub
                End If
                ' Same markers and conversion as the first group: a converted value of -10 gives
                ' "-10°C,14°F".
                LblV.Text = Cint16(RealTimeDataAIN8_2(SensorValue)) & "°C," & Format(32 + Cint16(RealTimeDataAIN8_2(SensorValue)) * 1.8, "0") & "°F"
            Case 2
                '压力

                If BigConfig_AIN8_2.ConfigList(CurveUnit).ModValue = 3 Then
                    If RealTimeDataAIN8_2(SensorValue) = &H7FFF Then
                        LblV.Text = "++++MPa,++++bar,++++psi"
                        Exit Sub
                    ElseIf RealTimeDataAIN8_2(SensorValue) = &H7FFE Then
                        LblV.Text = "####MPa,####bar,####psi"
                        Exit Sub
                    End If
                    ' Raw 25 with unit setting 3 gives "2.5MPa(25.0bar)362.5psi".
                    LblV.Text = Format(RealTimeDataAIN8_2(SensorValue) / 10, "0.0") & "MPa(" & Format(RealTimeDataAIN8_2(SensorValue), "0.0") & "bar)" & Format(RealTimeDataAIN8_2(SensorValue) * 14.5, "0.0") & "psi"
                Else
                    If RealTimeDataAIN8_2(SensorValue) = &H7FFF Then
                        LblV.Text = "++++kPa,++++bar,++++psi"
                        Exit Sub
                    ElseIf RealTimeDataAIN8_2(SensorValue) = &H7FFE Then
                        LblV.Text = "####kPa,####bar,####psi"
                        Exit Sub
                    End If
                    ' Raw 100 gives "100kPa,1.00bar,14.50psi".
                    LblV.Text = RealTimeDataAIN8_2(SensorValue) & "kPa," & Format(RealTimeDataAIN8_2(SensorValue) / 100, "0.00") & "bar," & Format(RealTimeDataAIN8_2(SensorValue) * 0.145, "0.00") & "psi"
                End If

            Case 3
                '液位
                If RealTimeDataAIN8_2(SensorValue) = &H7FFF Then
                    LblV.Text = "++++%,++++L"
                    Exit Sub
                ElseIf RealTimeDataAIN8_2(SensorValue) = &H7FFE Then
                    LblV.Text = "####%"
                    Exit Sub
                End If

                ' Level readings for this group are also shown unscaled as a percentage.
                LblV.Text = RealTimeDataAIN8_2(SensorValue) & "%"


            Case 4

                If RealTimeDataAIN8_2(SensorValue) = &H7FFF Then
                    LblV.Text = "++++mm/s"
                    Exit Sub
                ElseIf RealTimeDataAIN8_2(SensorValue) = &H7FFE Then
                    LblV.Text = "####mm/s"
                    Exit Sub
                End If

                ' Type-4 readings for this group are also shown unscaled with the mm/s suffix.
                LblV.Text = RealTimeDataAIN8_2(SensorValue) & "mm/s"

        End Select
    End Sub
End Class
