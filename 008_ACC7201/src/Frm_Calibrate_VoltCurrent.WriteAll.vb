' Turns the eight readings typed into NumericUpDown11 to NumericUpDown18 into calibration words in
' the shared JZDataBuf, then sets NorleNix.Common.ComCmd.WriteJZData so the buffer is marked for
' writing. For each channel, RSensorType picks one of three formulas and one of three ten-slot
' blocks of the buffer, using that channel's RValue and RXishu entries. A channel whose RValue is
' zero, or whose result falls outside the accepted window, keeps 65535 in its slot and gets an
' error icon on its input box through ErrorProvider1. The handler does nothing while WriteJZData
' is nonzero, and it sets that field only after all eight channels are done, or back to zero if an
' exception occurs.
Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Channel i (0 to 7) reads NumericUpDown(11+i), so any channel added or moved must change the
    ''' index, the control and the error target together in its block.
    ''' </summary>
    Private Sub Btn_All_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_All_1.Click
        ' WriteJZData acts as a busy flag. While it is nonzero, the buffer is left untouched, and
        ' that stays true until something sets it back to zero.
        If NorleNix.Common.ComCmd.WriteJZData <> 0 Then Exit Sub
        ' A Byte is enough here, because i only ranges over 0 to 29 in the fill loop and 0 to 7
        ' for the channels.
        Dim i As Byte
        ' The 30 slots form three blocks of ten. Slots 0 to 9 take offset results, 10 to 19 take
        ' type 1 ratios, and 20 to 29 take type 2 ratios. Only the first eight of each block are
        ' filled below.
        ReDim JZDataBuf(29)
        Try
            For i = 0 To 29
                ' Every slot starts at 65535, so any slot not computed or rejected below is
                ' written as 65535. For each channel at most one of its three slots gets a real
                ' value.
                JZDataBuf(i) = 65535
            Next

            ' Clearing first means the icons left after this click show only the channels rejected
            ' this time.
            ErrorProvider1.Clear()

            ' Blocks for channels 0 to 2 always scale the typed value by 10. Blocks for channels 3
            ' to 7 also look at RealTimeData(66).
            i = 0
            ' A zero RValue rejects the channel in every branch, including the offset branch that
            ' does not divide, and it also keeps the ratio branches from dividing by zero.
            If RValue.Sensor(i) = 0 Then
                ErrorProvider1.SetIconAlignment(NumericUpDown11, ErrorIconAlignment.MiddleLeft) : ErrorProvider1.SetError(NumericUpDown11, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.误差太大_不能写入))
            Else
                ' Type 1 stores the ratio (typed value × 10 × RXishu / RValue) in slot i+10. Type
                ' 2 uses the same formula but slot i+20. Every other type value goes to the offset
                ' branch.
                If RSensorType.Sensor(i) = 1 Then
                    ' Example: typed 5.0, RXishu 1000, RValue 50 gives 50 × 1000 / 50 = 1000,
                    ' which is accepted. With RValue 35 the result is about 1428.6, which is
                    ' rejected.
                    JZDataBuf(i + 10) = NumericUpDown11.Value * 10 * RXishu.Sensor(i) / RValue.Sensor(i)
                    ' The accepted window is 700 to 1300 inclusive, so the new ratio may differ
                    ' from the current one by at most about thirty percent either way.
                    If JZDataBuf(i + 10) < 700 Or JZDataBuf(i + 10) > 1300 Then
                        JZDataBuf(i + 10) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown11, ErrorIconAlignment.MiddleLeft) : ErrorProvider1.SetError(NumericUpDown11, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.误差太大_不能写入))
                    End If
                ElseIf RSensorType.Sensor(i) = 2 Then
                    ' Type 2 repeats the type 1 formula and window exactly. The only difference is
                    ' that the result lands in the third block.
                    JZDataBuf(i + 20) = NumericUpDown11.Value * 10 * RXishu.Sensor(i) / RValue.Sensor(i)
                    If JZDataBuf(i + 20) < 700 Or JZDataBuf(i + 20) > 1300 Then
                        JZDataBuf(i + 20) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown11, ErrorIconAlignment.MiddleLeft) : ErrorProvider1.SetError(NumericUpDown11, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.误差太大_不能写入))
                    End If
                Else
                    ' The offset is typed value × 10 minus RValue plus RXishu, built from Cint16
                    ' parts and stored through Cuint16. Example: typed 22.0, RValue 215, RXishu 3
                    ' gives 220 − 215 + 3 = 8.
                    JZDataBuf(i) = Cuint16((Cint16(NumericUpDown11.Value * 10) - Cint16(RValue.Sensor(i))) + Cint16(RXishu.Sensor(i)))
                    ' The stored word is read back through Cint16, so the window of −200 to 200
                    ' applies to the signed offset. A result of 250 or −250 is replaced by 65535.
                    If (Cint16(JZDataBuf(i)) > 200 Or Cint16(JZDataBuf(i)) < -200) Then
                        JZDataBuf(i) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown11, ErrorIconAlignment.MiddleLeft) : ErrorProvider1.SetError(NumericUpDown11, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.误差太大_不能写入))
                    End If
                End If
            End If
            ' Channel 1 follows the same steps as channel 0, using NumericUpDown12 and slots 1, 11
            ' and 21.
            i = 1
            If RValue.Sensor(i) = 0 Then
                ErrorProvider1.SetIconAlignment(NumericUpDown12, ErrorIconAlignment.MiddleLeft) : ErrorProvider1.SetError(NumericUpDown12, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.误差太大_不能写入))
            Else
                If RSensorType.Sensor(i) = 1 Then
                    JZDataBuf(i + 10) = NumericUpDown12.Value * 10 * RXishu.Sensor(i) / RValue.Sensor(i)
                    If JZDataBuf(i + 10) < 700 Or JZDataBuf(i + 10) > 1300 Then
                        JZDataBuf(i + 10) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown12, ErrorIconAlignment.MiddleLeft) : ErrorProvider1.SetError(NumericUpDown12, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.误差太大_不能写入))
                    End If
                ElseIf RSensorType.Sensor(i) = 2 Then
                    JZDataBuf(i + 20) = NumericUpDown12.Value * 10 * RXishu.Sensor(i) / RValue.Sensor(i)
                    If JZDataBuf(i + 20) < 700 Or JZDataBuf(i + 20) > 1300 Then
                        JZDataBuf(i + 20) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown12, ErrorIconAlignment.MiddleLeft) : ErrorProvider1.SetError(NumericUpDown12, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.误差太大_不能写入))
                    End If
                Else
                    JZDataBuf(i) = Cuint16((Cint16(NumericUpDown12.Value * 10) - Cint16(RValue.Sensor(i))) + Cint16(RXishu.Sensor(i)))
                    If (Cint16(JZDataBuf(i)) > 200 Or Cint16(JZDataBuf(i)) < -200) Then
                        JZDataBuf(i) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown12, ErrorIconAlignment.MiddleLeft) : ErrorProvider1.SetError(NumericUpDown12, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.误差太大_不能写入))
                    End If
                End If
            End If
            ' Channel 2 uses NumericUpDown13 and slots 2, 12 and 22. It is the last channel whose
            ' ratio scale is fixed at 10.
            i = 2
            If RValue.Sensor(i) = 0 Then
                ErrorProvider1.SetIconAlignment(NumericUpDown13, ErrorIconAlignment.MiddleLeft) : ErrorProvider1.SetError(NumericUpDown13, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.误差太大_不能写入))
            Else
                If RSensorType.Sensor(i) = 1 Then
                    JZDataBuf(i + 10) = NumericUpDown13.Value * 10 * RXishu.Sensor(i) / RValue.Sensor(i)
                    If JZDataBuf(i + 10) < 700 Or JZDataBuf(i + 10) > 1300 Then
                        JZDataBuf(i + 10) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown13, ErrorIconAlignment.MiddleLeft) : ErrorProvider1.SetError(NumericUpDown13, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.误差太大_不能写入))
                    End If
                ElseIf RSensorType.Sensor(i) = 2 Then
                    JZDataBuf(i + 20) = NumericUpDown13.Value * 10 * RXishu.Sensor(i) / RValue.Sensor(i)
                    If JZDataBuf(i + 20) < 700 Or JZDataBuf(i + 20) > 1300 Then
                        JZDataBuf(i + 20) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown13, ErrorIconAlignment.MiddleLeft) : ErrorProvider1.SetError(NumericUpDown13, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.误差太大_不能写入))
                    End If
                Else
                    JZDataBuf(i) = Cuint16((Cint16(NumericUpDown13.Value * 10) - Cint16(RValue.Sensor(i))) + Cint16(RXishu.Sensor(i)))
                    If (Cint16(JZDataBuf(i)) > 200 Or Cint16(JZDataBuf(i)) < -200) Then
                        JZDataBuf(i) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown13, ErrorIconAlignment.MiddleLeft) : ErrorProvider1.SetError(NumericUpDown13, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.误差太大_不能写入))
                    End If
                End If
            End If
            ' From channel 3 on, the ratio branches choose their scale from RealTimeData(66). The
            ' offset branch still always scales by 10.
            i = 3
            If RValue.Sensor(i) = 0 Then
                ErrorProvider1.SetIconAlignment(NumericUpDown14, ErrorIconAlignment.MiddleLeft) : ErrorProvider1.SetError(NumericUpDown14, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.误差太大_不能写入))
            Else
                If RSensorType.Sensor(i) = 1 Then
                    ' When RealTimeData(66) is 20 or more, the typed value is scaled by 100
                    ' instead of 10. The same typed number therefore yields a ratio ten times
                    ' larger, and the 700 to 1300 window must still hold.
                    If RealTimeData(66) >= 20 Then
                        ' Example: typed 0.5, RXishu 1000, RValue 50 gives 50 × 1000 / 50 = 1000
                        ' at scale 100. At scale 10 it would give 100 and be rejected.
                        JZDataBuf(i + 10) = NumericUpDown14.Value * 100 * RXishu.Sensor(i) / RValue.Sensor(i)
                    Else
                        JZDataBuf(i + 10) = NumericUpDown14.Value * 10 * RXishu.Sensor(i) / RValue.Sensor(i)
                    End If
                    If JZDataBuf(i + 10) < 700 Or JZDataBuf(i + 10) > 1300 Then
                        JZDataBuf(i + 10) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown14, ErrorIconAlignment.MiddleLeft) : ErrorProvider1.SetError(NumericUpDown14, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.误差太大_不能写入))
                    End If
                ElseIf RSensorType.Sensor(i) = 2 Then
                    ' The type 2 branch applies the same RealTimeData(66) test as type 1 and
                    ' differs only in the target slot, i+20.
                    If RealTimeData(66) >= 20 Then
                        JZDataBuf(i + 20) = NumericUpDown14.Value * 100 * RXishu.Sensor(i) / RValue.Sensor(i)
                    Else
                        JZDataBuf(i + 20) = NumericUpDown14.Value * 10 * RXishu.Sensor(i) / RValue.Sensor(i)
                    End If
                    If JZDataBuf(i + 20) < 700 Or JZDataBuf(i + 20) > 1300 Then
                        JZDataBuf(i + 20) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown14, ErrorIconAlignment.MiddleLeft) : ErrorProvider1.SetError(NumericUpDown14, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.误差太大_不能写入))
                    End If
                Else
                    ' The offset formula ignores RealTimeData(66), so a channel on the offset path
                    ' is computed the same way for channels 0 to 7.
                    JZDataBuf(i) = Cuint16((Cint16(NumericUpDown14.Value * 10) - Cint16(RValue.Sensor(i))) + Cint16(RXishu.Sensor(i)))
                    If (Cint16(JZDataBuf(i)) > 200 Or Cint16(JZDataBuf(i)) < -200) Then
                        JZDataBuf(i) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown14, ErrorIconAlignment.MiddleLeft) : ErrorProvider1.SetError(NumericUpDown14, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.误差太大_不能写入))
                    End If
                End If
            End If
            ' Channel 4 uses NumericUpDown15 and slots 4, 14 and 24, with the scale chosen by
            ' RealTimeData(66).
            i = 4
            If RValue.Sensor(i) = 0 Then
                ErrorProvider1.SetIconAlignment(NumericUpDown15, ErrorIconAlignment.MiddleLeft) : ErrorProvider1.SetError(NumericUpDown15, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.误差太大_不能写入))
            Else
                If RSensorType.Sensor(i) = 1 Then
                    If RealTimeData(66) >= 20 Then
                        JZDataBuf(i + 10) = NumericUpDown15.Value * 100 * RXishu.Sensor(i) / RValue.Sensor(i)
                    Else
                        JZDataBuf(i + 10) = NumericUpDown15.Value * 10 * RXishu.Sensor(i) / RValue.Sensor(i)
                    End If
                    If JZDataBuf(i + 10) < 700 Or JZDataBuf(i + 10) > 1300 Then
                        JZDataBuf(i + 10) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown15, ErrorIconAlignment.MiddleLeft) : ErrorProvider1.SetError(NumericUpDown15, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.误差太大_不能写入))
                    End If
                ElseIf RSensorType.Sensor(i) = 2 Then
                    If RealTimeData(66) >= 20 Then
                        JZDataBuf(i + 20) = NumericUpDown15.Value * 100 * RXishu.Sensor(i) / RValue.Sensor(i)
                    Else
                        JZDataBuf(i + 20) = NumericUpDown15.Value * 10 * RXishu.Sensor(i) / RValue.Sensor(i)
                    End If
                    If JZDataBuf(i + 20) < 700 Or JZDataBuf(i + 20) > 1300 Then
                        JZDataBuf(i + 20) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown15, ErrorIconAlignment.MiddleLeft) : ErrorProvider1.SetError(NumericUpDown15, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.误差太大_不能写入))
                    End If
                Else
                    JZDataBuf(i) = Cuint16((Cint16(NumericUpDown15.Value * 10) - Cint16(RValue.Sensor(i))) + Cint16(RXishu.Sensor(i)))
                    If (Cint16(JZDataBuf(i)) > 200 Or Cint16(JZDataBuf(i)) < -200) Then
                        JZDataBuf(i) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown15, ErrorIconAlignment.MiddleLeft) : ErrorProvider1.SetError(NumericUpDown15, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.误差太大_不能写入))
                    End If
                End If
            End If
            ' Channel 5 uses NumericUpDown16 and slots 5, 15 and 25, following the same steps as
            ' channel 4.
            i = 5
            If RValue.Sensor(i) = 0 Then
                ErrorProvider1.SetIconAlignment(NumericUpDown16, ErrorIconAlignment.MiddleLeft) : ErrorProvider1.SetError(NumericUpDown16, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.误差太大_不能写入))
            Else
                If RSensorType.Sensor(i) = 1 Then
                    If RealTimeData(66) >= 20 Then
                        JZDataBuf(i + 10) = NumericUpDown16.Value * 100 * RXishu.Sensor(i) / RValue.Sensor(i)
                    Else
                        JZDataBuf(i + 10) = NumericUpDown16.Value * 10 * RXishu.Sensor(i) / RValue.Sensor(i)
                    End If
                    If JZDataBuf(i + 10) < 700 Or JZDataBuf(i + 10) > 1300 Then
                        JZDataBuf(i + 10) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown16, ErrorIconAlignment.MiddleLeft) : ErrorProvider1.SetError(NumericUpDown16, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.误差太大_不能写入))
                    End If
                ElseIf RSensorType.Sensor(i) = 2 Then
                    If RealTimeData(66) >= 20 Then
                        JZDataBuf(i + 20) = NumericUpDown16.Value * 100 * RXishu.Sensor(i) / RValue.Sensor(i)
                    Else
                        JZDataBuf(i + 20) = NumericUpDown16.Value * 10 * RXishu.Sensor(i) / RValue.Sensor(i)
                    End If
                    If JZDataBuf(i + 20) < 700 Or JZDataBuf(i + 20) > 1300 Then
                        JZDataBuf(i + 20) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown16, ErrorIconAlignment.MiddleLeft) : ErrorProvider1.SetError(NumericUpDown16, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.误差太大_不能写入))
                    End If
                Else
                    JZDataBuf(i) = Cuint16((Cint16(NumericUpDown16.Value * 10) - Cint16(RValue.Sensor(i))) + Cint16(RXishu.Sensor(i)))
                    If (Cint16(JZDataBuf(i)) > 200 Or Cint16(JZDataBuf(i)) < -200) Then
                        JZDataBuf(i) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown16, ErrorIconAlignment.MiddleLeft) : ErrorProvider1.SetError(NumericUpDown16, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.误差太大_不能写入))
                    End If
                End If
            End If
            ' Channel 6 uses NumericUpDown17 and slots 6, 16 and 26, following the same steps as
            ' channel 4.
            i = 6
            If RValue.Sensor(i) = 0 Then
                ErrorProvider1.SetIconAlignment(NumericUpDown17, ErrorIconAlignment.MiddleLeft) : ErrorProvider1.SetError(NumericUpDown17, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.误差太大_不能写入))
            Else
                If RSensorType.Sensor(i) = 1 Then
                    If RealTimeData(66) >= 20 Then
                        JZDataBuf(i + 10) = NumericUpDown17.Value * 100 * RXishu.Sensor(i) / RValue.Sensor(i)
                    Else
                        JZDataBuf(i + 10) = NumericUpDown17.Value * 10 * RXishu.Sensor(i) / RValue.Sensor(i)
                    End If
                    If JZDataBuf(i + 10) < 700 Or JZDataBuf(i + 10) > 1300 Then
                        JZDataBuf(i + 10) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown17, ErrorIconAlignment.MiddleLeft) : ErrorProvider1.SetError(NumericUpDown17, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.误差太大_不能写入))
                    End If
                ElseIf RSensorType.Sensor(i) = 2 Then
                    If RealTimeData(66) >= 20 Then
                        JZDataBuf(i + 20) = NumericUpDown17.Value * 100 * RXishu.Sensor(i) / RValue.Sensor(i)
                    Else
                        JZDataBuf(i + 20) = NumericUpDown17.Value * 10 * RXishu.Sensor(i) / RValue.Sensor(i)
                    End If
                    If JZDataBuf(i + 20) < 700 Or JZDataBuf(i + 20) > 1300 Then
                        JZDataBuf(i + 20) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown17, ErrorIconAlignment.MiddleLeft) : ErrorProvider1.SetError(NumericUpDown17, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.误差太大_不能写入))
                    End If
                Else
                    JZDataBuf(i) = Cuint16((Cint16(NumericUpDown17.Value * 10) - Cint16(RValue.Sensor(i))) + Cint16(RXishu.Sensor(i)))
                    If (Cint16(JZDataBuf(i)) > 200 Or Cint16(JZDataBuf(i)) < -200) Then
                        JZDataBuf(i) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown17, ErrorIconAlignment.MiddleLeft) : ErrorProvider1.SetError(NumericUpDown17, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.误差太大_不能写入))
                    End If
                End If
            End If
            ' Channel 7 uses NumericUpDown18 and slots 7, 17 and 27. After it, slots 8, 9, 18, 19,
            ' 28 and 29 keep 65535.
            i = 7
            If RValue.Sensor(i) = 0 Then
                ErrorProvider1.SetIconAlignment(NumericUpDown18, ErrorIconAlignment.MiddleLeft) : ErrorProvider1.SetError(NumericUpDown18, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.误差太大_不能写入))
            Else
                If RSensorType.Sensor(i) = 1 Then
                    If RealTimeData(66) >= 20 Then
                        JZDataBuf(i + 10) = NumericUpDown18.Value * 100 * RXishu.Sensor(i) / RValue.Sensor(i)
                    Else
                        JZDataBuf(i + 10) = NumericUpDown18.Value * 10 * RXishu.Sensor(i) / RValue.Sensor(i)
                    End If
                    If JZDataBuf(i + 10) < 700 Or JZDataBuf(i + 10) > 1300 Then
                        JZDataBuf(i + 10) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown18, ErrorIconAlignment.MiddleLeft) : ErrorProvider1.SetError(NumericUpDown18, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.误差太大_不能写入))
                    End If
                ElseIf RSensorType.Sensor(i) = 2 Then
                    If RealTimeData(66) >= 20 Then
                        JZDataBuf(i + 20) = NumericUpDown18.Value * 100 * RXishu.Sensor(i) / RValue.Sensor(i)
                    Else
                        JZDataBuf(i + 20) = NumericUpDown18.Value * 10 * RXishu.Sensor(i) / RValue.Sensor(i)
                    End If
                    If JZDataBuf(i + 20) < 700 Or JZDataBuf(i + 20) > 1300 Then
                        JZDataBuf(i + 20) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown18, ErrorIconAlignment.MiddleLeft) : ErrorProvider1.SetError(NumericUpDown18, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.误差太大_不能写入))
                    End If
                Else
                    JZDataBuf(i) = Cuint16((Cint16(NumericUpDown18.Value * 10) - Cint16(RValue.Sensor(i))) + Cint16(RXishu.Sensor(i)))
                    If (Cint16(JZDataBuf(i)) > 200 Or Cint16(JZDataBuf(i)) < -200) Then
                        JZDataBuf(i) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown18, ErrorIconAlignment.MiddleLeft) : ErrorProvider1.SetError(NumericUpDown18, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.误差太大_不能写入))
                    End If
                End If
            End If

            ' This line runs whether or not some channels were rejected, so rejected channels go
            ' out as 65535 alongside the accepted ones. The value stored is CompanyJZAddr, and
            ' while it is nonzero the check at the top stops further clicks.
            NorleNix.Common.ComCmd.WriteJZData = 0 + CompanyJZAddr
        Catch ex As Exception
            ' Any exception, such as an overflow in a conversion or an index outside a sensor
            ' array, leaves WriteJZData at zero so the partly filled buffer is not marked for
            ' writing. Error icons already set stay visible.
            NorleNix.Common.ComCmd.WriteJZData = 0
        End Try

    End Sub

End Class
