' Shows live readings from eight configurable analog sensors and refreshes them on every timer
' tick. Load starts the timer and fills default captions in the chosen language. Each tick first
' allows or blocks monitor reads depending on whether a configuration write is pending, then greys
' out the group on any communication error or when the module's enable entry is not 1. Otherwise
' it reloads the monitor strings and gives each sensor a caption and a value via ReadConfigSensor.
' ReadConfigSensor picks the sensor's type, curve and unit entries from BigConfig_AIN8 and formats
' the raw value in RealTimeDataAIN8.
Imports NorleNix.Common

Public Class Frm_AIN8monitor
    ''' <summary>
    ''' Default captions for sensors 1 to 8 at indices 0 to 7, set by Linguister. Timer1_Tick falls
    ''' back to them whenever a sensor's monitor string is blank or only spaces.
    ''' </summary>
    Dim ConfigSensorStr(7) As String
    ''' <summary>
    ''' Set only for sensor type 4 with unit entry 0 or 1. For any other unit value it keeps
    ''' whatever an earlier sensor left in it, since all eight sensors share this one field.
    ''' </summary>
    Dim FlexibleFlowUnit As String

    Private Sub Frm_AIN8monitor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
        ' A shared counter that is put back to -1 each time this form opens.
        Define_ACC7100.ReadModdataCount = -1
        Call Linguister()
    End Sub


    Private Sub Linguister()
        ' Only the two Chinese settings are tested, so every other language gets the English
        ' captions.
        If Language = _Language.简体中文 Then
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
        ElseIf Language = _Language.繁体中文 Then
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
        End If


    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Checked on every tick, before the error check, so the read flag follows WConfig even
        ' while the group is greyed out. Monitor reads resume on the first tick after WConfig
        ' clears.
        If ComCmd.WConfig Then
            ComCmd.ReadMonitorData = False   'no read while use config cmd
        Else
            ComCmd.ReadMonitorData = True
        End If
        ' Any exception in the refresh is caught and ignored. The labels keep their last text, and
        ' the next tick tries again.
        Try
            If ComData_Err = True Or Com_Err = True Then
                GroupBox1.Enabled = False
            Else
                ' Entry 0 of the config list acts as the module switch. Only the value 1 shows
                ' data, and any other value greys out the whole group.
                If BigConfig_AIN8.ConfigList(0).ModValue = 1 Then  'Enable=1

                    ' These two calls must run before the captions below are read, so the
                    ' Monitor_string fields hold the current tick's text.
                    Get_Monitor_string()
                    setMonitorString()
                    GroupBox1.Enabled = True

                    '====================================AIN8================================
                    If (Trim(Monitor_string.AIN8传感器1字符串) = "") Then
                        Label1.Text = ConfigSensorStr(0)
                    Else
                        Label1.Text = Monitor_string.AIN8传感器1字符串
                    End If
                    ' Each sensor passes its own three config entries and one index into
                    ' RealTimeDataAIN8. The value indices do not follow the sensor number: they
                    ' switch between 数值 and 电阻值 entries, so check each argument when changing
                    ' which reading a sensor shows.
                    Call ReadConfigSensor(Config_SensorAIN8.传感器1类型, Config_SensorAIN8.传感器1曲线类型, Config_SensorAIN8.传感器1显示单位, _
                                            JianKong.传感器2数值, Label1, LblV_1)

                    If (Trim(Monitor_string.AIN8传感器2字符串) = "") Then
                        Label2.Text = ConfigSensorStr(1)
                    Else
                        Label2.Text = Monitor_string.AIN8传感器2字符串
                    End If
                    Call ReadConfigSensor(Config_SensorAIN8.传感器2类型, Config_SensorAIN8.传感器2曲线类型, Config_SensorAIN8.传感器2显示单位, _
                                          JianKong.传感器3电阻值, Label2, LblV_2)

                    If (Trim(Monitor_string.AIN8传感器3字符串) = "") Then
                        Label3.Text = ConfigSensorStr(2)
                    Else
                        Label3.Text = Monitor_string.AIN8传感器3字符串
                    End If
                    Call ReadConfigSensor(Config_SensorAIN8.传感器3类型, Config_SensorAIN8.传感器3曲线类型, Config_SensorAIN8.传感器3显示单位, _
                                           JianKong.传感器3数值, Label3, LblV_3)

                    If (Trim(Monitor_string.AIN8传感器4字符串) = "") Then
                        Label4.Text = ConfigSensorStr(3)
                    Else
                        Label4.Text = Monitor_string.AIN8传感器4字符串
                    End If
                    Call ReadConfigSensor(Config_SensorAIN8.传感器4类型, Config_SensorAIN8.传感器4曲线类型, Config_SensorAIN8.传感器4显示单位, _
                                         JianKong.传感器4电阻值, Label4, LblV_4)

                    If (Trim(Monitor_string.AIN8传感器5字符串) = "") Then
                        Label5.Text = ConfigSensorStr(4)
                    Else
                        Label5.Text = Monitor_string.AIN8传感器5字符串
                    End If
                    Call ReadConfigSensor(Config_SensorAIN8.传感器5类型, Config_SensorAIN8.传感器5曲线类型, Config_SensorAIN8.传感器5显示单位, _
                                         JianKong.传感器4数值, Label5, LblV_5)

                    If (Trim(Monitor_string.AIN8传感器6字符串) = "") Then
                        Label6.Text = ConfigSensorStr(5)
                    Else
                        Label6.Text = Monitor_string.AIN8传感器6字符串
                    End If
                    Call ReadConfigSensor(Config_SensorAIN8.传感器6类型, Config_SensorAIN8.传感器6曲线类型, Config_SensorAIN8.传感器6显示单位, _
                                        JianKong.传感器5电阻值, Label6, LblV_6)

                    If (Trim(Monitor_string.AIN8传感器7字符串) = "") Then
                        Label7.Text = ConfigSensorStr(6)
                    Else
                        Label7.Text = Monitor_string.AIN8传感器7字符串
                    End If
                    Call ReadConfigSensor(Config_SensorAIN8.传感器7类型, Config_SensorAIN8.传感器7曲线类型, Config_SensorAIN8.传感器7显示单位, _
                                         JianKong.传感器5数值, Label7, LblV_7)

                    If (Trim(Monitor_string.AIN8传感器8字符串) = "") Then
                        Label8.Text = ConfigSensorStr(7)
                    Else
                        Label8.Text = Monitor_string.AIN8传感器8字符串
                    End If
                    Call ReadConfigSensor(Config_SensorAIN8.传感器8类型, Config_SensorAIN8.传感器8曲线类型, Config_SensorAIN8.传感器8显示单位, _
                                         JianKong.传感器6电阻值, Label8, LblV_8)

                Else
                    GroupBox1.Enabled = False

                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' SensorType, CurveType and CurveUnit are used as indices into BigConfig_AIN8.ConfigList, and
    ''' SensorValue is used as an index into RealTimeDataAIN8. LblC is the caption label and LblV is
    ''' the value label.
    ''' </summary>
    Private Sub ReadConfigSensor(ByVal SensorType As Config_SensorAIN8, ByVal CurveType As Config_SensorAIN8, ByVal CurveUnit As Config_SensorAIN8, ByVal SensorValue As JianKong, ByVal LblC As Label, ByVal LblV As Label, Optional ByVal FuelFlag As Boolean = False)
                    ' A type or curve entry of 0 means the sensor is not set up. Both labels are
                    ' greyed out, and the value shows dashes instead of a stale reading.
                    If BigConfig_AIN8.ConfigList(SensorType).ModValue = 0 Or BigConfig_AIN8.ConfigList(CurveType).ModValue = 0 Then
                        LblC.Enabled = False
                        LblV.Enabled = False
                        LblV.Text = "- - -"
                    Else
                        ' The unit entry only matters for type 4.
                        If BigConfig_AIN8.ConfigList(SensorType).ModValue = 4 And BigConfig_AIN8.ConfigList(CurveUnit).ModValue = 0 Then
                            FlexibleFlowUnit = "m³/h"
                        ElseIf BigConfig_AIN8.ConfigList(SensorType).ModValue = 4 And BigConfig_AIN8.ConfigList(CurveUnit).ModValue = 1 Then
                            FlexibleFlowUnit = "L/s"
                        End If
                        LblC.Enabled = True
                        LblV.Enabled = True
                        ' A type value outside 1 to 4 enables the labels but leaves LblV showing
                        ' whatever text it had before.
                        Select Case BigConfig_AIN8.ConfigList(SensorType).ModValue
                            Case 1 'temperature, °C & °F
                                ' The raw values &H7FFF and &H7FFE are reserved. Every type shows
                                ' them as the ++++ and #### markers instead of as numbers.
                                If RealTimeDataAIN8(SensorValue) = &H7FFF Then
                                    LblV.Text = "++++°C,++++°F"
                                ElseIf RealTimeDataAIN8(SensorValue) = &H7FFE Then
                                    LblV.Text = "####°C,####°F"
                                Else
                                    ' Fahrenheit is 32 + C × 1.8, formatted with "###" so no
                                    ' decimals are shown. For example, a raw value of 25 displays
                                    ' as "25°C,77°F".
                                    LblV.Text = Cint16(RealTimeDataAIN8(SensorValue)) & "°C," & Format((32 + Cint16(RealTimeDataAIN8(SensorValue)) * 1.8), "###") & "°F"
                                End If
                            Case 2 'pressure, bar & psi
                                If RealTimeDataAIN8(SensorValue) = &H7FFF Then
                                    LblV.Text = "++++kPa,++++bar,++++psi"
                                ElseIf RealTimeDataAIN8(SensorValue) = &H7FFE Then
                                    LblV.Text = "####kPa,####bar,####psi"
                                Else
                                    ' The raw value is kPa. Bar is the raw value / 100 and psi is
                                    ' the raw value × 0.145, both with two decimals. For example,
                                    ' 250 displays as "250kPa,2.50bar,36.25psi".
                                    LblV.Text = RealTimeDataAIN8(SensorValue) & "kPa," & Format((RealTimeDataAIN8(SensorValue) / 100), "0.00") & "bar," & Format(RealTimeDataAIN8(SensorValue) * 0.145, "0.00") & "psi"
                                End If
                            Case 3 'Level, 0~100%
                                If RealTimeDataAIN8(SensorValue) = &H7FFF Then
                                    LblV.Text = "++++%,++++L"
                                ElseIf RealTimeDataAIN8(SensorValue) = &H7FFE Then
                                    LblV.Text = "####%"
                                Else
                                    ' Level is shown as the raw number with a percent sign, with
                                    ' no scaling applied.
                                    LblV.Text = RealTimeDataAIN8(SensorValue) & "%"
                                End If
                            Case 4 'flexible flow 
                                If RealTimeDataAIN8(SensorValue) = &H7FFF Then
                                    LblV.Text = "++++mm/s"
                                ElseIf RealTimeDataAIN8(SensorValue) = &H7FFE Then
                                    LblV.Text = "####mm/s"
                                Else
                                    ' The raw value is shown unscaled with an mm/s suffix.
                                    LblV.Text = RealTimeDataAIN8(SensorValue) & "mm/s"
                                End If
                        End Select
                    End If
    End Sub


End Class
