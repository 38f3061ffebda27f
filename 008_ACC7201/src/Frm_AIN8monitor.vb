Imports NorleNix

Public Class Frm_AIN8monitor
    ''' <summary>
    ''' Default channel names. Indexes 0 to 7 belong to the first module and 8 to 15 to the second,
    ''' and both halves are numbered 1 to 8. They are filled only by Linguister.
    ''' </summary>
    Private ConfigSensorStr(15) As String
    ''' <summary>
    ''' Only ReadConfigSensor and ReadConfigSensor2 write this, when a channel's type is the
    ''' flexible flow sensor and its curve unit is m3 or L. Both modules share this one field, so
    ''' after a tick it holds the unit of the last such channel processed. A channel with any other
    ''' unit leaves it unchanged.
    ''' </summary>
    Private FlexibleFlowUnit As String
    ''' <summary>
    ''' Runs once when the form opens. It starts polling, resets ReadModdataCount and fills the
    ''' language-dependent names. Timer1_Tick then does all later work.
    ''' </summary>
    Private Sub Frm_AIN8monitor_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Windows Forms timer ticks run on the UI thread and cannot fire until Load returns.
        ' Linguister has therefore filled ConfigSensorStr before the first tick, even though the
        ' timer is started first.
        Timer1.Enabled = True
        ' This class only writes ReadModdataCount and never reads it. It is set back to -1 each
        ' time the form loads.
        ReadModdataCount = -1
        Linguister()
    End Sub
    ''' <summary>
    ''' Sets the visible names and the fallback names for the current language. Any language other
    ''' than CHN and CHT gets English.
    ''' </summary>
    Private Sub Linguister()
        ' Exact enum comparisons pick one of three branches. Each branch writes both the label
        ' texts and ConfigSensorStr, so at load every visible name matches its fallback entry.
        If Common.Language = Common._Language.简体中文 Then
            ' These texts are what the user sees before the first tick. If the first module is
            ' fitted, the tick replaces them with a user-set name or the same default.
            Label1.Text = "可编程传感器1"
            Label2.Text = "可编程传感器2"
            Label3.Text = "可编程传感器3"
            Label4.Text = "可编程传感器4"
            Label5.Text = "可编程传感器5"
            Label6.Text = "可编程传感器6"
            Label7.Text = "可编程传感器7"
            Label8.Text = "可编程传感器8"
            ' Entry k holds the same text as the label for channel k+1. Falling back to
            ' ConfigSensorStr on a blank user name therefore shows exactly the load-time text; for
            ' example, index 0 pairs with Label1.
            ConfigSensorStr(0) = "可编程传感器1"
            ConfigSensorStr(1) = "可编程传感器2"
            ConfigSensorStr(2) = "可编程传感器3"
            ConfigSensorStr(3) = "可编程传感器4"
            ConfigSensorStr(4) = "可编程传感器5"
            ConfigSensorStr(5) = "可编程传感器6"
            ConfigSensorStr(6) = "可编程传感器7"
            ConfigSensorStr(7) = "可编程传感器8"
            ' Label9 to Label16 belong to the second module, whose channels are numbered 1 to 8
            ' again rather than 9 to 16.
            Label9.Text = "可编程传感器1"
            Label10.Text = "可编程传感器2"
            Label11.Text = "可编程传感器3"
            Label12.Text = "可编程传感器4"
            Label13.Text = "可编程传感器5"
            Label14.Text = "可编程传感器6"
            Label15.Text = "可编程传感器7"
            Label16.Text = "可编程传感器8"
            ' Second-module defaults start at index 8, so channel n of that module uses index n +
            ' 7. For example, Label12 (channel 4) falls back to ConfigSensorStr(11).
            ConfigSensorStr(8) = "可编程传感器1"
            ConfigSensorStr(9) = "可编程传感器2"
            ConfigSensorStr(10) = "可编程传感器3"
            ConfigSensorStr(11) = "可编程传感器4"
            ConfigSensorStr(12) = "可编程传感器5"
            ConfigSensorStr(13) = "可编程传感器6"
            ConfigSensorStr(14) = "可编程传感器7"
            ConfigSensorStr(15) = "可编程传感器8"
        ElseIf Common.Language = Common._Language.繁体中文 Then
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
            ' Reached for every language value other than the two Chinese ones, so any other
            ' language shows English text.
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
    ''' Each tick first sets the polling flag. Then, unless a communication error is flagged, it
    ''' refreshes the first group and after that the second. For a fitted module, every channel gets
    ''' its name first and its value second, through ReadConfigSensor or ReadConfigSensor2.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' ReadMonitorData is recomputed from WConfig on every tick. While this form is open, it
        ' follows WConfig within one 500 ms interval.
        If Common.ComCmd.WConfig = True Then
            ' After this If, ReadMonitorData is always the opposite of WConfig. This form never
            ' writes WConfig, and it writes ReadMonitorData only here.
            Common.ComCmd.ReadMonitorData = False
        Else
            Common.ComCmd.ReadMonitorData = True
        End If
        ' Any exception inside this block is caught and dropped. The labels not yet updated keep
        ' their old text until a later tick completes.
        Try
            ' On a communication error both groups are disabled, but their texts stay as last
            ' read.
            If Common.ComData_Err Or Common.Com_Err Then
                ' The module checks sit in the Else branch, so an error tick reads neither
                ' ConfigList nor the real-time data. The groups are enabled again only on a later
                ' tick with no error flags.
                GroupBox1.Enabled = False
                GroupBox2.Enabled = False
            Else
                ' ModValue 1 at index 0 means the first module is fitted. Any other value greys
                ' out the group and resets its texts.
                If BigConfig_AIN8.ConfigList(0).ModValue = 1 Then
                    ' This must run before the Monitor_string fields below are read.
                    Get_Monitor_string()
                    ' Re-enabled on every tick the module is fitted. This undoes a disable left by
                    ' an earlier error tick or absent-module tick.
                    GroupBox1.Enabled = True
                    ' Trim turns Nothing into an empty string, so a missing or blank user name
                    ' falls back to the default in ConfigSensorStr.
                    If Trim(Monitor_string.AIN8传感器1字符串) = "" Then
                        ' Index 0 is channel 1 of the first module. The fallback is applied again
                        ' on every tick, so clearing a user name brings the default back on the
                        ' next tick.
                        Label1.Text = ConfigSensorStr(0)
                    Else
                        Label1.Text = Monitor_string.AIN8传感器1字符串
                    End If
                    ' Label1 is passed as LblC so ReadConfigSensor can grey it out for an
                    ' unconfigured channel. The call comes after the name is set, so the name
                    ' stays even when the value shows dashes.
                    ReadConfigSensor(Config_SensorAIN8.传感器1类型, Config_SensorAIN8.传感器1曲线类型, Config_SensorAIN8.传感器1显示单位, JianKong.传感器2数值, Label1, LblV_1)
                    If Trim(Monitor_string.AIN8传感器2字符串) = "" Then
                        Label2.Text = ConfigSensorStr(1)
                    Else
                        Label2.Text = Monitor_string.AIN8传感器2字符串
                    End If
                    ' Each channel repeats the same name-then-value pair. Only the Monitor_string
                    ' field, the ConfigSensorStr index, the enum members and the label pair change
                    ' from one channel to the next.
                    ReadConfigSensor(Config_SensorAIN8.传感器2类型, Config_SensorAIN8.传感器2曲线类型, Config_SensorAIN8.传感器2显示单位, JianKong.传感器3电阻值, Label2, LblV_2)
                    If Trim(Monitor_string.AIN8传感器3字符串) = "" Then
                        Label3.Text = ConfigSensorStr(2)
                    Else
                        Label3.Text = Monitor_string.AIN8传感器3字符串
                    End If
                    ReadConfigSensor(Config_SensorAIN8.传感器3类型, Config_SensorAIN8.传感器3曲线类型, Config_SensorAIN8.传感器3显示单位, JianKong.传感器3数值, Label3, LblV_3)
                    If Trim(Monitor_string.AIN8传感器4字符串) = "" Then
                        Label4.Text = ConfigSensorStr(3)
                    Else
                        Label4.Text = Monitor_string.AIN8传感器4字符串
                    End If
                    ReadConfigSensor(Config_SensorAIN8.传感器4类型, Config_SensorAIN8.传感器4曲线类型, Config_SensorAIN8.传感器4显示单位, JianKong.传感器4电阻值, Label4, LblV_4)
                    If Trim(Monitor_string.AIN8传感器5字符串) = "" Then
                        Label5.Text = ConfigSensorStr(4)
                    Else
                        Label5.Text = Monitor_string.AIN8传感器5字符串
                    End If
                    ReadConfigSensor(Config_SensorAIN8.传感器5类型, Config_SensorAIN8.传感器5曲线类型, Config_SensorAIN8.传感器5显示单位, JianKong.传感器4数值, Label5, LblV_5)
                    If Trim(Monitor_string.AIN8传感器6字符串) = "" Then
                        Label6.Text = ConfigSensorStr(5)
                    Else
                        Label6.Text = Monitor_string.AIN8传感器6字符串
                    End If
                    ReadConfigSensor(Config_SensorAIN8.传感器6类型, Config_SensorAIN8.传感器6曲线类型, Config_SensorAIN8.传感器6显示单位, JianKong.传感器5电阻值, Label6, LblV_6)
                    If Trim(Monitor_string.AIN8传感器7字符串) = "" Then
                        Label7.Text = ConfigSensorStr(6)
                    Else
                        Label7.Text = Monitor_string.AIN8传感器7字符串
                    End If
                    ReadConfigSensor(Config_SensorAIN8.传感器7类型, Config_SensorAIN8.传感器7曲线类型, Config_SensorAIN8.传感器7显示单位, JianKong.传感器5数值, Label7, LblV_7)
                    If Trim(Monitor_string.AIN8传感器8字符串) = "" Then
                        Label8.Text = ConfigSensorStr(7)
                    Else
                        Label8.Text = Monitor_string.AIN8传感器8字符串
                    End If
                    ' Last channel of the first group. An exception in any earlier channel skips
                    ' this one and the whole second group for that tick.
                    ReadConfigSensor(Config_SensorAIN8.传感器8类型, Config_SensorAIN8.传感器8曲线类型, Config_SensorAIN8.传感器8显示单位, JianKong.传感器6电阻值, Label8, LblV_8)

                Else
                    ' Disabling the container also greys every label inside it, whatever Enabled
                    ' state ReadConfigSensor left on each one.
                    GroupBox1.Enabled = False
                    ' Value labels are cleared on every tick while the module is absent, so no
                    ' stale reading stays on screen.
                    LblV_1.Text = "---"
                    LblV_2.Text = "---"
                    LblV_3.Text = "---"
                    LblV_4.Text = "---"
                    LblV_5.Text = "---"
                    LblV_6.Text = "---"
                    LblV_7.Text = "---"
                    LblV_8.Text = "---"
                    ' These defaults read Common.Language on every tick, whereas ConfigSensorStr
                    ' was fixed when the form loaded.
                    If Common.Language = Common._Language.简体中文 Then
                        ' Same texts as Linguister's simplified Chinese branch, written directly
                        ' instead of copied from ConfigSensorStr.
                        Label1.Text = "可编程传感器1"
                        Label2.Text = "可编程传感器2"
                        Label3.Text = "可编程传感器3"
                        Label4.Text = "可编程传感器4"
                        Label5.Text = "可编程传感器5"
                        Label6.Text = "可编程传感器6"
                        Label7.Text = "可编程传感器7"
                        Label8.Text = "可编程传感器8"
                    ElseIf Common.Language = Common._Language.繁体中文 Then
                        Label1.Text = "可編程傳感器1"
                        Label2.Text = "可編程傳感器2"
                        Label3.Text = "可編程傳感器3"
                        Label4.Text = "可編程傳感器4"
                        Label5.Text = "可編程傳感器5"
                        Label6.Text = "可編程傳感器6"
                        Label7.Text = "可編程傳感器7"
                        Label8.Text = "可編程傳感器8"
                    Else
                        ' Any other language gets English here too, matching the fallback in
                        ' Linguister.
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

                ' The second module is shown only when it is fitted and MonitorVersion is 24 or
                ' more. Otherwise it is handled exactly like an absent module.
                If BigConfig_AIN8_2.ConfigList(0).ModValue = 1 And Common.MonitorVersion >= 24 Then
                    ' Called again here so the second group gets fresh names even when the first
                    ' module is absent.
                    Get_Monitor_string()
                    ' GroupBox2 is enabled only here. A MonitorVersion below 24 keeps it disabled
                    ' even when the second module is fitted.
                    GroupBox2.Enabled = True
                    If Trim(Monitor_string.AIN8_2传感器1字符串) = "" Then
                        ' Second-module fallbacks start at ConfigSensorStr(8), eight entries past
                        ' the first module's index for the same channel number.
                        Label9.Text = ConfigSensorStr(8)
                    Else
                        Label9.Text = Monitor_string.AIN8_2传感器1字符串
                    End If
                    ' Label9 and LblV_9 are passed, so the enabling and the value text land on the
                    ' second group's controls while the lookups come from the second module.
                    ReadConfigSensor2(Config_SensorAIN8.传感器1类型, Config_SensorAIN8.传感器1曲线类型, Config_SensorAIN8.传感器1显示单位, JianKong.传感器2数值, Label9, LblV_9)
                    If Trim(Monitor_string.AIN8_2传感器2字符串) = "" Then
                        Label10.Text = ConfigSensorStr(9)
                    Else
                        Label10.Text = Monitor_string.AIN8_2传感器2字符串
                    End If
                    ReadConfigSensor2(Config_SensorAIN8.传感器2类型, Config_SensorAIN8.传感器2曲线类型, Config_SensorAIN8.传感器2显示单位, JianKong.传感器3电阻值, Label10, LblV_10)
                    If Trim(Monitor_string.AIN8_2传感器3字符串) = "" Then
                        Label11.Text = ConfigSensorStr(10)
                    Else
                        Label11.Text = Monitor_string.AIN8_2传感器3字符串
                    End If
                    ReadConfigSensor2(Config_SensorAIN8.传感器3类型, Config_SensorAIN8.传感器3曲线类型, Config_SensorAIN8.传感器3显示单位, JianKong.传感器3数值, Label11, LblV_11)
                    If Trim(Monitor_string.AIN8_2传感器4字符串) = "" Then
                        Label12.Text = ConfigSensorStr(11)
                    Else
                        Label12.Text = Monitor_string.AIN8_2传感器4字符串
                    End If
                    ReadConfigSensor2(Config_SensorAIN8.传感器4类型, Config_SensorAIN8.传感器4曲线类型, Config_SensorAIN8.传感器4显示单位, JianKong.传感器4电阻值, Label12, LblV_12)
                    If Trim(Monitor_string.AIN8_2传感器5字符串) = "" Then
                        Label13.Text = ConfigSensorStr(12)
                    Else
                        Label13.Text = Monitor_string.AIN8_2传感器5字符串
                    End If
                    ReadConfigSensor2(Config_SensorAIN8.传感器5类型, Config_SensorAIN8.传感器5曲线类型, Config_SensorAIN8.传感器5显示单位, JianKong.传感器4数值, Label13, LblV_13)
                    If Trim(Monitor_string.AIN8_2传感器6字符串) = "" Then
                        Label14.Text = ConfigSensorStr(13)
                    Else
                        Label14.Text = Monitor_string.AIN8_2传感器6字符串
                    End If
                    ReadConfigSensor2(Config_SensorAIN8.传感器6类型, Config_SensorAIN8.传感器6曲线类型, Config_SensorAIN8.传感器6显示单位, JianKong.传感器5电阻值, Label14, LblV_14)
                    If Trim(Monitor_string.AIN8_2传感器7字符串) = "" Then
                        Label15.Text = ConfigSensorStr(14)
                    Else
                        Label15.Text = Monitor_string.AIN8_2传感器7字符串
                    End If
                    ReadConfigSensor2(Config_SensorAIN8.传感器7类型, Config_SensorAIN8.传感器7曲线类型, Config_SensorAIN8.传感器7显示单位, JianKong.传感器5数值, Label15, LblV_15)
                    If Trim(Monitor_string.AIN8_2传感器8字符串) = "" Then
                        Label16.Text = ConfigSensorStr(15)
                    Else
                        Label16.Text = Monitor_string.AIN8_2传感器8字符串
                    End If
                    ' Last call on the normal path of a tick. After it returns, nothing more
                    ' happens until the next tick.
                    ReadConfigSensor2(Config_SensorAIN8.传感器8类型, Config_SensorAIN8.传感器8曲线类型, Config_SensorAIN8.传感器8显示单位, JianKong.传感器6电阻值, Label16, LblV_16)
                Else
                    GroupBox2.Enabled = False
                    ' These dashes carry no spaces, unlike the spaced dashes ReadConfigSensor2
                    ' writes for an unconfigured channel. The two cases stay distinguishable on
                    ' screen.
                    LblV_9.Text = "---"
                    LblV_10.Text = "---"
                    LblV_11.Text = "---"
                    LblV_12.Text = "---"
                    LblV_13.Text = "---"
                    LblV_14.Text = "---"
                    LblV_15.Text = "---"
                    LblV_16.Text = "---"
                    ' These defaults equal ConfigSensorStr(8) to (15) only while the language is
                    ' still the one that was active at load.
                    If Common.Language = Common._Language.简体中文 Then
                        Label9.Text = "可编程传感器1"
                        Label10.Text = "可编程传感器2"
                        Label11.Text = "可编程传感器3"
                        Label12.Text = "可编程传感器4"
                        Label13.Text = "可编程传感器5"
                        Label14.Text = "可编程传感器6"
                        Label15.Text = "可编程传感器7"
                        Label16.Text = "可编程传感器8"
                    ElseIf Common.Language = Common._Language.繁体中文 Then
                        Label9.Text = "可編程傳感器1"
                        Label10.Text = "可編程傳感器2"
                        Label11.Text = "可編程傳感器3"
                        Label12.Text = "可編程傳感器4"
                        Label13.Text = "可編程傳感器5"
                        Label14.Text = "可編程傳感器6"
                        Label15.Text = "可編程傳感器7"
                        Label16.Text = "可編程傳感器8"
                    Else
                        ' Fallback for every language other than the two Chinese ones, as in the
                        ' first group.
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
    ''' Fills one channel's value label from the first module's configuration and live data.
    ''' SensorType, CurveType and CurveUnit are used as indexes into BigConfig_AIN8.ConfigList, and
    ''' SensorValue as an index into RealTimeDataAIN8.
    ''' </summary>
    Private Sub ReadConfigSensor(ByVal SensorType As Config_SensorAIN8, ByVal CurveType As Config_SensorAIN8, ByVal CurveUnit As Config_SensorAIN8, ByVal SensorValue As JianKong, ByVal LblC As Label, ByVal LblV As Label, Optional FuelFlag As Boolean = False)
        '根据传感器类型配置，获取传感器显示文本
        If BigConfig_AIN8.ConfigList(SensorType).ModValue = 0 Or BigConfig_AIN8.ConfigList(CurveType).ModValue = 0 Then
            ' VB's Or does not short-circuit, so both ConfigList lookups run on every call. A zero
            ' in either the type entry or the curve-type entry marks the channel as unconfigured.
            LblC.Enabled = False
            LblV.Enabled = False
            ' Spaced dashes mark a channel configured off. They differ from the unspaced "---"
            ' that Timer1_Tick writes when the whole module is absent.
            LblV.Text = "- - -"
        Else
            ' When the type is flexible flow but the unit is neither m3 nor L, neither branch
            ' matches and FlexibleFlowUnit keeps whatever an earlier call set.
            If BigConfig_AIN8.ConfigList(SensorType).ModValue = Config_SensorList.柔性流量传感器 And BigConfig_AIN8.ConfigList(CurveUnit).ModValue = Curve_Unit_Flexible.m3 Then
                FlexibleFlowUnit = "m³/h"
            ElseIf BigConfig_AIN8.ConfigList(SensorType).ModValue = Config_SensorList.柔性流量传感器 And BigConfig_AIN8.ConfigList(CurveUnit).ModValue = Curve_Unit_Flexible.L Then
                FlexibleFlowUnit = "L/s"
            End If
            ' Both labels are re-enabled on every call, because an earlier tick may have disabled
            ' them for a zero configuration.
            LblC.Enabled = True
            LblV.Enabled = True
            ' A sensor type not matched by any Case leaves LblV.Text as it was on the previous
            ' tick.
            Select Case BigConfig_AIN8.ConfigList(SensorType).ModValue
                ' Both units come from the same Cint16 result. For example, 37 prints "37°C,99°F",
                ' because 98.6 rounds to 99 under the "0" format.
                Case Config_SensorList.温度传感器
                    ' The reserved raw values &H7FFF and &H7FFE are tested before any conversion.
                    ' They are shown as the fixed "++++" and "####" texts, so they never reach the
                    ' unit arithmetic below.
                    If RealTimeDataAIN8(SensorValue) = &H7FFF Then
                        LblV.Text = "++++°C,++++°F"
                    ElseIf RealTimeDataAIN8(SensorValue) = &H7FFE Then
                        LblV.Text = "####°C,####°F"
                    Else
                        ' Celsius is the value returned by Cint16, and Fahrenheit is 32 + C × 1.8
                        ' rounded to a whole number. For example, 25 gives "25°C,77°F" and -40
                        ' gives "-40°C,-40°F".
                        LblV.Text = (Cint16(RealTimeDataAIN8(SensorValue))).ToString & "°C," & Format(32 + (Cint16(RealTimeDataAIN8(SensorValue)) * 1.8), "0") & "°F"
                    End If
                ' Pressure branches on the curve unit first. Each branch has its own
                ' reserved-value texts naming its unit.
                Case Config_SensorList.压力传感器
                    ' Only the Mpa curve unit selects the MPa text. Every other unit value falls
                    ' through to the kPa text.
                    If BigConfig_AIN8.ConfigList(CurveUnit).ModValue = Curve_Unit_YaLi.Mpa Then
                        If RealTimeDataAIN8(SensorValue) = &H7FFF Then
                            ' Reserved value &H7FFF in MPa mode.
                            LblV.Text = "++++MPa,++++bar,++++psi"
                        ElseIf RealTimeDataAIN8(SensorValue) = &H7FFE Then
                            LblV.Text = "####MPa,####bar,####psi"
                        Else
                            ' In MPa mode, one raw count is 0.1 MPa, which is also 1 bar, and bar
                            ' × 14.5 gives psi. A raw 25 prints "2.5MPa(25.0bar)362.5psi".
                            LblV.Text = Format((RealTimeDataAIN8(SensorValue)) / 10, "0.0") & "MPa(" & Format(RealTimeDataAIN8(SensorValue), "0.0") & "bar)" & Format(RealTimeDataAIN8(SensorValue) * 14.5, "0.0") & "psi"
                        End If
                    Else
                        ' kPa mode, including any curve unit other than Mpa. For example, a raw
                        ' 200 prints "200kPa,2.00bar,29.00psi".
                        If RealTimeDataAIN8(SensorValue) = &H7FFF Then
                            LblV.Text = "++++kPa,++++bar,++++psi"
                        ElseIf RealTimeDataAIN8(SensorValue) = &H7FFE Then
                            LblV.Text = "####kPa,####bar,####psi"
                        Else
                            ' In kPa mode, the raw value is kPa, /100 gives bar and × 0.145 gives
                            ' psi. A raw 350 prints "350kPa,3.50bar,50.75psi".
                            LblV.Text = CUInt(RealTimeDataAIN8(SensorValue)) & "kPa," & Format((RealTimeDataAIN8(SensorValue)) / 100, "0.00") & "bar," & Format(RealTimeDataAIN8(SensorValue) * 0.145, "0.00") & "psi"
                        End If
                    End If
                ' Level has two reserved texts of different shape: &H7FFF shows percent and
                ' litres, while &H7FFE shows percent only.
                Case Config_SensorList.液位传感器
                    If RealTimeDataAIN8(SensorValue) = &H7FFF Then
                        LblV.Text = "++++%,++++L"
                    ElseIf RealTimeDataAIN8(SensorValue) = &H7FFE Then
                        LblV.Text = "####%"
                    Else
                        ' Level shows the raw value as a whole percentage, so 57 prints "57%".
                        LblV.Text = (CUInt(RealTimeDataAIN8(SensorValue))).ToString + "%"
                    End If
                ' Flow uses the same reserved-value checks as the other types, with mm/s in every
                ' text.
                Case Config_SensorList.柔性流量传感器
                    If RealTimeDataAIN8(SensorValue) = &H7FFF Then
                        LblV.Text = "++++mm/s"
                    ElseIf RealTimeDataAIN8(SensorValue) = &H7FFE Then
                        LblV.Text = "####mm/s"
                    Else
                        ' Flow shows the raw value as whole mm/s.
                        LblV.Text = (CUInt(RealTimeDataAIN8(SensorValue))).ToString + "mm/s"
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Follows the same rules as ReadConfigSensor but reads BigConfig_AIN8_2 and
    ''' RealTimeDataAIN8_2. It indexes them with the same Config_SensorAIN8 and JianKong members, so
    ''' the two methods must be edited together.
    ''' </summary>
    Private Sub ReadConfigSensor2(ByVal SensorType As Config_SensorAIN8, ByVal CurveType As Config_SensorAIN8, ByVal CurveUnit As Config_SensorAIN8, ByVal SensorValue As JianKong, ByVal LblC As Label, ByVal LblV As Label, Optional FuelFlag As Boolean = False)
        '根据传感器类型配置，获取传感器显示文本
        If BigConfig_AIN8_2.ConfigList(SensorType).ModValue = 0 Or BigConfig_AIN8_2.ConfigList(CurveType).ModValue = 0 Then
            ' Same zero test as ReadConfigSensor, made against the second module's ConfigList.
            LblC.Enabled = False
            LblV.Enabled = False
            ' Same spaced-dash marker as the first module, so an unconfigured channel looks the
            ' same in both groups.
            LblV.Text = "- - -"
        Else
            ' Writes the same FlexibleFlowUnit field as ReadConfigSensor, so a second-module
            ' channel can overwrite a unit set by a first-module channel earlier in the same tick.
            If BigConfig_AIN8_2.ConfigList(SensorType).ModValue = Config_SensorList.柔性流量传感器 And BigConfig_AIN8_2.ConfigList(CurveUnit).ModValue = Curve_Unit_Flexible.m3 Then
                FlexibleFlowUnit = "m³/h"
            ElseIf BigConfig_AIN8_2.ConfigList(SensorType).ModValue = Config_SensorList.柔性流量传感器 And BigConfig_AIN8_2.ConfigList(CurveUnit).ModValue = Curve_Unit_Flexible.L Then
                FlexibleFlowUnit = "L/s"
            End If
            ' Re-enabled for the same reason as in ReadConfigSensor: a previous tick may have
            ' greyed these labels.
            LblC.Enabled = True
            LblV.Enabled = True
            ' The Case values and their order match ReadConfigSensor exactly. A type matched by no
            ' Case again leaves LblV.Text unchanged.
            Select Case BigConfig_AIN8_2.ConfigList(SensorType).ModValue
                Case Config_SensorList.温度传感器
                    ' Reserved raw values are tested before Cint16 is applied, exactly as for the
                    ' first module.
                    If RealTimeDataAIN8_2(SensorValue) = &H7FFF Then
                        LblV.Text = "++++°C,++++°F"
                    ElseIf RealTimeDataAIN8_2(SensorValue) = &H7FFE Then
                        LblV.Text = "####°C,####°F"
                    Else
                        ' Same Celsius and Fahrenheit formula as the first module. If Cint16
                        ' returns 0, the text is "0°C,32°F".
                        LblV.Text = (Cint16(RealTimeDataAIN8_2(SensorValue))).ToString & "°C," & Format(32 + (Cint16(RealTimeDataAIN8_2(SensorValue)) * 1.8), "0") & "°F"
                    End If
                Case Config_SensorList.压力传感器
                    ' Only the Mpa unit selects MPa output. Every other unit value falls to the
                    ' kPa branch.
                    If BigConfig_AIN8_2.ConfigList(CurveUnit).ModValue = Curve_Unit_YaLi.Mpa Then
                        If RealTimeDataAIN8_2(SensorValue) = &H7FFF Then
                            LblV.Text = "++++MPa,++++bar,++++psi"
                        ElseIf RealTimeDataAIN8_2(SensorValue) = &H7FFE Then
                            LblV.Text = "####MPa,####bar,####psi"
                        Else
                            ' One raw count is 0.1 MPa. For example, a raw 10 prints
                            ' "1.0MPa(10.0bar)145.0psi".
                            LblV.Text = Format((RealTimeDataAIN8_2(SensorValue)) / 10, "0.0") & "MPa(" & Format(RealTimeDataAIN8_2(SensorValue), "0.0") & "bar)" & Format(RealTimeDataAIN8_2(SensorValue) * 14.5, "0.0") & "psi"
                        End If
                    Else
                        If RealTimeDataAIN8_2(SensorValue) = &H7FFF Then
                            LblV.Text = "++++kPa,++++bar,++++psi"
                        ElseIf RealTimeDataAIN8_2(SensorValue) = &H7FFE Then
                            LblV.Text = "####kPa,####bar,####psi"
                        Else
                            ' The raw value is kPa, with the same CUInt conversion and overflow
                            ' behaviour as in ReadConfigSensor.
                            LblV.Text = CUInt(RealTimeDataAIN8_2(SensorValue)) & "kPa," & Format((RealTimeDataAIN8_2(SensorValue)) / 100, "0.00") & "bar," & Format(RealTimeDataAIN8_2(SensorValue) * 0.145, "0.00") & "psi"
                        End If
                    End If
                ' Level keeps the same two differently shaped reserved texts as the first module.
                Case Config_SensorList.液位传感器
                    If RealTimeDataAIN8_2(SensorValue) = &H7FFF Then
                        LblV.Text = "++++%,++++L"
                    ElseIf RealTimeDataAIN8_2(SensorValue) = &H7FFE Then
                        LblV.Text = "####%"
                    Else
                        ' For example, a raw 100 prints "100%".
                        LblV.Text = (CUInt(RealTimeDataAIN8_2(SensorValue))).ToString + "%"
                    End If
                ' Flow texts always use mm/s, as in ReadConfigSensor.
                Case Config_SensorList.柔性流量传感器
                    If RealTimeDataAIN8_2(SensorValue) = &H7FFF Then
                        LblV.Text = "++++mm/s"
                    ElseIf RealTimeDataAIN8_2(SensorValue) = &H7FFE Then
                        LblV.Text = "####mm/s"
                    Else
                        ' The whole-number raw value is printed directly, so a raw 0 prints
                        ' "0mm/s".
                        LblV.Text = (CUInt(RealTimeDataAIN8_2(SensorValue))).ToString + "mm/s"
                    End If
            End Select
        End If
    End Sub

End Class
