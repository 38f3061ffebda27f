' Builds a 30-slot calibration buffer, JZDataBuf, from eight operator-entered target values and
' the live sensor readings, then stores Mod_Enum_ACC7201_MITARO.CompanyJZAddr in
' ComCmd.WriteJZData. Every slot starts at 65535, and each channel fills at most one slot, chosen
' by its sensor type: slot i holds an additive offset, while slots 10+i and 20+i hold a scaled
' ratio. A value outside its accepted window is set back to 65535 and flagged on its NumericUpDown
' through ErrorProvider1. While WriteJZData is nonzero the handler refuses to rebuild the buffer,
' and an exception resets that field to 0, abandoning the batch.
Option Strict Off
Option Explicit On
Imports NorleNix.Common

Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form
#Region "值校准对木版版本"
    ''' <summary>
    ''' Runs when the write-all button is clicked. Channels 0 to 7 map in order to NumericUpDown11
    ''' through NumericUpDown18, and each channel is handled independently, so one rejected channel
    ''' does not stop the others.
    ''' </summary>
    Private Sub Btn_All_1_Click(sender As System.Object, e As System.EventArgs) Handles Btn_All_1.Click
        ' A nonzero WriteJZData means a previous batch is still flagged, so the buffer is left
        ' untouched rather than rebuilt under it. Only the final assignment and the Catch change
        ' that field here.
        If ComCmd.WriteJZData Then Exit Sub
        ' ReDim without Preserve discards the earlier contents. An upper bound of 29 gives 30
        ' slots in three blocks of ten, indexed by channel: 0-9 for offsets, and 10-19 and 20-29
        ' for ratios. Only channels 0-7 are filled, so slots 8, 9, 18, 19, 28 and 29 always stay
        ' at 65535.
        ReDim JZDataBuf(29)
        Try
            Dim i As Byte
            ' 65535 marks a slot with no new value. Each channel overwrites at most one of its
            ' three slots, so its other two slots keep this marker.
            For i = 0 To 29
                JZDataBuf(i) = 65535
            Next
            ' Icons from the previous click are cleared first, so only this run's rejected
            ' channels show an error.
            ErrorProvider1.Clear()
            '电压校准
            i = 0
            ' A zero reading is reported with the same error text and no slot is written for the
            ' channel. This check also keeps the ratio branches below from dividing by zero.
            If RValue.Sensor(i) = 0 Then
                ErrorProvider1.SetIconAlignment(NumericUpDown11, ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown11, Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入))
            Else
                ' Sensor type 1 selects the ratio stored in slot 10+i, and type 2 the same ratio
                ' stored in slot 20+i. Any other type value falls through to the additive offset
                ' in slot i.
                If RSensorType.Sensor(i) = 1 Then
                    ' The target is scaled by 10 before the ratio is taken. For example, target
                    ' 220.0, RXishu 1000 and RValue 2200 give 220*10*1000/2200 = 1000.
                    JZDataBuf(10 + i) = NumericUpDown11.Value * 10 * RXishu.Sensor(i) / RValue.Sensor(i)
                    ' Ratios below 700 or above 1300 are rejected. With the example above, a
                    ' reading of 1600 instead of 2200 gives 1375 and is rejected.
                    If JZDataBuf(10 + i) < 700 Or JZDataBuf(10 + i) > 1300 Then
                        JZDataBuf(10 + i) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown11, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown11, Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入))
                    End If

                ElseIf RSensorType.Sensor(i) = 2 Then
                    ' Uses the same ratio formula and the same 700 to 1300 window as type 1; the
                    ' result is only stored ten slots higher.
                    JZDataBuf(20 + i) = NumericUpDown11.Value * 10 * RXishu.Sensor(i) / RValue.Sensor(i)
                    If JZDataBuf(20 + i) < 700 Or JZDataBuf(20 + i) > 1300 Then
                        JZDataBuf(20 + i) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown11, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown11, Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入))
                    End If
                Else
                    ' The offset is target*10 - reading + RXishu, combined as signed 16-bit values
                    ' and stored back through Cuint16. For example, target 220.0, reading 2195 and
                    ' RXishu 3 give 2200 - 2195 + 3 = 8. Convert.ToUInt16 throws for a negative
                    ' target or one above 6553.5 after scaling, which jumps to the Catch and drops
                    ' the whole batch.
                    JZDataBuf(i) = Cuint16(Cint16(Convert.ToUInt16(NumericUpDown11.Value * 10)) - Cint16(RValue.Sensor(i)) + Cint16(RXishu.Sensor(i)))
                    ' The offset is tested as a signed value, so readings above the target give
                    ' negative offsets that are still accepted down to -200. Anything beyond ±200
                    ' is rejected.
                    If (Cint16(JZDataBuf(i)) > 200 Or Cint16(JZDataBuf(i)) < -200) Then
                        JZDataBuf(i) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown11, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown11, Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入))
                    End If
                End If
            End If

                ' Channel 1 repeats channel 0 exactly, using NumericUpDown12; only the control and
                ' the index differ.
                i = 1
                If RValue.Sensor(i) = 0 Then
                    ErrorProvider1.SetIconAlignment(NumericUpDown12, ErrorIconAlignment.MiddleLeft)
                    ErrorProvider1.SetError(NumericUpDown12, Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入))
                Else
                    If RSensorType.Sensor(i) = 1 Then
                        JZDataBuf(10 + i) = NumericUpDown12.Value * 10 * RXishu.Sensor(i) / RValue.Sensor(i)
                        If JZDataBuf(10 + i) < 700 Or JZDataBuf(10 + i) > 1300 Then
                            JZDataBuf(10 + i) = 65535
                            ErrorProvider1.SetIconAlignment(NumericUpDown12, ErrorIconAlignment.MiddleLeft)
                            ErrorProvider1.SetError(NumericUpDown12, Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入))
                        End If

                    ElseIf RSensorType.Sensor(i) = 2 Then
                        JZDataBuf(20 + i) = NumericUpDown12.Value * 10 * RXishu.Sensor(i) / RValue.Sensor(i)
                        If JZDataBuf(20 + i) < 700 Or JZDataBuf(20 + i) > 1300 Then
                            JZDataBuf(20 + i) = 65535
                            ErrorProvider1.SetIconAlignment(NumericUpDown12, ErrorIconAlignment.MiddleLeft)
                            ErrorProvider1.SetError(NumericUpDown12, Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入))
                        End If
                    Else
                        JZDataBuf(i) = Cuint16(Cint16(Convert.ToUInt16(NumericUpDown12.Value * 10)) - Cint16(RValue.Sensor(i)) + Cint16(RXishu.Sensor(i)))
                        If (Cint16(JZDataBuf(i)) > 200 Or Cint16(JZDataBuf(i)) < -200) Then
                            JZDataBuf(i) = 65535
                            ErrorProvider1.SetIconAlignment(NumericUpDown12, ErrorIconAlignment.MiddleLeft)
                            ErrorProvider1.SetError(NumericUpDown12, Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入))
                        End If
                    End If
                End If

            ' Channel 2 (NumericUpDown13) follows the same pattern as channels 0 and 1. From
            ' channel 3 onward, the ratio branches change their scale.
            i = 2
            If RValue.Sensor(i) = 0 Then
                ErrorProvider1.SetIconAlignment(NumericUpDown13, ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown13, Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入))
            Else
                If RSensorType.Sensor(i) = 1 Then
                    JZDataBuf(10 + i) = NumericUpDown13.Value * 10 * RXishu.Sensor(i) / RValue.Sensor(i)
                    If JZDataBuf(10 + i) < 700 Or JZDataBuf(10 + i) > 1300 Then
                        JZDataBuf(10 + i) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown13, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown13, Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入))
                    End If

                ElseIf RSensorType.Sensor(i) = 2 Then
                    JZDataBuf(20 + i) = NumericUpDown13.Value * 10 * RXishu.Sensor(i) / RValue.Sensor(i)
                    If JZDataBuf(20 + i) < 700 Or JZDataBuf(20 + i) > 1300 Then
                        JZDataBuf(20 + i) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown13, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown13, Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入))
                    End If
                Else
                    JZDataBuf(i) = Cuint16(Cint16(Convert.ToUInt16(NumericUpDown13.Value * 10)) - Cint16(RValue.Sensor(i)) + Cint16(RXishu.Sensor(i)))
                    If (Cint16(JZDataBuf(i)) > 200 Or Cint16(JZDataBuf(i)) < -200) Then
                        JZDataBuf(i) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown13, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown13, Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入))
                    End If
                End If
            End If

            ' Channels 3 to 7 differ from channels 0 to 2 only in the ratio branches, where the
            ' target's scale factor depends on RealTimeData(66). The offset branch is unchanged at
            ' x10.
            i = 3
            If RValue.Sensor(i) = 0 Then
                ErrorProvider1.SetIconAlignment(NumericUpDown14, ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown14, Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入))
            Else
                If RSensorType.Sensor(i) = 1 Then
                    ' When RealTimeData(66) is 20 or more, the target is multiplied by 100 instead
                    ' of 10, so the same entry gives a ratio ten times larger. For example, target
                    ' 22.0, RXishu 1000 and RValue 2200 give 22*100*1000/2200 = 1000 here, but
                    ' only 100 under the x10 branch, which is rejected.
                    If RealTimeData(66) >= 20 Then
                        JZDataBuf(10 + i) = NumericUpDown14.Value * 100 * RXishu.Sensor(i) / RValue.Sensor(i)
                    Else
                        JZDataBuf(10 + i) = NumericUpDown14.Value * 10 * RXishu.Sensor(i) / RValue.Sensor(i)
                    End If
                    If JZDataBuf(10 + i) < 700 Or JZDataBuf(10 + i) > 1300 Then
                        JZDataBuf(10 + i) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown14, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown14, Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入))
                    End If

                ElseIf RSensorType.Sensor(i) = 2 Then
                    ' Type 2 applies the same RealTimeData(66) switch as type 1 before the shared
                    ' 700 to 1300 test.
                    If RealTimeData(66) >= 20 Then
                        JZDataBuf(20 + i) = NumericUpDown14.Value * 100 * RXishu.Sensor(i) / RValue.Sensor(i)
                    Else
                        JZDataBuf(20 + i) = NumericUpDown14.Value * 10 * RXishu.Sensor(i) / RValue.Sensor(i)
                    End If
                    If JZDataBuf(20 + i) < 700 Or JZDataBuf(20 + i) > 1300 Then
                        JZDataBuf(20 + i) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown14, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown14, Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入))
                    End If
                Else
                    ' The offset branch keeps the x10 scale regardless of RealTimeData(66), so its
                    ' ±200 window means the same thing on all eight channels.
                    JZDataBuf(i) = Cuint16(Cint16(Convert.ToUInt16(NumericUpDown14.Value * 10)) - Cint16(RValue.Sensor(i)) + Cint16(RXishu.Sensor(i)))
                    If (Cint16(JZDataBuf(i)) > 200 Or Cint16(JZDataBuf(i)) < -200) Then
                        JZDataBuf(i) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown14, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown14, Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入))
                    End If
                End If
            End If

            ' Channel 4 (NumericUpDown15) repeats channel 3, including the RealTimeData(66) scale
            ' switch.
            i = 4
            If RValue.Sensor(i) = 0 Then
                ErrorProvider1.SetIconAlignment(NumericUpDown15, ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown15, Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入))
            Else
                If RSensorType.Sensor(i) = 1 Then
                    If RealTimeData(66) >= 20 Then
                        JZDataBuf(10 + i) = NumericUpDown15.Value * 100 * RXishu.Sensor(i) / RValue.Sensor(i)
                    Else
                        JZDataBuf(10 + i) = NumericUpDown15.Value * 10 * RXishu.Sensor(i) / RValue.Sensor(i)
                    End If
                    If JZDataBuf(10 + i) < 700 Or JZDataBuf(10 + i) > 1300 Then
                        JZDataBuf(10 + i) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown15, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown15, Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入))
                    End If

                ElseIf RSensorType.Sensor(i) = 2 Then
                    If RealTimeData(66) >= 20 Then
                        JZDataBuf(20 + i) = NumericUpDown15.Value * 100 * RXishu.Sensor(i) / RValue.Sensor(i)
                    Else
                        JZDataBuf(20 + i) = NumericUpDown15.Value * 10 * RXishu.Sensor(i) / RValue.Sensor(i)
                    End If
                    If JZDataBuf(20 + i) < 700 Or JZDataBuf(20 + i) > 1300 Then
                        JZDataBuf(20 + i) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown15, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown15, Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入))
                    End If
                Else
                    JZDataBuf(i) = Cuint16(Cint16(Convert.ToUInt16(NumericUpDown15.Value * 10)) - Cint16(RValue.Sensor(i)) + Cint16(RXishu.Sensor(i)))
                    If (Cint16(JZDataBuf(i)) > 200 Or Cint16(JZDataBuf(i)) < -200) Then
                        JZDataBuf(i) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown15, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown15, Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入))
                    End If
                End If
            End If

            ' Channel 5 (NumericUpDown16) is handled the same way as channel 3.
            i = 5
            If RValue.Sensor(i) = 0 Then
                ErrorProvider1.SetIconAlignment(NumericUpDown16, ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown16, Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入))
            Else
                If RSensorType.Sensor(i) = 1 Then
                    If RealTimeData(66) >= 20 Then
                        JZDataBuf(10 + i) = NumericUpDown16.Value * 100 * RXishu.Sensor(i) / RValue.Sensor(i)
                    Else
                        JZDataBuf(10 + i) = NumericUpDown16.Value * 10 * RXishu.Sensor(i) / RValue.Sensor(i)
                    End If
                    If JZDataBuf(10 + i) < 700 Or JZDataBuf(10 + i) > 1300 Then
                        JZDataBuf(10 + i) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown16, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown16, Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入))
                    End If

                ElseIf RSensorType.Sensor(i) = 2 Then
                    If RealTimeData(66) >= 20 Then
                        JZDataBuf(20 + i) = NumericUpDown16.Value * 100 * RXishu.Sensor(i) / RValue.Sensor(i)
                    Else
                        JZDataBuf(20 + i) = NumericUpDown16.Value * 10 * RXishu.Sensor(i) / RValue.Sensor(i)
                    End If
                    If JZDataBuf(20 + i) < 700 Or JZDataBuf(20 + i) > 1300 Then
                        JZDataBuf(20 + i) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown16, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown16, Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入))
                    End If
                Else
                    JZDataBuf(i) = Cuint16(Cint16(Convert.ToUInt16(NumericUpDown16.Value * 10)) - Cint16(RValue.Sensor(i)) + Cint16(RXishu.Sensor(i)))
                    If (Cint16(JZDataBuf(i)) > 200 Or Cint16(JZDataBuf(i)) < -200) Then
                        JZDataBuf(i) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown16, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown16, Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入))
                    End If
                End If
            End If

            ' Channel 6 (NumericUpDown17) is handled the same way as channel 3.
            i = 6
            If RValue.Sensor(i) = 0 Then
                ErrorProvider1.SetIconAlignment(NumericUpDown17, ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown17, Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入))
            Else
                If RSensorType.Sensor(i) = 1 Then
                    If RealTimeData(66) >= 20 Then
                        JZDataBuf(10 + i) = NumericUpDown17.Value * 100 * RXishu.Sensor(i) / RValue.Sensor(i)
                    Else
                        JZDataBuf(10 + i) = NumericUpDown17.Value * 10 * RXishu.Sensor(i) / RValue.Sensor(i)
                    End If
                    If JZDataBuf(10 + i) < 700 Or JZDataBuf(10 + i) > 1300 Then
                        JZDataBuf(10 + i) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown17, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown17, Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入))
                    End If

                ElseIf RSensorType.Sensor(i) = 2 Then
                    If RealTimeData(66) >= 20 Then
                        JZDataBuf(20 + i) = NumericUpDown17.Value * 100 * RXishu.Sensor(i) / RValue.Sensor(i)
                    Else
                        JZDataBuf(20 + i) = NumericUpDown17.Value * 10 * RXishu.Sensor(i) / RValue.Sensor(i)
                    End If
                    If JZDataBuf(20 + i) < 700 Or JZDataBuf(20 + i) > 1300 Then
                        JZDataBuf(20 + i) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown17, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown17, Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入))
                    End If
                Else
                    JZDataBuf(i) = Cuint16(Cint16(Convert.ToUInt16(NumericUpDown17.Value * 10)) - Cint16(RValue.Sensor(i)) + Cint16(RXishu.Sensor(i)))
                    If (Cint16(JZDataBuf(i)) > 200 Or Cint16(JZDataBuf(i)) < -200) Then
                        JZDataBuf(i) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown17, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown17, Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入))
                    End If
                End If
            End If

            ' Channel 7 (NumericUpDown18) is the last channel filled; nothing here fills slots 8
            ' and 9 of any block.
            i = 7
            If RValue.Sensor(i) = 0 Then
                ErrorProvider1.SetIconAlignment(NumericUpDown18, ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown18, Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入))
            Else
                If RSensorType.Sensor(i) = 1 Then
                    If RealTimeData(66) >= 20 Then
                        JZDataBuf(10 + i) = NumericUpDown18.Value * 100 * RXishu.Sensor(i) / RValue.Sensor(i)
                    Else
                        JZDataBuf(10 + i) = NumericUpDown18.Value * 10 * RXishu.Sensor(i) / RValue.Sensor(i)
                    End If
                    If JZDataBuf(10 + i) < 700 Or JZDataBuf(10 + i) > 1300 Then
                        JZDataBuf(10 + i) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown18, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown18, Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入))
                    End If

                ElseIf RSensorType.Sensor(i) = 2 Then
                    If RealTimeData(66) >= 20 Then
                        JZDataBuf(20 + i) = NumericUpDown18.Value * 100 * RXishu.Sensor(i) / RValue.Sensor(i)
                    Else
                        JZDataBuf(20 + i) = NumericUpDown18.Value * 10 * RXishu.Sensor(i) / RValue.Sensor(i)
                    End If
                    If JZDataBuf(20 + i) < 700 Or JZDataBuf(20 + i) > 1300 Then
                        JZDataBuf(20 + i) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown18, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown18, Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入))
                    End If
                Else
                    JZDataBuf(i) = Cuint16(Cint16(Convert.ToUInt16(NumericUpDown18.Value * 10)) - Cint16(RValue.Sensor(i)) + Cint16(RXishu.Sensor(i)))
                    If (Cint16(JZDataBuf(i)) > 200 Or Cint16(JZDataBuf(i)) < -200) Then
                        JZDataBuf(i) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown18, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown18, Info(ParaSet_ACC7201_MITARO.info_Text.误差太大_不能写入))
                    End If
                End If
            End If
            ' This line is reached even when some channels were rejected: their slots still hold
            ' 65535, while accepted slots carry new values. If CompanyJZAddr is nonzero, the guard
            ' at the top then refuses further clicks until the field is reset.
            ComCmd.WriteJZData = 0 + Mod_Enum_ACC7201_MITARO.CompanyJZAddr

        Catch ex As Exception
            ' Any exception, such as an overflowing conversion from an out-of-range entry, leaves
            ' the buffer partly filled. The flag is kept at 0, so the button can be used again,
            ' and no error icon or message is shown for this case.
            ComCmd.WriteJZData = 0
        End Try
    End Sub
#End Region
End Class
