' Refreshes a voltage and current calibration form from the device's shared data on each timer
' tick, and queues a calibration write for one sensor channel at a time. Timer1_Tick reads the
' coefficient table JZSJData and the live readings RealTimeData into RXishu and RValue, then
' formats them into labels through ReadSensorValue and ReadSensorValue_1. A calibration button
' goes through ButtonNum_Click to ButtonNum_adjust. That method combines the operator's target
' value with the reading and coefficient left by the latest tick, puts the result in JZDataBuf(0),
' and sets ComCmd.WriteJZData to the address to write. SensorCurve turns the curve choices held in
' ConfigList into checked radio buttons and runs their click handlers.
Imports System.Windows.Forms.MessageBox
Imports NorleNix.Common
Imports ACC7201.Common_ACC7200
Imports ACC7201.ParaSet_ACC7200


Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is stopped for the whole tick and restarted only in Finally. VB runs Finally
        ' on Exit Sub too, so the early return on a communication error still restarts it, and so
        ' does any exception.
        Timer1.Enabled = False

        Dim MystrTime As String
        Dim Ex As Exception

        ' While a configuration write is flagged, ReadMonitorData is cleared. Nothing in this
        ' method sets it back.
        If NorleNix.Common.ComCmd.WConfig Then '写配置
            NorleNix.Common.ComCmd.ReadMonitorData = False
        End If

        Try
            ' On either error flag the form is reset through InitValue and the tick ends before
            ' any button is enabled. Otherwise every calibration and command button below is
            ' switched on again on each tick.
            If NorleNix.Common.ComData_Err Or NorleNix.Common.Com_Err Then
                InitValue()
                Exit Sub
            End If

            '文字信息

            Btn_11.Enabled = True
            Btn_12.Enabled = True
            Btn_13.Enabled = True
            Btn_14.Enabled = True
            Btn_15.Enabled = True
            Btn_16.Enabled = True
            Btn_17.Enabled = True
            Btn_18.Enabled = True
            Btn_Init_1.Enabled = True
            Btn_All_1.Enabled = True
            Btn_21.Enabled = True
            Btn_23.Enabled = True
            Btn_Init_2.Enabled = True
            Btn_All_2.Enabled = True
            Btn_31.Enabled = True
            Btn_32.Enabled = True

            Button1.Enabled = True
            Button_sryw.Enabled = True
            Button_spqyl.Enabled = True
            Button_s3.Enabled = True
            Button_s4.Enabled = True
            Button2.Enabled = True
            Button3.Enabled = True
            Button4.Enabled = True
            Button5.Enabled = True

            Btn_61.Enabled = True
            Btn_62.Enabled = True
            RuntimeSet_Command.Enabled = True


            ' ReDim without Preserve allocates fresh arrays every tick: indices 0 to 7 for the
            ' sensors and 0 to 1 for the battery. All of them are refilled below. ButtonNum_adjust
            ' later reads whatever the last completed tick left here.
            ReDim RValue.Sensor(7)   '实际测量对象的AD为暂时为实际测得数据
            ReDim RValue.Battery(1)   '实际测量对象的AD为暂时为实际测得数据
            ReDim RXishu.Sensor(7)   '实际测量对象的AD为暂时为实际测得数据
            ReDim RXishu.Battery(1)   '实际测量对象的AD为暂时为实际测得数据


            ' Each ConfigNSensorCurrentValue call is skipped while its matching NumericUpDown (14
            ' to 18) has input focus.
            If NumericUpDown14.Focused = False Then
                Config1SensorCurrentValue()
            End If
            If NumericUpDown15.Focused = False Then
                Config2SensorCurrentValue()
            End If
            If NumericUpDown16.Focused = False Then
                Config3SensorCurrentValue()
            End If
            If NumericUpDown17.Focused = False Then
                Config4SensorCurrentValue()
            End If
            If NumericUpDown18.Focused = False Then
                Config5SensorCurrentValue()

            End If

            ' When the current type of a channel differs from the stored one, RSensorType takes
            ' the new value. That stored type then picks the coefficient slot below and the write
            ' address in ButtonNum_adjust.
            If (RSensorType.Sensor(0) <> RCurrentSensorType.Sensor(0)) Then  '不同属性判断，传感器：从一个切到另一个，则修改对应值
                RSensorType.Sensor(0) = RCurrentSensorType.Sensor(0)
                If RSensorType.Sensor(0) = _SensorType.ResistSensor Then
                ElseIf RSensorType.Sensor(0) = _SensorType.CurrentSensor Then

                End If
            End If
            If (RSensorType.Sensor(1) <> RCurrentSensorType.Sensor(1)) Then  '不同属性判断，传感器：从一个切到另一个，则修改对应值
                RSensorType.Sensor(1) = RCurrentSensorType.Sensor(1)
                If RSensorType.Sensor(1) = _SensorType.ResistSensor Then
                ElseIf RSensorType.Sensor(1) = _SensorType.CurrentSensor Then

                End If
            End If
            If (RSensorType.Sensor(2) <> RCurrentSensorType.Sensor(2)) Then  '不同属性判断，传感器：从一个切到另一个，则修改对应值
                RSensorType.Sensor(2) = RCurrentSensorType.Sensor(2)
                If RSensorType.Sensor(2) = _SensorType.ResistSensor Then
                ElseIf RSensorType.Sensor(2) = _SensorType.CurrentSensor Then

                End If
            End If
            If (RSensorType.Sensor(3) <> RCurrentSensorType.Sensor(3)) Then  '不同属性判断，传感器：从一个切到另一个，则修改对应值
                RSensorType.Sensor(3) = RCurrentSensorType.Sensor(3)
                If RSensorType.Sensor(3) = _SensorType.ResistSensor Then
                ElseIf RSensorType.Sensor(3) = _SensorType.CurrentSensor Then

                End If
            End If
            If (RSensorType.Sensor(4) <> RCurrentSensorType.Sensor(4)) Then  '不同属性判断，传感器：从一个切到另一个，则修改对应值
                RSensorType.Sensor(4) = RCurrentSensorType.Sensor(4)
                If RSensorType.Sensor(4) = _SensorType.ResistSensor Then
                ElseIf RSensorType.Sensor(4) = _SensorType.CurrentSensor Then

                End If
            End If
            If (RSensorType.Sensor(5) <> RCurrentSensorType.Sensor(5)) Then  '不同属性判断，传感器：从一个切到另一个，则修改对应值
                RSensorType.Sensor(5) = RCurrentSensorType.Sensor(5)
                If RSensorType.Sensor(5) = _SensorType.ResistSensor Then
                ElseIf RSensorType.Sensor(5) = _SensorType.CurrentSensor Then

                End If
            End If
            If (RSensorType.Sensor(6) <> RCurrentSensorType.Sensor(6)) Then  '不同属性判断，传感器：从一个切到另一个，则修改对应值
                RSensorType.Sensor(6) = RCurrentSensorType.Sensor(6)
                If RSensorType.Sensor(6) = _SensorType.ResistSensor Then
                ElseIf RSensorType.Sensor(6) = _SensorType.CurrentSensor Then

                End If
            End If
            If (RSensorType.Sensor(7) <> RCurrentSensorType.Sensor(7)) Then  '不同属性判断，传感器：从一个切到另一个，则修改对应值
                RSensorType.Sensor(7) = RCurrentSensorType.Sensor(7)
                If RSensorType.Sensor(7) = _SensorType.ResistSensor Then
                ElseIf RSensorType.Sensor(7) = _SensorType.CurrentSensor Then

                End If
            End If
            ' The coefficient slot is JZSJData(channel + 10) for a resistance sensor,
            ' JZSJData(channel + 20) for a current sensor, and JZSJData(channel) otherwise. For
            ' example, channel 3 as a current sensor uses JZSJData(23). The same +10/+20/+0
            ' offsets are added to CompanyJZAddr when a calibration is written back.
            If RSensorType.Sensor(0) = _SensorType.ResistSensor Then
                RXishu.Sensor(0) = JZSJData(10)
            ElseIf RSensorType.Sensor(0) = _SensorType.CurrentSensor Then
                RXishu.Sensor(0) = JZSJData(20)
            Else
                RXishu.Sensor(0) = JZSJData(0)
            End If
            If RSensorType.Sensor(1) = _SensorType.ResistSensor Then
                RXishu.Sensor(1) = JZSJData(11)
            ElseIf RSensorType.Sensor(1) = _SensorType.CurrentSensor Then
                RXishu.Sensor(1) = JZSJData(21)
            Else
                RXishu.Sensor(1) = JZSJData(1)
            End If
            If RSensorType.Sensor(2) = _SensorType.ResistSensor Then
                RXishu.Sensor(2) = JZSJData(12)
            ElseIf RSensorType.Sensor(2) = _SensorType.CurrentSensor Then
                RXishu.Sensor(2) = JZSJData(22)
            Else
                RXishu.Sensor(2) = JZSJData(2)
            End If
            If RSensorType.Sensor(3) = _SensorType.ResistSensor Then
                RXishu.Sensor(3) = JZSJData(13)
            ElseIf RSensorType.Sensor(3) = _SensorType.CurrentSensor Then
                RXishu.Sensor(3) = JZSJData(23)
            Else
                RXishu.Sensor(3) = JZSJData(3)
            End If
            If RSensorType.Sensor(4) = _SensorType.ResistSensor Then
                RXishu.Sensor(4) = JZSJData(14)
            ElseIf RSensorType.Sensor(4) = _SensorType.CurrentSensor Then
                RXishu.Sensor(4) = JZSJData(24)
            Else
                RXishu.Sensor(4) = JZSJData(4)
            End If
            If RSensorType.Sensor(5) = _SensorType.ResistSensor Then
                RXishu.Sensor(5) = JZSJData(15)
            ElseIf RSensorType.Sensor(5) = _SensorType.CurrentSensor Then
                RXishu.Sensor(5) = JZSJData(25)
            Else
                RXishu.Sensor(5) = JZSJData(5)
            End If
            If RSensorType.Sensor(6) = _SensorType.ResistSensor Then
                RXishu.Sensor(6) = JZSJData(16)
            ElseIf RSensorType.Sensor(6) = _SensorType.CurrentSensor Then
                RXishu.Sensor(6) = JZSJData(26)
            Else
                RXishu.Sensor(6) = JZSJData(6)
            End If
            If RSensorType.Sensor(7) = _SensorType.ResistSensor Then
                RXishu.Sensor(7) = JZSJData(17)
            ElseIf RSensorType.Sensor(7) = _SensorType.CurrentSensor Then
                RXishu.Sensor(7) = JZSJData(27)
            Else
                RXishu.Sensor(7) = JZSJData(7)
            End If

            ' The battery coefficients sit at fixed slots 30 and 31 and do not depend on any
            ' sensor type.
            RXishu.Battery(0) = JZSJData(30)
            RXishu.Battery(1) = JZSJData(31)

            ' Index 125 goes through Cint16 and is then divided by 10, so 253 shows as "25.3 ℃".
            ' Index 126 is shown as a whole number.
            Label1.Text = Format(NorleNix.Common.Cint16(RealTimeData(125)) / 10, "0.0") & " ℃" '温度显示
            Label2.Text = NorleNix.Common.Cint16(RealTimeData(126)) & " ℃"

            ' The sensor readings occupy every second index from 9 to 23. Battery voltage and
            ' current are at indices 3 and 4.
            RValue.Sensor(0) = RealTimeData(9)
            RValue.Sensor(1) = RealTimeData(11)
            RValue.Sensor(2) = RealTimeData(13)
            RValue.Sensor(3) = RealTimeData(15)
            RValue.Sensor(4) = RealTimeData(17)
            RValue.Sensor(5) = RealTimeData(19)
            RValue.Sensor(6) = RealTimeData(21)
            RValue.Sensor(7) = RealTimeData(23)
            RValue.Battery(0) = RealTimeData(3)
            RValue.Battery(1) = RealTimeData(4)

            ' Channels 0 to 2 always display in tenths. Channels 3 to 7 go through
            ' ReadSensorValue_1, which may switch to hundredths. The same split by channel (num >=
            ' 3) governs the scaling in ButtonNum_adjust.
            ReadSensorValue(RValue.Sensor(0), LblV_11, RSensorType.Sensor(0))
            ReadSensorValue(RValue.Sensor(1), LblV_12, RSensorType.Sensor(1))
            ReadSensorValue(RValue.Sensor(2), LblV_13, RSensorType.Sensor(2))

            ReadSensorValue_1(RValue.Sensor(3), LblV_14, RSensorType.Sensor(3))
            ReadSensorValue_1(RValue.Sensor(4), LblV_15, RSensorType.Sensor(4))
            ReadSensorValue_1(RValue.Sensor(5), LblV_16, RSensorType.Sensor(5))
            ReadSensorValue_1(RValue.Sensor(6), LblV_17, RSensorType.Sensor(6))
            ReadSensorValue_1(RValue.Sensor(7), LblV_18, RSensorType.Sensor(7))

            ' Voltage is shown in tenths with no marker check, so 125 shows as 12.5. Current uses
            ' its own markers, 32767 and 32766, which differ from the 32767/65535 pair used for
            ' sensors.
            LblV_21.Text = RValue.Battery(0) / 10  '蓄电池电压
            If RValue.Battery(1) = 32767 Then
                LblV_23.Text = "+ + +"
            ElseIf RValue.Battery(1) = 32766 Then
                LblV_23.Text = "x x x"
            Else
                LblV_23.Text = RValue.Battery(1) / 10  '蓄电池电流
            End If

            ' If Language matches none of the three branches, LblV_31 keeps its previous text.
            ' This differs from LblV_61 below, whose Else falls back to English.
            If Language = _Language.简体中文 Then

                LblV_31.Text = DeadlineAction_C(JZSJData(36))
            ElseIf Language = _Language.繁体中文 Then
                LblV_31.Text = DeadlineAction_TW(JZSJData(36))
            ElseIf Language = _Language.英文 Then
                LblV_31.Text = DeadlineAction_E(JZSJData(36))

            End If
            ' Each of the three fields is padded to two digits and joined with "-", and "20" is
            ' put in front of the first one.
            LblV_32.Text = "20" & Format(JZSJData(37), "00") & "-" & Format(JZSJData(38), "00") & "-" & Format(JZSJData(39), "00")

            '读230112 以后曲线
            If Define_ACC7200.BigConfig_Sensor.ConfigList(221).ModValue = 2 Then
                ' ConfigList entries 221, 265, 309, 353 and 397 each govern one group of three
                ' radio buttons. A value of 2 marks the first button red, 3 marks the second, and
                ' any other value marks the third. SensorCurve uses the same mapping to check the
                ' buttons.
                RadioButton9.ForeColor = Drawing.Color.Red
                RadioButton8.ForeColor = Drawing.Color.Black
                RadioButton7.ForeColor = Drawing.Color.Black
            ElseIf Define_ACC7200.BigConfig_Sensor.ConfigList(221).ModValue = 3 Then
                RadioButton9.ForeColor = Drawing.Color.Black
                RadioButton8.ForeColor = Drawing.Color.Red
                RadioButton7.ForeColor = Drawing.Color.Black
            Else
                RadioButton9.ForeColor = Drawing.Color.Black
                RadioButton8.ForeColor = Drawing.Color.Black
                RadioButton7.ForeColor = Drawing.Color.Red
            End If


            If Define_ACC7200.BigConfig_Sensor.ConfigList(265).ModValue = 2 Then
                RadioButton15.ForeColor = Drawing.Color.Red
                RadioButton14.ForeColor = Drawing.Color.Black
                RadioButton10.ForeColor = Drawing.Color.Black
            ElseIf Define_ACC7200.BigConfig_Sensor.ConfigList(265).ModValue = 3 Then
                RadioButton15.ForeColor = Drawing.Color.Black
                RadioButton14.ForeColor = Drawing.Color.Red
                RadioButton10.ForeColor = Drawing.Color.Black
            Else
                RadioButton15.ForeColor = Drawing.Color.Black
                RadioButton14.ForeColor = Drawing.Color.Black
                RadioButton10.ForeColor = Drawing.Color.Red
            End If


            If Define_ACC7200.BigConfig_Sensor.ConfigList(309).ModValue = 2 Then
                RadioButton12.ForeColor = Drawing.Color.Red
                RadioButton13.ForeColor = Drawing.Color.Black
                RadioButton11.ForeColor = Drawing.Color.Black
            ElseIf Define_ACC7200.BigConfig_Sensor.ConfigList(309).ModValue = 3 Then
                RadioButton12.ForeColor = Drawing.Color.Black
                RadioButton13.ForeColor = Drawing.Color.Red
                RadioButton11.ForeColor = Drawing.Color.Black
            Else
                RadioButton12.ForeColor = Drawing.Color.Black
                RadioButton13.ForeColor = Drawing.Color.Black
                RadioButton11.ForeColor = Drawing.Color.Red
            End If

            If Define_ACC7200.BigConfig_Sensor.ConfigList(353).ModValue = 2 Then
                RadioButton22.ForeColor = Drawing.Color.Red
                RadioButton23.ForeColor = Drawing.Color.Black
                RadioButton21.ForeColor = Drawing.Color.Black
            ElseIf Define_ACC7200.BigConfig_Sensor.ConfigList(353).ModValue = 3 Then
                RadioButton22.ForeColor = Drawing.Color.Black
                RadioButton23.ForeColor = Drawing.Color.Red
                RadioButton21.ForeColor = Drawing.Color.Black
            Else
                RadioButton22.ForeColor = Drawing.Color.Black
                RadioButton23.ForeColor = Drawing.Color.Black
                RadioButton21.ForeColor = Drawing.Color.Red
            End If

            If Define_ACC7200.BigConfig_Sensor.ConfigList(397).ModValue = 2 Then
                RadioButton18.ForeColor = Drawing.Color.Red
                RadioButton17.ForeColor = Drawing.Color.Black
                RadioButton16.ForeColor = Drawing.Color.Black
            ElseIf Define_ACC7200.BigConfig_Sensor.ConfigList(397).ModValue = 3 Then
                RadioButton18.ForeColor = Drawing.Color.Black
                RadioButton17.ForeColor = Drawing.Color.Red
                RadioButton16.ForeColor = Drawing.Color.Black
            Else
                RadioButton18.ForeColor = Drawing.Color.Black
                RadioButton17.ForeColor = Drawing.Color.Black
                RadioButton16.ForeColor = Drawing.Color.Red
            End If


            '参数-配置-系统

            If Language = _Language.简体中文 Then

                ' Any language other than the two Chinese ones gets the English text here.
                LblV_61.Text = Enable_C(JZSJData(48))
            ElseIf Language = _Language.繁体中文 Then
                LblV_61.Text = Enable_TW(JZSJData(48))
            Else
                LblV_61.Text = Enable_E(JZSJData(48))

            End If
            ' The raw table value is shown with no scaling.
            LblV_62.Text = JZSJData(49)


            'Timer DateTime
            MystrTime = Format(RealTimeData(53), "#0")
            ' The hour is left unpadded while minutes and seconds take two digits, so 9, 5 and 3
            ' become "9:05:03".
            MystrTime = MystrTime & ":" & Format(RealTimeData(54), "00")
            MystrTime = MystrTime & ":" & Format(RealTimeData(55), "00")
            Me.Label6.Text = MystrTime
        Catch ex
        Finally
            ' This re-enable is the only place the timer is turned back on after the first line of
            ' the tick.
            Timer1.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same 2 / 3 / other mapping as the tick's colour highlighting. It sets Checked
    ''' and then calls each click handler directly with Nothing for both arguments, so those
    ''' handlers must not depend on sender or e.
    ''' </summary>
    Public Sub SensorCurve()
        '读230112 以后曲线
        If Define_ACC7200.BigConfig_Sensor.ConfigList(221).ModValue = 2 Then
            Me.RadioButton9.Checked = True
            RadioButton9_Click(Nothing, Nothing)
        ElseIf Define_ACC7200.BigConfig_Sensor.ConfigList(221).ModValue = 3 Then
            Me.RadioButton8.Checked = True
            RadioButton8_Click(Nothing, Nothing)
        Else
            Me.RadioButton7.Checked = True
            RadioButton7_Click(Nothing, Nothing)
        End If


        If Define_ACC7200.BigConfig_Sensor.ConfigList(265).ModValue = 2 Then
            Me.RadioButton15.Checked = True

            RadioButton15_Click(Nothing, Nothing)
        ElseIf Define_ACC7200.BigConfig_Sensor.ConfigList(265).ModValue = 3 Then
            Me.RadioButton14.Checked = True

            RadioButton14_Click(Nothing, Nothing)
        Else
            Me.RadioButton10.Checked = True
            RadioButton10_Click(Nothing, Nothing)
        End If


        If Define_ACC7200.BigConfig_Sensor.ConfigList(309).ModValue = 2 Then
            Me.RadioButton12.Checked = True
            RadioButton12_Click(Nothing, Nothing)
        ElseIf Define_ACC7200.BigConfig_Sensor.ConfigList(309).ModValue = 3 Then
            Me.RadioButton13.Checked = True
            RadioButton13_Click(Nothing, Nothing)
        Else
            Me.RadioButton11.Checked = True
            RadioButton11_Click(Nothing, Nothing)
        End If

        If Define_ACC7200.BigConfig_Sensor.ConfigList(353).ModValue = 2 Then
            Me.RadioButton22.Checked = True
            RadioButton22_Click(Nothing, Nothing)
        ElseIf Define_ACC7200.BigConfig_Sensor.ConfigList(353).ModValue = 3 Then
            Me.RadioButton23.Checked = True
            RadioButton23_Click(Nothing, Nothing)
        Else
            Me.RadioButton21.Checked = True
            RadioButton21_Click(Nothing, Nothing)
        End If

        If Define_ACC7200.BigConfig_Sensor.ConfigList(397).ModValue = 2 Then
            Me.RadioButton18.Checked = True
            RadioButton18_Click(Nothing, Nothing)
        ElseIf Define_ACC7200.BigConfig_Sensor.ConfigList(397).ModValue = 3 Then
            Me.RadioButton17.Checked = True
            RadioButton17_Click(Nothing, Nothing)
        Else
            Me.RadioButton16.Checked = True
            RadioButton16_Click(Nothing, Nothing)
        End If


    End Sub

    ''' <summary>
    ''' 32767 shows "+ + +" and 65535 shows "x x x". Any other value is shown in tenths, so 1234
    ''' becomes "123.4". Both SType branches format the same way.
    ''' </summary>
    Private Sub ReadSensorValue(ByVal SValue As UInt16, ByVal Lbl As Label, ByVal SType As UInt16)
        If SValue = 32767 Then   '断开
            Lbl.Text = "+ + +"
        ElseIf SValue = 65535 Then   '短路
            Lbl.Text = "x x x"

        Else
            If SType = 0 Then
                Lbl.Text = Format(SValue / 10, "#0.0")

            Else
                Lbl.Text = Format(SValue / 10, "#0.0")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Formats like ReadSensorValue, except that for a nonzero SType with RealTimeData(66) at 20 or
    ''' more the value is shown in hundredths: 1234 becomes "12.34". The adjust step picks its ×100
    ''' or ×10 factor by the same test, so the displayed scale and the calibration scale agree.
    ''' </summary>
    Private Sub ReadSensorValue_1(ByVal SValue As UInt16, ByVal Lbl As Label, ByVal SType As UInt16)
        If SValue = 32767 Then   '断开
            Lbl.Text = "+ + +"
        ElseIf SValue = 65535 Then   '短路
            Lbl.Text = "x x x"

        Else
            If SType = 0 Then
                Lbl.Text = Format(SValue / 10, "#0.0")

            Else

                If RealTimeData(66) >= 20 Then
                    Lbl.Text = Format(SValue / 100, "#0.00")
                Else
                    Lbl.Text = Format(SValue / 10, "#0.0")
                End If


            End If

        End If
    End Sub

    '点击校准按钮 下发校准命令
    Private Sub ButtonNum_adjust(ByVal NumericUpDownValue As Double, ByVal num As Byte, Optional ByVal JZDataBufnum As Byte = 0)
        '校准 控制器记录的AD值  =  下发值   *  系数 + 零飘

        If RSensorType.Sensor(num) = _SensorType.ResistSensor Then
            ' For a resistance sensor the new coefficient is target × scale × old coefficient /
            ' current reading, where scale matches the display scale. For example, a target of
            ' 50.0 with scale 10, coefficient 1000 and reading 480 gives 500 × 1000 / 480 =
            ' 1041.67, and CLng makes that 1042. If the quotient falls outside the Long range,
            ' CLng throws, and the Catch in ButtonNum_Click handles it.
            If num >= 3 Then
                If RealTimeData(66) >= 20 Then
                    JZDataBuf(JZDataBufnum) = CLng(NumericUpDownValue * 100 * RXishu.Sensor(num) / RValue.Sensor(num))
                Else
                    JZDataBuf(JZDataBufnum) = CLng(NumericUpDownValue * 10 * RXishu.Sensor(num) / RValue.Sensor(num))
                End If

            Else
                JZDataBuf(JZDataBufnum) = CLng(NumericUpDownValue * 10 * RXishu.Sensor(num) / RValue.Sensor(num))

            End If

            ' A result outside 700 to 1300 is refused with a message. Because this exit comes
            ' before WriteJZData is set, nothing is queued.
            If JZDataBuf(JZDataBufnum) < 700 Or JZDataBuf(JZDataBufnum) > 1300 Then
                MsgBox(Common_ACC7200.Info(info_Text.误差太大_不能写入), vbInformation + vbOKOnly, Common_ACC7200.Info(info_Text.提示))
                Exit Sub
            End If

            ' A nonzero WriteJZData is what marks a write as pending. While it is set,
            ' ButtonNum_Click ignores further clicks. The +10 offset matches the JZSJData(10 +
            ' channel) slot the coefficient came from.
            ComCmd.WriteJZData = CompanyJZAddr + num + 10
        ElseIf RSensorType.Sensor(num) = _SensorType.CurrentSensor Then
            ' The current-sensor path computes the same ratio and applies the same 700 to 1300
            ' bounds, but its address offset is +20.
            If num >= 3 Then

                If RealTimeData(66) >= 20 Then
                    JZDataBuf(JZDataBufnum) = CLng(NumericUpDownValue * 100 * RXishu.Sensor(num) / RValue.Sensor(num))
                Else
                    JZDataBuf(JZDataBufnum) = CLng(NumericUpDownValue * 10 * RXishu.Sensor(num) / RValue.Sensor(num))
                End If

            Else
                JZDataBuf(JZDataBufnum) = CLng(NumericUpDownValue * 10 * RXishu.Sensor(num) / RValue.Sensor(num))


            End If
            If JZDataBuf(JZDataBufnum) < 700 Or JZDataBuf(JZDataBufnum) > 1300 Then
                MsgBox(Common_ACC7200.Info(info_Text.误差太大_不能写入), vbInformation + vbOKOnly, Common_ACC7200.Info(info_Text.提示))
                Exit Sub
            End If

            ComCmd.WriteJZData = CompanyJZAddr + num + 20
        Else
            ' For any other sensor type the value is an additive offset: target × 10 − reading +
            ' old offset, worked as signed 16-bit values. For example, a target of 25.0 gives 250;
            ' with a reading of 245 and an old offset of 3 the result is 8. A negative target
            ' makes CUShort throw, which ends in the click handler's Catch.
            JZDataBuf(JZDataBufnum) = Common_ACC7200.Cuint16(Common_ACC7200.Cint16(CUShort(NumericUpDownValue * 10)) - Common_ACC7200.Cint16(RValue.Sensor(num)) + Common_ACC7200.Cint16(RXishu.Sensor(num)))
            ' An offset beyond ±200 is refused, and no address is set.
            If Common_ACC7200.Cint16(JZDataBuf(JZDataBufnum)) > 200 Or Common_ACC7200.Cint16(JZDataBuf(JZDataBufnum)) < -200 Then
                MsgBox(Common_ACC7200.Info(info_Text.误差太大_不能写入), vbInformation + vbOKOnly, Common_ACC7200.Info(info_Text.提示))
                Exit Sub
            End If

            ComCmd.WriteJZData = CompanyJZAddr + num + 0
        End If

    End Sub

    ''' <summary>
    ''' One handler serves all eight calibration buttons. Btn_1N passes NumericUpDown1N and channel
    ''' N−1 to ButtonNum_adjust, with the default buffer slot 0.
    ''' </summary>
    Private Sub ButtonNum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_11.Click, Btn_12.Click, Btn_13.Click, Btn_14.Click, Btn_15.Click, Btn_16.Click, Btn_17.Click, Btn_18.Click

        ' While an earlier calibration write is still flagged, the click does nothing, so only one
        ' write can be pending at a time.
        If ComCmd.WriteJZData Then
            Exit Sub
        End If

        ' The buffer is recreated with a single element before ButtonNum_adjust fills slot 0. This
        ' must happen before WriteJZData can be set.
        ReDim Define_ACC7200.JZDataBuf(0)
        Dim btn As Button = sender
        Dim NaKai As Byte

        Try
            Select Case btn.Name
                Case "Btn_11"
                    ButtonNum_adjust(NumericUpDown11.Value, 0)
                    NaKai = 0
                Case "Btn_12"
                    ButtonNum_adjust(NumericUpDown12.Value, 1)
                    NaKai = 1
                Case "Btn_13"
                    ButtonNum_adjust(NumericUpDown13.Value, 2)
                    NaKai = 2
                Case "Btn_14"
                    ButtonNum_adjust(NumericUpDown14.Value, 3)
                    NaKai = 3
                Case "Btn_15"
                    ButtonNum_adjust(NumericUpDown15.Value, 4)
                    NaKai = 4
                Case "Btn_16"
                    ButtonNum_adjust(NumericUpDown16.Value, 5)
                    NaKai = 5
                Case "Btn_17"
                    ButtonNum_adjust(NumericUpDown17.Value, 6)
                    NaKai = 6
                Case "Btn_18"
                    ButtonNum_adjust(NumericUpDown18.Value, 7)
                    NaKai = 7

            End Select

            ErrorProvider1.Clear()
        Catch ex As Exception
            ' Any exception clears the pending-write address, so no half-built value is queued,
            ' and shows the same error-too-large message as a rejected value.
            ComCmd.WriteJZData = 0
            MsgBox(Common_ACC7200.Info(info_Text.误差太大_不能写入), vbInformation + vbOKOnly, Common_ACC7200.Info(info_Text.提示))
        End Try


    End Sub


End Class
