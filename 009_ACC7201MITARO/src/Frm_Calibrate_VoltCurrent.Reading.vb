' Refreshes a calibration screen from polled device data on each timer tick, and turns operator
' entries into new calibration values. Timer1_Tick reads the shared RealTimeData and JZSJData
' arrays and picks each of eight sensors' coefficient by that sensor's type. It shows readings
' through ReadSensorValue or ReadSensorValue_1, which turn the 32767 and 65535 markers into
' placeholder text. ButtonNum_adjust works from the RXishu and RValue entries that the tick fills.
' SensorCurve picks from the same ConfigList entries as the tick's colouring, but it checks the
' radio buttons and runs their click handlers.
Imports NorleNix.Common

Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Periodic refresh. The timer is stopped while the body runs and restarted in Finally, so a
    ''' slow refresh cannot overlap the next tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Timer1.Enabled = False

        ' While ComCmd.WConfig is set, the ReadMonitorData flag is cleared on every tick.
        If ComCmd.WConfig Then
            ComCmd.ReadMonitorData = False
        End If

        Try

            ' If either communication error flag is set, the screen is reset through InitValue and
            ' nothing below runs for this tick.
            If ComData_Err Or Com_Err Then
                Call InitValue()
            Else




                ' With no error, every calibration and settings button is enabled again on each
                ' tick.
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

                ' ReDim without Preserve allocates fresh arrays of eight sensor and two battery
                ' elements, discarding the previous tick's contents. They are refilled further
                ' down in this same tick.
                ReDim RValue.Sensor(7)
                ReDim RValue.Battery(1)
                ReDim RXishu.Sensor(7)
                ReDim RXishu.Battery(1)

                ' Each config value is reloaded only while its NumericUpDown lacks focus, so the
                ' refresh does not overwrite a number the operator is typing.
                If Not NumericUpDown14.Focused Then
                    Call Config1SensorCurrentValue()

                End If
                If Not NumericUpDown15.Focused Then
                    Call Config2SensorCurrentValue()
                End If
                If Not NumericUpDown16.Focused Then
                    Call Config3SensorCurrentValue()
                End If
                If Not NumericUpDown17.Focused Then
                    Call Config4SensorCurrentValue()
                End If
                If Not NumericUpDown18.Focused Then
                    Call Config5SensorCurrentValue()
                End If
                ' Copies each sensor's current type into RSensorType when it differs. The
                ' coefficient choice and ButtonNum_adjust both read these types.
                If RSensorType.Sensor(0) <> RCurrentSensorType.Sensor(0) Then
                    RSensorType.Sensor(0) = RCurrentSensorType.Sensor(0)

                    If RSensorType.Sensor(0) = 1 Then
                    ElseIf RSensorType.Sensor(0) = 2 Then
                    End If

                End If
                If RSensorType.Sensor(1) <> RCurrentSensorType.Sensor(1) Then
                    RSensorType.Sensor(1) = RCurrentSensorType.Sensor(1)
                    If RSensorType.Sensor(1) = 1 Then
                    ElseIf RSensorType.Sensor(1) = 2 Then
                    End If

                End If
                If RSensorType.Sensor(2) <> RCurrentSensorType.Sensor(2) Then
                    RSensorType.Sensor(2) = RCurrentSensorType.Sensor(2)
                    If RSensorType.Sensor(2) = 1 Then
                    ElseIf RSensorType.Sensor(2) = 2 Then
                    End If

                End If
                If RSensorType.Sensor(3) <> RCurrentSensorType.Sensor(3) Then
                    RSensorType.Sensor(3) = RCurrentSensorType.Sensor(3)
                    If RSensorType.Sensor(3) = 1 Then
                    ElseIf RSensorType.Sensor(3) = 2 Then
                    End If

                End If
                If RSensorType.Sensor(4) <> RCurrentSensorType.Sensor(4) Then
                    RSensorType.Sensor(4) = RCurrentSensorType.Sensor(4)
                    If RSensorType.Sensor(4) = 1 Then
                    ElseIf RSensorType.Sensor(4) = 2 Then
                    End If

                End If
                If RSensorType.Sensor(5) <> RCurrentSensorType.Sensor(5) Then
                    RSensorType.Sensor(5) = RCurrentSensorType.Sensor(5)
                    If RSensorType.Sensor(5) = 1 Then
                    ElseIf RSensorType.Sensor(5) = 2 Then
                    End If

                End If
                If RSensorType.Sensor(6) <> RCurrentSensorType.Sensor(6) Then
                    RSensorType.Sensor(6) = RCurrentSensorType.Sensor(6)
                    If RSensorType.Sensor(6) = 1 Then
                    ElseIf RSensorType.Sensor(6) = 2 Then
                    End If
                End If
                If RSensorType.Sensor(7) <> RCurrentSensorType.Sensor(7) Then
                    RSensorType.Sensor(7) = RCurrentSensorType.Sensor(7)
                    If RSensorType.Sensor(7) = 1 Then
                    ElseIf RSensorType.Sensor(7) = 2 Then

                    End If
                End If

                ' Coefficient lookup by type: type 1 uses JZSJData(10 + i), type 2 uses
                ' JZSJData(20 + i), and any other type uses JZSJData(i). For example, sensor 3 of
                ' type 2 reads JZSJData(23).
                If RSensorType.Sensor(0) = 1 Then
                    RXishu.Sensor(0) = JZSJData(10)
                ElseIf RSensorType.Sensor(0) = 2 Then
                    RXishu.Sensor(0) = JZSJData(20)
                Else
                    RXishu.Sensor(0) = JZSJData(0)
                End If
                If RSensorType.Sensor(1) = 1 Then
                    RXishu.Sensor(1) = JZSJData(11)
                ElseIf RSensorType.Sensor(1) = 2 Then
                    RXishu.Sensor(1) = JZSJData(21)
                Else
                    RXishu.Sensor(1) = JZSJData(1)
                End If
                If RSensorType.Sensor(2) = 1 Then
                    RXishu.Sensor(2) = JZSJData(12)
                ElseIf RSensorType.Sensor(2) = 2 Then
                    RXishu.Sensor(2) = JZSJData(22)
                Else
                    RXishu.Sensor(2) = JZSJData(2)
                End If
                If RSensorType.Sensor(3) = 1 Then
                    RXishu.Sensor(3) = JZSJData(13)
                ElseIf RSensorType.Sensor(3) = 2 Then
                    RXishu.Sensor(3) = JZSJData(23)
                Else
                    RXishu.Sensor(3) = JZSJData(3)
                End If
                If RSensorType.Sensor(4) = 1 Then
                    RXishu.Sensor(4) = JZSJData(14)
                ElseIf RSensorType.Sensor(4) = 2 Then
                    RXishu.Sensor(4) = JZSJData(24)
                Else
                    RXishu.Sensor(4) = JZSJData(4)
                End If
                If RSensorType.Sensor(5) = 1 Then
                    RXishu.Sensor(5) = JZSJData(15)
                ElseIf RSensorType.Sensor(5) = 2 Then
                    RXishu.Sensor(5) = JZSJData(25)
                Else
                    RXishu.Sensor(5) = JZSJData(5)
                End If
                If RSensorType.Sensor(6) = 1 Then
                    RXishu.Sensor(6) = JZSJData(16)
                ElseIf RSensorType.Sensor(6) = 2 Then
                    RXishu.Sensor(6) = JZSJData(26)
                Else
                    RXishu.Sensor(6) = JZSJData(6)
                End If
                If RSensorType.Sensor(7) = 1 Then
                    RXishu.Sensor(7) = JZSJData(17)
                ElseIf RSensorType.Sensor(7) = 2 Then
                    RXishu.Sensor(7) = JZSJData(27)
                Else
                    RXishu.Sensor(7) = JZSJData(7)
                End If
                ' Battery coefficients come from fixed slots 30 and 31, whatever the sensor types
                ' are.
                RXishu.Battery(0) = JZSJData(30)
                RXishu.Battery(1) = JZSJData(31)
                ' RealTimeData(125) is passed through Cint16 and divided by 10 for one decimal, so
                ' a raw 253 shows as "25.3 ℃". Slot 126 is shown whole.
                Label1.Text = Format(NorleNix.Common.Cint16(RealTimeData(125)) / 10, "0.0") & " ℃"
                Label2.Text = NorleNix.Common.Cint16(RealTimeData(126)) & " ℃"
                ' Sensor readings sit at the odd RealTimeData indices 9 through 23, one per
                ' sensor.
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

                ' The first three sensors always display with one decimal. Sensors 3 to 7 go
                ' through ReadSensorValue_1, which may switch to two decimals.
                Call ReadSensorValue(RValue.Sensor(0), LblV_11, RSensorType.Sensor(0))
                Call ReadSensorValue(RValue.Sensor(1), LblV_12, RSensorType.Sensor(1))
                Call ReadSensorValue(RValue.Sensor(2), LblV_13, RSensorType.Sensor(2))
                Call ReadSensorValue_1(RValue.Sensor(3), LblV_14, RSensorType.Sensor(3))
                Call ReadSensorValue_1(RValue.Sensor(4), LblV_15, RSensorType.Sensor(4))
                Call ReadSensorValue_1(RValue.Sensor(5), LblV_16, RSensorType.Sensor(5))
                Call ReadSensorValue_1(RValue.Sensor(6), LblV_17, RSensorType.Sensor(6))
                Call ReadSensorValue_1(RValue.Sensor(7), LblV_18, RSensorType.Sensor(7))
                ' Battery 0 shows the raw value divided by 10 without formatting, so 125 shows as
                ' "12.5" and 120 as "12".
                LblV_21.Text = RValue.Battery(0) / 10
                ' Battery 1 uses 32767 and 32766 as its two placeholder markers, unlike the 32767
                ' and 65535 checked in ReadSensorValue.
                If RValue.Battery(1) = 32767 Then
                    LblV_23.Text = "+ + +"
                ElseIf RValue.Battery(1) = 32766 Then
                    LblV_23.Text = "x x x"
                Else
                    LblV_23.Text = RValue.Battery(1) / 10
                End If
                ' The deadline action text comes from a per-language table indexed by
                ' JZSJData(36). If Language matches none of the three cases, LblV_31 keeps its
                ' earlier text.
                If Language = _Language.简体中文 Then
                    LblV_31.Text = DeadlineAction_C(JZSJData(36))
                ElseIf Language = _Language.繁体中文 Then
                    LblV_31.Text = DeadlineAction_TW(JZSJData(36))
                ElseIf Language = _Language.英文 Then
                    LblV_31.Text = DeadlineAction_E(JZSJData(36))
                End If

                ' Builds a four-digit-year date from the two-digit values in JZSJData(37) to (39),
                ' each zero-padded, so a 7 formats as "07".
                LblV_32.Text = "20" & Format(JZSJData(37), "00") & "-" & Format(JZSJData(38), "00") & "-" & Format(JZSJData(39), "00")
                ' Five sensor curve settings, at ConfigList 221, 265, 309, 353 and 397 (44 apart),
                ' each colour one of three radio buttons red. ModValue 2 marks the first button, 3
                ' the second, and any other value the third.
                If BigConfig_Sensor.ConfigList(221).ModValue = 2 Then
                    RadioButton9.ForeColor = System.Drawing.Color.Red
                    RadioButton8.ForeColor = System.Drawing.Color.Black
                    RadioButton7.ForeColor = System.Drawing.Color.Black
                ElseIf BigConfig_Sensor.ConfigList(221).ModValue = 3 Then
                    RadioButton9.ForeColor = System.Drawing.Color.Black
                    RadioButton8.ForeColor = System.Drawing.Color.Red
                    RadioButton7.ForeColor = System.Drawing.Color.Black
                Else
                    RadioButton9.ForeColor = System.Drawing.Color.Black
                    RadioButton8.ForeColor = System.Drawing.Color.Black
                    RadioButton7.ForeColor = System.Drawing.Color.Red
                End If

                If BigConfig_Sensor.ConfigList(265).ModValue = 2 Then
                    RadioButton15.ForeColor = System.Drawing.Color.Red
                    RadioButton14.ForeColor = System.Drawing.Color.Black
                    RadioButton10.ForeColor = System.Drawing.Color.Black
                ElseIf BigConfig_Sensor.ConfigList(265).ModValue = 3 Then
                    RadioButton15.ForeColor = System.Drawing.Color.Black
                    RadioButton14.ForeColor = System.Drawing.Color.Red
                    RadioButton10.ForeColor = System.Drawing.Color.Black
                Else
                    RadioButton15.ForeColor = System.Drawing.Color.Black
                    RadioButton14.ForeColor = System.Drawing.Color.Black
                    RadioButton10.ForeColor = System.Drawing.Color.Red
                End If

                If BigConfig_Sensor.ConfigList(309).ModValue = 2 Then
                    RadioButton12.ForeColor = System.Drawing.Color.Red
                    RadioButton13.ForeColor = System.Drawing.Color.Black
                    RadioButton11.ForeColor = System.Drawing.Color.Black
                ElseIf BigConfig_Sensor.ConfigList(309).ModValue = 3 Then
                    RadioButton12.ForeColor = System.Drawing.Color.Black
                    RadioButton13.ForeColor = System.Drawing.Color.Red
                    RadioButton11.ForeColor = System.Drawing.Color.Black
                Else
                    RadioButton12.ForeColor = System.Drawing.Color.Black
                    RadioButton13.ForeColor = System.Drawing.Color.Black
                    RadioButton11.ForeColor = System.Drawing.Color.Red
                End If


                If BigConfig_Sensor.ConfigList(353).ModValue = 2 Then
                    RadioButton22.ForeColor = System.Drawing.Color.Red
                    RadioButton23.ForeColor = System.Drawing.Color.Black
                    RadioButton21.ForeColor = System.Drawing.Color.Black
                ElseIf BigConfig_Sensor.ConfigList(353).ModValue = 3 Then
                    RadioButton22.ForeColor = System.Drawing.Color.Black
                    RadioButton23.ForeColor = System.Drawing.Color.Red
                    RadioButton21.ForeColor = System.Drawing.Color.Black
                Else
                    RadioButton22.ForeColor = System.Drawing.Color.Black
                    RadioButton23.ForeColor = System.Drawing.Color.Black
                    RadioButton21.ForeColor = System.Drawing.Color.Red
                End If


                If BigConfig_Sensor.ConfigList(397).ModValue = 2 Then
                    RadioButton18.ForeColor = System.Drawing.Color.Red
                    RadioButton17.ForeColor = System.Drawing.Color.Black
                    RadioButton16.ForeColor = System.Drawing.Color.Black
                ElseIf BigConfig_Sensor.ConfigList(397).ModValue = 3 Then
                    RadioButton18.ForeColor = System.Drawing.Color.Black
                    RadioButton17.ForeColor = System.Drawing.Color.Red
                    RadioButton16.ForeColor = System.Drawing.Color.Black
                Else
                    RadioButton18.ForeColor = System.Drawing.Color.Black
                    RadioButton17.ForeColor = System.Drawing.Color.Black
                    RadioButton16.ForeColor = System.Drawing.Color.Red
                End If


                ' Unlike the deadline label above, any language other than the two Chinese ones
                ' falls back to the English table here.
                If Language = _Language.简体中文 Then
                    LblV_61.Text = Enable_C(JZSJData(48))
                ElseIf Language = _Language.繁体中文 Then
                    LblV_61.Text = Enable_TW(JZSJData(48))
                Else
                    LblV_61.Text = Enable_E(JZSJData(48))
                End If

                LblV_62.Text = JZSJData(49)

                ' Hours, minutes and seconds come from RealTimeData(53) to (55). Hours are not
                ' padded but minutes and seconds are, so 5, 7, 9 shows as "5:07:09".
                Dim str As String
                str = Format(RealTimeData(53), "#0")
                str = str & ":" & Format(RealTimeData(54), "00")
                str = str & ":" & Format(RealTimeData(55), "00")
                Label6.Text = str
            End If
        Catch ex As Exception

        Finally
            ' Runs even after an exception, so a failed refresh still leaves the timer running.
            ' The exception itself is dropped.
            Timer1.Enabled = True
        End Try
    End Sub


    ''' <summary>
    ''' Selects each curve radio button from the same ConfigList values used for colouring in the
    ''' tick, then calls its click handler with Nothing arguments. Setting Checked alone would not
    ''' run those handlers.
    ''' </summary>
    Sub SensorCurve()
        If BigConfig_Sensor.ConfigList(221).ModValue = 2 Then
            RadioButton9.Checked = True
            RadioButton9_Click(Nothing, Nothing)
        ElseIf BigConfig_Sensor.ConfigList(221).ModValue = 3 Then
            RadioButton8.Checked = True
            RadioButton8_Click(Nothing, Nothing)
        Else
            RadioButton7.Checked = True
            RadioButton7_Click(Nothing, Nothing)
        End If

        If BigConfig_Sensor.ConfigList(265).ModValue = 2 Then
            RadioButton15.Checked = True
            RadioButton15_Click(Nothing, Nothing)
        ElseIf BigConfig_Sensor.ConfigList(265).ModValue = 3 Then
            RadioButton14.Checked = True
            RadioButton14_Click(Nothing, Nothing)
        Else
            RadioButton10.Checked = True
            RadioButton10_Click(Nothing, Nothing)
        End If

        If BigConfig_Sensor.ConfigList(309).ModValue = 2 Then
            RadioButton12.Checked = True
            RadioButton12_Click(Nothing, Nothing)
        ElseIf BigConfig_Sensor.ConfigList(309).ModValue = 3 Then
            RadioButton13.Checked = True
            RadioButton13_Click(Nothing, Nothing)
        Else
            RadioButton11.Checked = True
            RadioButton11_Click(Nothing, Nothing)
        End If

        If BigConfig_Sensor.ConfigList(353).ModValue = 2 Then
            RadioButton22.Checked = True
            RadioButton22_Click(Nothing, Nothing)
        ElseIf BigConfig_Sensor.ConfigList(353).ModValue = 3 Then
            RadioButton23.Checked = True
            RadioButton23_Click(Nothing, Nothing)
        Else
            RadioButton21.Checked = True
            RadioButton21_Click(Nothing, Nothing)
        End If

        If BigConfig_Sensor.ConfigList(397).ModValue = 2 Then
            RadioButton18.Checked = True
            RadioButton18_Click(Nothing, Nothing)
        ElseIf BigConfig_Sensor.ConfigList(397).ModValue = 3 Then
            RadioButton17.Checked = True
            RadioButton17_Click(Nothing, Nothing)
        Else
            RadioButton16.Checked = True
            RadioButton16_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Shows a raw sensor value in Lbl. 32767 becomes "+ + +", 65535 becomes "x x x", and any other
    ''' value is divided by 10 with one decimal, so 235 shows as "23.5". SType does not change the
    ''' result.
    ''' </summary>
    Private Sub ReadSensorValue(ByVal SValue As UInt16, ByVal Lbl As System.Windows.Forms.Label, ByVal SType As UInt16)
        If SValue = 32767 Then
            Lbl.Text = "+ + +"
        ElseIf SValue = 65535 Then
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
    ''' Same markers as ReadSensorValue. For a nonzero SType the scale depends on RealTimeData(66).
    ''' </summary>
    Private Sub ReadSensorValue_1(ByVal SValue As UInt16, ByVal Lbl As System.Windows.Forms.Label, ByVal SType As UInt16)
        If SValue = 32767 Then
            Lbl.Text = "+ + +"
        ElseIf SValue = 65535 Then
            Lbl.Text = "x x x"
        Else
            If SType = 0 Then
                Lbl.Text = Format(SValue / 10, "#0.0")
            Else
                ' When RealTimeData(66) is 20 or more, the value is divided by 100 with two
                ' decimals, so 235 shows as "2.35" instead of "23.5".
                If RealTimeData(66) >= 20 Then
                    Lbl.Text = Format(SValue / 100, "#0.00")
                Else
                    Lbl.Text = Format(SValue / 10, "#0.0")
                End If

            End If

        End If
    End Sub
    ''' <summary>
    ''' Computes a new calibration value from the operator's entered value into
    ''' JZDataBuf(JZDataBufnum) for sensor num. It then sets ComCmd.WriteJZData only if the result
    ''' passes the range check. Every early exit leaves WriteJZData unchanged.
    ''' </summary>
    Private Sub ButtonNum_adjust(ByVal NumericUpDownValue As Double, ByVal num As Byte, Optional ByVal JZDataBufnum As Byte = 0)
        ' For types 1 and 2 the result is a ratio: entered × scale × current coefficient ÷ current
        ' reading. Example: entered 12.0, scale 10, coefficient 1000 and reading 100 gives 12 × 10
        ' × 1000 / 100 = 1200.
        If RSensorType.Sensor(num) = 1 Then
            ' Sensors 3 and up use scale 100 when RealTimeData(66) is 20 or more, matching the
            ' two-decimal display in ReadSensorValue_1. Otherwise the scale is 10, matching one
            ' decimal.
            If num >= 3 Then
                If RealTimeData(66) >= 20 Then
                    JZDataBuf(JZDataBufnum) = NumericUpDownValue * 100 * RXishu.Sensor(num) / RValue.Sensor(num)
                Else
                    JZDataBuf(JZDataBufnum) = NumericUpDownValue * 10 * RXishu.Sensor(num) / RValue.Sensor(num)
                End If

            Else
                JZDataBuf(JZDataBufnum) = NumericUpDownValue * 10 * RXishu.Sensor(num) / RValue.Sensor(num)
            End If
            ' Results outside 700 to 1300 are rejected with a message box. The example's 1200
            ' passes, while a reading of 80 would give 1500 and be refused.
            If JZDataBuf(JZDataBufnum) < 700 Or JZDataBuf(JZDataBufnum) > 1300 Then
                MsgBox(Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_ACC7201_MITARO.info_Text.提示))
                Exit Sub
            End If

            ' The code written is 10 plus CompanyJZAddr plus the sensor index for type 1, 20 plus
            ' it for type 2, and 0 plus it for other types. These bases mirror the JZSJData
            ' offsets used in Timer1_Tick.
            ComCmd.WriteJZData = 10 + Mod_Enum_ACC7201_MITARO.CompanyJZAddr + num
        ElseIf RSensorType.Sensor(num) = 2 Then
            If num >= 3 Then
                If RealTimeData(66) >= 20 Then
                    JZDataBuf(JZDataBufnum) = NumericUpDownValue * 100 * RXishu.Sensor(num) / RValue.Sensor(num)
                Else
                    JZDataBuf(JZDataBufnum) = NumericUpDownValue * 10 * RXishu.Sensor(num) / RValue.Sensor(num)
                End If

            Else
                JZDataBuf(JZDataBufnum) = NumericUpDownValue * 10 * RXishu.Sensor(num) / RValue.Sensor(num)
            End If
            If JZDataBuf(JZDataBufnum) < 700 Or JZDataBuf(JZDataBufnum) > 1300 Then
                MsgBox(Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_ACC7201_MITARO.info_Text.提示))
                Exit Sub
            End If

            ComCmd.WriteJZData = 20 + Mod_Enum_ACC7201_MITARO.CompanyJZAddr + num
        Else
            ' Other types use an offset instead: entered × 10 minus reading plus current offset,
            ' with the terms taken through Cint16. Example: entered 25.3, reading 250 and offset 5
            ' gives 253 − 250 + 5 = 8.
            JZDataBuf(JZDataBufnum) = Cuint16(Cint16(CUShort(NumericUpDownValue * 10)) - Cint16(RValue.Sensor(num)) + Cint16(RXishu.Sensor(num)))
            ' Offsets beyond ±200 are rejected. So one step can shift the stored offset by at most
            ' about 20.0 in display units.
            If (Cint16(JZDataBuf(JZDataBufnum)) > 200) Or (Cint16(JZDataBuf(JZDataBufnum)) < -200) Then
                MsgBox(Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_ACC7201_MITARO.info_Text.提示))
                Exit Sub
            End If

            ComCmd.WriteJZData = 0 + Mod_Enum_ACC7201_MITARO.CompanyJZAddr + num
        End If


    End Sub
End Class
