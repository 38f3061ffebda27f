' Calibration form that shows live readings for six sensors and two battery-voltage channels,
' takes a target reading for each from the operator, and turns it into a new coefficient or
' offset. It hands that value to the comms layer through the shared JZDataBuf and
' ComCmd.WriteJZData. Timer1_Tick drives the form: it re-reads each sensor's configured type,
' takes the matching coefficient from JZSJData into RXishu and the raw reading from RealTimeData
' into RValue, and refreshes the labels and button states. The write buttons stay disabled until a
' tick without comms errors enables them, so the handlers always read values a tick has filled in.
' The write handlers (all but Button1) do nothing while an earlier write is still pending. Each
' write address is an offset plus CompanyJZAddr or Addr_Config_Sensor, and the offset mirrors the
' JZSJData or ConfigList index the value is read back from.
Imports NorleNix.Common

Public Class Frm_Calibrate_VoltCurrent


    ''' <summary>
    ''' Clears both polling flags so JZSJData and monitor data are no longer fetched for this form;
    ''' Load and each tick set them again.
    ''' </summary>
    Private Sub Frm_Calibrate_VoltCurrent_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ComCmd.ReadJZData = False
        ComCmd.ReadMonitorData = False
    End Sub

    ''' <summary>
    ''' Sets ReadJZData so JZSJData starts being fetched. It then sizes both type arrays to six
    ''' entries (indices 0–5) before the *SensorInitValue calls index them; without the ReDim those
    ''' arrays would still be Nothing.
    ''' </summary>
    Private Sub Frm_Calibrate_VoltCurrent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComCmd.ReadJZData = True
        ' ReadModdataCount is reset to -1 each time the form opens.
        ReadModdataCount = -1
        ReDim RSensorType.Sensor(5)
        ReDim RCurrentSensorType.Sensor(5)
        ' Cbo_31 is filled from the same DeadlineAction arrays that Timer1_Tick indexes with
        ' JZSJData(21), so a SelectedIndex written by Btn_31 lines up with the text shown later.
        Common_ACC4100.AddComboItem(Cbo_31, DeadlineAction_C, DeadlineAction_TW, DeadlineAction_E)
        Cbo_31.SelectedIndex = 0
        Linguister()
        ' InitValue starts the form in its no-data state (labels zeroed, buttons disabled) until
        ' the first tick finds no comms error.
        InitValue()
        Timer1.Enabled = True
        ' These calls set each sensor's starting type in RSensorType and a default target in its
        ' NumericUpDown. The tick later fills RCurrentSensorType from the same ConfigList entries,
        ' so the two agree at first and the tick leaves these defaults alone unless the
        ' configuration changes.
        FuelLevelSensorInitValue()
        DischargePressSensorInitValue()
        Config1SensorInitValue()
        Config2SensorInitValue()
        Config3SensorInitValue()
        Config4SensorInitValue()
    End Sub

    ''' <summary>
    ''' Puts the form in its no-data state. It is called from Load and from every tick that sees
    ''' ComData_Err or Com_Err, so the buttons come back only when a later tick finds the link
    ''' healthy.
    ''' </summary>
    Private Sub InitValue()
        Dim lbl As Label
        ' Each control in Panel2 is treated as a Label, and its text becomes "0" because the
        ' Integer 0 converts to that string.
        For Each lbl In Panel2.Controls
            lbl.Text = 0
        Next
        LblV_21.Text = 0
        LblV_23.Text = 0

        ' These are the same buttons the healthy branch of Timer1_Tick enables; a button added to
        ' one list needs adding to the other.
        Btn_11.Enabled = False : Btn_12.Enabled = False
        Btn_13.Enabled = False : Btn_14.Enabled = False
        Btn_15.Enabled = False : Btn_16.Enabled = False
        Btn_Init_1.Enabled = False : Btn_All_1.Enabled = False
        Btn_21.Enabled = False : Btn_23.Enabled = False
        Btn_Init_2.Enabled = False : Btn_All_2.Enabled = False
        Btn_31.Enabled = False : Btn_32.Enabled = False
        Button1.Enabled = False
        Button_spqyl.Enabled = False : Button_s3.Enabled = False : Button_s4.Enabled = False


    End Sub

    ''' <summary>
    ''' Polls the shared comms data once per tick. The timer is switched off on entry and back on in
    ''' Finally, so a slow pass or an exception never lets ticks pile up, and polling always
    ''' resumes.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        ' Monitor reads are paused while ComCmd.WConfig is set and resumed on the next tick after
        ' it clears.
        If ComCmd.WConfig Then
            ComCmd.ReadMonitorData = False
        Else
            ComCmd.ReadMonitorData = True
        End If
        Try
            ' On a comms or data error the form falls back to InitValue on every tick, which
            ' re-disables the buttons.
            If ComData_Err Or Com_Err Then
                InitValue()
            Else
                ' A healthy tick enables all write buttons; they stay enabled until a tick sees an
                ' error.
                Btn_11.Enabled = True : Btn_12.Enabled = True
                Btn_13.Enabled = True : Btn_14.Enabled = True
                Btn_15.Enabled = True : Btn_16.Enabled = True
                Btn_Init_1.Enabled = True : Btn_All_1.Enabled = True
                Btn_21.Enabled = True : Btn_23.Enabled = True
                Btn_Init_2.Enabled = True : Btn_All_2.Enabled = True
                Btn_31.Enabled = True : Btn_32.Enabled = True
                Button1.Enabled = True
                Button_spqyl.Enabled = True : Button_s3.Enabled = True : Button_s4.Enabled = True
                ' The arrays are rebuilt on every pass, so RXishu and RValue hold only the values
                ' picked on this tick. The button handlers use whatever the latest tick left here.
                ReDim RValue.Sensor(5)
                ReDim RValue.Battery(1)
                ReDim RXishu.Sensor(5)
                ReDim RXishu.Battery(1)

                ' RCurrentSensorType is refreshed from configuration before it is compared with
                ' RSensorType below.
                FuelLevelSensorCurrentValue()
                DischargePressSensorCurrentValue()
                Config1SensorCurrentValue()
                Config2SensorCurrentValue()
                Config3SensorCurrentValue()
                Config4SensorCurrentValue()
                ' When a sensor's configured type differs from the one last applied, the new type
                ' is adopted and the target box is reset to that type's default: 12 for type 1, 5
                ' for type 2, 300 otherwise. These are the same defaults the *SensorInitValue
                ' methods use, and the pattern repeats for sensors 1 to 5.
                If RSensorType.Sensor(0) <> RCurrentSensorType.Sensor(0) Then
                    RSensorType.Sensor(0) = RCurrentSensorType.Sensor(0)
                    If RSensorType.Sensor(0) = 1 Then
                        NumericUpDown11.Value = 12
                    ElseIf RSensorType.Sensor(0) = 2 Then
                        NumericUpDown11.Value = 5
                    Else
                        NumericUpDown11.Value = 300
                    End If

                End If

                If RSensorType.Sensor(1) <> RCurrentSensorType.Sensor(1) Then
                    RSensorType.Sensor(1) = RCurrentSensorType.Sensor(1)
                    If RSensorType.Sensor(1) = 1 Then
                        NumericUpDown12.Value = 12
                    ElseIf RSensorType.Sensor(1) = 2 Then
                        NumericUpDown12.Value = 5
                    Else
                        NumericUpDown12.Value = 300
                    End If
                End If

                If RSensorType.Sensor(2) <> RCurrentSensorType.Sensor(2) Then
                    RSensorType.Sensor(2) = RCurrentSensorType.Sensor(2)
                    If RSensorType.Sensor(2) = 1 Then
                        NumericUpDown13.Value = 12
                    ElseIf RSensorType.Sensor(2) = 2 Then
                        NumericUpDown13.Value = 5
                    Else
                        NumericUpDown13.Value = 300
                    End If
                End If

                If RSensorType.Sensor(3) <> RCurrentSensorType.Sensor(3) Then
                    RSensorType.Sensor(3) = RCurrentSensorType.Sensor(3)
                    If RSensorType.Sensor(3) = 1 Then
                        NumericUpDown14.Value = 12
                    ElseIf RSensorType.Sensor(3) = 2 Then
                        NumericUpDown14.Value = 5
                    Else
                        NumericUpDown14.Value = 300
                    End If
                End If

                If RSensorType.Sensor(4) <> RCurrentSensorType.Sensor(4) Then
                    RSensorType.Sensor(4) = RCurrentSensorType.Sensor(4)
                    If RSensorType.Sensor(4) = 1 Then
                        NumericUpDown15.Value = 12
                    ElseIf RSensorType.Sensor(4) = 2 Then
                        NumericUpDown15.Value = 5
                    Else
                        NumericUpDown15.Value = 300
                    End If
                End If

                If RSensorType.Sensor(5) <> RCurrentSensorType.Sensor(5) Then
                    RSensorType.Sensor(5) = RCurrentSensorType.Sensor(5)
                    If RSensorType.Sensor(5) = 1 Then
                        NumericUpDown16.Value = 12
                    ElseIf RSensorType.Sensor(5) = 2 Then
                        NumericUpDown16.Value = 5
                    Else
                        NumericUpDown16.Value = 300
                    End If
                End If

                ' The coefficient slot depends on type: type 1 reads JZSJData(6 + i), type 2 reads
                ' JZSJData(12 + i), and any other type reads JZSJData(i). For example, sensor 3
                ' with type 2 uses JZSJData(15). These are the offsets ButtonNum_adjust adds to
                ' CompanyJZAddr when writing.
                If RSensorType.Sensor(0) = 1 Then
                    RXishu.Sensor(0) = JZSJData(6)
                ElseIf RSensorType.Sensor(0) = 2 Then
                    RXishu.Sensor(0) = JZSJData(12)
                Else
                    RXishu.Sensor(0) = JZSJData(0)
                End If

                If RSensorType.Sensor(1) = 1 Then
                    RXishu.Sensor(1) = JZSJData(7)
                ElseIf RSensorType.Sensor(1) = 2 Then
                    RXishu.Sensor(1) = JZSJData(13)
                Else
                    RXishu.Sensor(1) = JZSJData(1)
                End If

                If RSensorType.Sensor(2) = 1 Then
                    RXishu.Sensor(2) = JZSJData(8)
                ElseIf RSensorType.Sensor(2) = 2 Then
                    RXishu.Sensor(2) = JZSJData(14)
                Else
                    RXishu.Sensor(2) = JZSJData(2)
                End If

                If RSensorType.Sensor(3) = 1 Then
                    RXishu.Sensor(3) = JZSJData(9)
                ElseIf RSensorType.Sensor(3) = 2 Then
                    RXishu.Sensor(3) = JZSJData(15)
                Else
                    RXishu.Sensor(3) = JZSJData(3)
                End If

                If RSensorType.Sensor(4) = 1 Then
                    RXishu.Sensor(4) = JZSJData(10)
                ElseIf RSensorType.Sensor(4) = 2 Then
                    RXishu.Sensor(4) = JZSJData(16)
                Else
                    RXishu.Sensor(4) = JZSJData(4)
                End If

                If RSensorType.Sensor(5) = 1 Then
                    RXishu.Sensor(5) = JZSJData(11)
                ElseIf RSensorType.Sensor(5) = 2 Then
                    RXishu.Sensor(5) = JZSJData(17)
                Else
                    RXishu.Sensor(5) = JZSJData(5)
                End If

                ' The two battery channels use JZSJData(18) and (19), which Btn_21 and Btn_23
                ' write back at offsets 18 and 19.
                RXishu.Battery(0) = JZSJData(18)
                RXishu.Battery(1) = JZSJData(19)


                ' Raw sensor readings sit at every other RealTimeData index from 13 to 23, one per
                ' sensor in order.
                RValue.Sensor(0) = RealTimeData(13)
                RValue.Sensor(1) = RealTimeData(15)
                RValue.Sensor(2) = RealTimeData(17)
                RValue.Sensor(3) = RealTimeData(19)
                RValue.Sensor(4) = RealTimeData(21)
                RValue.Sensor(5) = RealTimeData(23)
                RValue.Battery(0) = RealTimeData(3)


                RValue.Battery(1) = RealTimeData(4)

                ' Each label shows its reading scaled for the type just applied above.
                ReadSensorValue(RValue.Sensor(0), LblV_11, RSensorType.Sensor(0))
                ReadSensorValue(RValue.Sensor(1), LblV_12, RSensorType.Sensor(1))
                ReadSensorValue(RValue.Sensor(2), LblV_13, RSensorType.Sensor(2))
                ReadSensorValue(RValue.Sensor(3), LblV_14, RSensorType.Sensor(3))
                ReadSensorValue(RValue.Sensor(4), LblV_15, RSensorType.Sensor(4))
                ReadSensorValue(RValue.Sensor(5), LblV_16, RSensorType.Sensor(5))

                ' Battery(0) is shown in tenths; for example, 245 displays as 24.5.
                LblV_21.Text = (RValue.Battery(0) / 10)
                ' Two reserved readings of Battery(1) are shown as symbols instead of a number;
                ' any other value is shown in tenths like Battery(0).
                If RValue.Battery(1) = 32767 Then
                    LblV_23.Text = "+ + +"
                ElseIf RValue.Battery(1) = 32766 Then
                    LblV_23.Text = "x x x"
                Else
                    LblV_23.Text = (RValue.Battery(1) / 10)
                End If

                ' The deadline action text comes from the current language's array, indexed by
                ' JZSJData(21). Btn_31 writes that value from Cbo_31.SelectedIndex.
                If Language = _Language.简体中文 Then LblV_31.Text = DeadlineAction_C(JZSJData(21))
                If Language = _Language.繁体中文 Then LblV_31.Text = DeadlineAction_TW(JZSJData(21))
                If Language = _Language.英文 Then LblV_31.Text = DeadlineAction_E(JZSJData(21))

                ' JZSJData(22) to (24) hold the last two year digits, the month and the day. Each
                ' is zero-padded to two digits (5 becomes "05"), and "20" is placed before the
                ' year; Btn_32 writes the same three fields.
                LblV_32.Text = "20" & Format(JZSJData(22), "00") & "-" & Format(JZSJData(23), "00") & "-" & Format(JZSJData(24), "00")

            End If
        Catch ex As Exception
        Finally
            ' Any exception during the pass is dropped, and the timer is still restarted here.
            Timer1.Enabled = True
        End Try

    End Sub
    ''' <summary>
    ''' Formats one raw reading. Two reserved values become "+ + +" and "x x x". Otherwise type 0
    ''' readings are tenths (1234 shows "123.4"), and types 1 and 2 are hundredths (1234 shows
    ''' "12.34").
    ''' </summary>
    Private Sub ReadSensorValue(ByVal SValue As UInt16, ByVal Lbl As Label, ByVal SType As UInt16)
        If SValue = 32767 Then
            Lbl.Text = "+ + +"
        ElseIf SValue = 65535 Then
            Lbl.Text = "x x x"
        Else
            If SType = 0 Then
                Lbl.Text = Format(SValue / 10, "#0.0")
            Else
                Lbl.Text = Format(SValue / 100, "#0.00")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Computes one sensor's new calibration value into JZDataBuf(JZDataBufnum) from the typed
    ''' target. If the value passes its range check, it starts a write by setting ComCmd.WriteJZData
    ''' to the slot's address. For types 1 and 2 the value is target × 100 × current coefficient ÷
    ''' raw reading. With target 12.00, coefficient 1000 and reading 1200 (shown as 12.00) the
    ''' result is 1000, so confirming the displayed value leaves the coefficient unchanged; a
    ''' reading of 1250 would give 960.
    ''' </summary>
    Private Sub ButtonNum_adjust(ByVal NumericUpDownValue As Double, ByVal num As Byte, Optional ByVal JZDataBufnum As Byte = 0)
        If RSensorType.Sensor(num) = 1 Then
            JZDataBuf(JZDataBufnum) = CLng(NumericUpDownValue * 100 * RXishu.Sensor(num) / RValue.Sensor(num))
            ' Ratio results outside 700 to 1300 are refused with a message and nothing is written.
            ' WriteJZData stays clear, so another attempt can follow at once.
            If JZDataBuf(JZDataBufnum) < 700 Or JZDataBuf(JZDataBufnum) > 1300 Then
                MsgBox(Common_ACC4100.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_ACC4100.Info(info_Text.提示))
            Else
                ' Type 1 coefficients live at offset 6 + num, mirroring JZSJData(6 + num) in
                ' Timer1_Tick.
                ComCmd.WriteJZData = 6 + CompanyJZAddr + num
            End If

        ElseIf RSensorType.Sensor(num) = 2 Then
            JZDataBuf(JZDataBufnum) = CLng(NumericUpDownValue * 100 * RXishu.Sensor(num) / RValue.Sensor(num))
            If JZDataBuf(JZDataBufnum) < 700 Or JZDataBuf(JZDataBufnum) > 1300 Then
                MsgBox(Common_ACC4100.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_ACC4100.Info(info_Text.提示))
            Else
                ' Type 2 coefficients live at offset 12 + num, mirroring JZSJData(12 + num).
                ComCmd.WriteJZData = 12 + CompanyJZAddr + num
            End If
        Else
            ' Other types use an additive offset in tenths: target × 10 − reading + current
            ' offset, converted through the Cint16 and Cuint16 helpers so the difference may be
            ' negative. With target 300.0 (3000), reading 2950 and current offset 10 the result is
            ' 60; typing the displayed value leaves the offset unchanged.
            JZDataBuf(JZDataBufnum) = Cuint16(Cint16(CUShort(NumericUpDownValue * 10)) - Cint16(RValue.Sensor(num)) + Cint16(RXishu.Sensor(num)))
            ' The offset is tested as a signed value and must stay within −200 to 200.
            If Cint16(JZDataBuf(JZDataBufnum)) > 200 Or Cint16(JZDataBuf(JZDataBufnum)) < -200 Then
                MsgBox(Common_ACC4100.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_ACC4100.Info(info_Text.提示))
            Else
                ' Offset slots start at CompanyJZAddr itself, one per sensor index.
                ComCmd.WriteJZData = 0 + CompanyJZAddr + num
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shared handler for the six per-sensor Set buttons; the clicked button's Name picks the
    ''' NumericUpDown and sensor index passed to ButtonNum_adjust.
    ''' </summary>
    Private Sub ButtonNum_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles Btn_11.Click, Btn_12.Click, Btn_13.Click, Btn_14.Click, Btn_15.Click, Btn_16.Click
        ' A nonzero WriteJZData means a previous write has not been taken yet, so the click is
        ' ignored rather than overwriting JZDataBuf.
        If ComCmd.WriteJZData Then Exit Sub
        ' A single-sensor write sends exactly one value, in JZDataBuf(0).
        ReDim JZDataBuf(0)
        Dim Item As Button = CType(sender, Button)
        Try
            Dim num As Byte
            Select Case Item.Name
                Case "Btn_11"
                    ButtonNum_adjust(NumericUpDown11.Value, 0)
                    num = 0
                Case "Btn_12"
                    ButtonNum_adjust(NumericUpDown12.Value, 1)
                    num = 1
                Case "Btn_13"
                    ButtonNum_adjust(NumericUpDown13.Value, 2)
                    num = 2
                Case "Btn_14"
                    ButtonNum_adjust(NumericUpDown14.Value, 3)
                    num = 3
                Case "Btn_15"
                    ButtonNum_adjust(NumericUpDown15.Value, 4)
                    num = 4
                Case "Btn_16"
                    ButtonNum_adjust(NumericUpDown16.Value, 5)
                    num = 5

            End Select
            ' Clears flags left by the Set All handlers once a single-sensor attempt finishes
            ' without throwing.
            ErrorProvider1.Clear()
        Catch ex As Exception
            ' Any pending write is cancelled and the message shown. A zero reading leads here: the
            ' division gives infinity, and CLng then overflows.
            ComCmd.WriteJZData = 0
            MsgBox(Common_ACC4100.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_ACC4100.Info(info_Text.提示))
        End Try

    End Sub

    ''' <summary>
    ''' Recalculates all six sensors at once and writes the whole 18-value block starting at
    ''' CompanyJZAddr. The buffer is first filled with JZSJData(0..17), so slots for types a sensor
    ''' is not using are written back unchanged. Only each sensor's active slot is replaced.
    ''' </summary>
    Private Sub Btn_All_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_All_1.Click

        If ComCmd.WriteJZData Then Exit Sub
        ReDim JZDataBuf(17)
        Try
            For index As Byte = 0 To 17
                JZDataBuf(index) = JZSJData(0 + index)
            Next
            ErrorProvider1.Clear()
            Dim num As Byte
            num = 0
            ' A zero reading cannot serve as a divisor, so that sensor is only flagged, and its
            ' slot keeps the copied value. Failures are marked on each NumericUpDown through
            ' ErrorProvider1 instead of a message box, so all six can be reported in one pass.
            If RValue.Sensor(num) = 0 Then
                ErrorProvider1.SetIconAlignment(NumericUpDown11, ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown11, Common_ACC4100.Info(info_Text.误差太大_不能写入))
            Else
                If RSensorType.Sensor(num) = 1 Then
                    ' Same formulas and limits as ButtonNum_adjust; the blocks for sensors 1 to 5
                    ' below repeat this with their own NumericUpDown.
                    JZDataBuf(num + 6) = CLng(NumericUpDown11.Value * 100 * RXishu.Sensor(num) / RValue.Sensor(num))
                    If JZDataBuf(num + 6) < 700 Or JZDataBuf(num + 6) > 1300 Then
                        ' A rejected result is replaced by 65535 in its slot instead of aborting,
                        ' so the rest of the block is still written.
                        JZDataBuf(num + 6) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown11, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown11, Common_ACC4100.Info(info_Text.误差太大_不能写入))
                    End If
                ElseIf RSensorType.Sensor(num) = 2 Then
                    JZDataBuf(num + 12) = CLng(NumericUpDown11.Value * 100 * RXishu.Sensor(num) / RValue.Sensor(num))
                    If JZDataBuf(num + 12) < 700 Or JZDataBuf(num + 12) > 1300 Then
                        JZDataBuf(num + 12) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown11, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown11, Common_ACC4100.Info(info_Text.误差太大_不能写入))
                    End If
                Else
                    ' Additive types land in slot num itself, at the start of the block.
                    JZDataBuf(num) = Cuint16(Cint16(CUShort(NumericUpDown11.Value * 10)) - Cint16(RValue.Sensor(num)) + Cint16(RXishu.Sensor(num)))
                    If Cint16(JZDataBuf(num)) > 200 Or Cint16(JZDataBuf(num)) < -200 Then
                        JZDataBuf(num) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown11, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown11, Common_ACC4100.Info(info_Text.误差太大_不能写入))
                    End If
                End If
            End If

            num = 1
            If RValue.Sensor(num) = 0 Then
                ErrorProvider1.SetIconAlignment(NumericUpDown12, ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown12, Common_ACC4100.Info(info_Text.误差太大_不能写入))
            Else
                If RSensorType.Sensor(num) = 1 Then
                    JZDataBuf(num + 6) = CLng(NumericUpDown12.Value * 100 * RXishu.Sensor(num) / RValue.Sensor(num))
                    If JZDataBuf(num + 6) < 700 Or JZDataBuf(num + 6) > 1300 Then
                        JZDataBuf(num + 6) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown12, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown12, Common_ACC4100.Info(info_Text.误差太大_不能写入))
                    End If
                ElseIf RSensorType.Sensor(num) = 2 Then
                    JZDataBuf(num + 12) = CLng(NumericUpDown12.Value * 100 * RXishu.Sensor(num) / RValue.Sensor(num))
                    If JZDataBuf(num + 12) < 700 Or JZDataBuf(num + 12) > 1300 Then
                        JZDataBuf(num + 12) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown12, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown12, Common_ACC4100.Info(info_Text.误差太大_不能写入))
                    End If
                Else
                    JZDataBuf(num) = Cuint16(Cint16(CUShort(NumericUpDown12.Value * 10)) - Cint16(RValue.Sensor(num)) + Cint16(RXishu.Sensor(num)))
                    If Cint16(JZDataBuf(num)) > 200 Or Cint16(JZDataBuf(num)) < -200 Then
                        JZDataBuf(num) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown12, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown12, Common_ACC4100.Info(info_Text.误差太大_不能写入))
                    End If
                End If
            End If

            num = 2
            If RValue.Sensor(num) = 0 Then
                ErrorProvider1.SetIconAlignment(NumericUpDown13, ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown13, Common_ACC4100.Info(info_Text.误差太大_不能写入))
            Else
                If RSensorType.Sensor(num) = 1 Then
                    JZDataBuf(num + 6) = CLng(NumericUpDown13.Value * 100 * RXishu.Sensor(num) / RValue.Sensor(num))
                    If JZDataBuf(num + 6) < 700 Or JZDataBuf(num + 6) > 1300 Then
                        JZDataBuf(num + 6) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown13, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown13, Common_ACC4100.Info(info_Text.误差太大_不能写入))
                    End If
                ElseIf RSensorType.Sensor(num) = 2 Then
                    JZDataBuf(num + 12) = CLng(NumericUpDown13.Value * 100 * RXishu.Sensor(num) / RValue.Sensor(num))
                    If JZDataBuf(num + 12) < 700 Or JZDataBuf(num + 12) > 1300 Then
                        JZDataBuf(num + 12) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown13, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown13, Common_ACC4100.Info(info_Text.误差太大_不能写入))
                    End If
                Else
                    JZDataBuf(num) = Cuint16(Cint16(CUShort(NumericUpDown13.Value * 10)) - Cint16(RValue.Sensor(num)) + Cint16(RXishu.Sensor(num)))
                    If Cint16(JZDataBuf(num)) > 200 Or Cint16(JZDataBuf(num)) < -200 Then
                        JZDataBuf(num) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown13, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown13, Common_ACC4100.Info(info_Text.误差太大_不能写入))
                    End If
                End If
            End If

            num = 3
            If RValue.Sensor(num) = 0 Then
                ErrorProvider1.SetIconAlignment(NumericUpDown14, ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown14, Common_ACC4100.Info(info_Text.误差太大_不能写入))
            Else
                If RSensorType.Sensor(num) = 1 Then
                    JZDataBuf(num + 6) = CLng(NumericUpDown14.Value * 100 * RXishu.Sensor(num) / RValue.Sensor(num))
                    If JZDataBuf(num + 6) < 700 Or JZDataBuf(num + 6) > 1300 Then
                        JZDataBuf(num + 6) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown14, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown14, Common_ACC4100.Info(info_Text.误差太大_不能写入))
                    End If
                ElseIf RSensorType.Sensor(num) = 2 Then
                    JZDataBuf(num + 12) = CLng(NumericUpDown14.Value * 100 * RXishu.Sensor(num) / RValue.Sensor(num))
                    If JZDataBuf(num + 12) < 700 Or JZDataBuf(num + 12) > 1300 Then
                        JZDataBuf(num + 12) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown14, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown14, Common_ACC4100.Info(info_Text.误差太大_不能写入))
                    End If
                Else
                    JZDataBuf(num) = Cuint16(Cint16(CUShort(NumericUpDown14.Value * 10)) - Cint16(RValue.Sensor(num)) + Cint16(RXishu.Sensor(num)))
                    If Cint16(JZDataBuf(num)) > 200 Or Cint16(JZDataBuf(num)) < -200 Then
                        JZDataBuf(num) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown14, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown14, Common_ACC4100.Info(info_Text.误差太大_不能写入))
                    End If
                End If
            End If

            num = 4
            If RValue.Sensor(num) = 0 Then
                ErrorProvider1.SetIconAlignment(NumericUpDown15, ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown15, Common_ACC4100.Info(info_Text.误差太大_不能写入))
            Else
                If RSensorType.Sensor(num) = 1 Then
                    JZDataBuf(num + 6) = CLng(NumericUpDown15.Value * 100 * RXishu.Sensor(num) / RValue.Sensor(num))
                    If JZDataBuf(num + 6) < 700 Or JZDataBuf(num + 6) > 1300 Then
                        JZDataBuf(num + 6) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown15, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown15, Common_ACC4100.Info(info_Text.误差太大_不能写入))
                    End If
                ElseIf RSensorType.Sensor(num) = 2 Then
                    JZDataBuf(num + 12) = CLng(NumericUpDown15.Value * 100 * RXishu.Sensor(num) / RValue.Sensor(num))
                    If JZDataBuf(num + 12) < 700 Or JZDataBuf(num + 12) > 1300 Then
                        JZDataBuf(num + 12) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown15, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown15, Common_ACC4100.Info(info_Text.误差太大_不能写入))
                    End If
                Else
                    JZDataBuf(num) = Cuint16(Cint16(CUShort(NumericUpDown15.Value * 10)) - Cint16(RValue.Sensor(num)) + Cint16(RXishu.Sensor(num)))
                    If Cint16(JZDataBuf(num)) > 200 Or Cint16(JZDataBuf(num)) < -200 Then
                        JZDataBuf(num) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown15, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown15, Common_ACC4100.Info(info_Text.误差太大_不能写入))
                    End If
                End If
            End If

            num = 5
            If RValue.Sensor(num) = 0 Then
                ErrorProvider1.SetIconAlignment(NumericUpDown16, ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown16, Common_ACC4100.Info(info_Text.误差太大_不能写入))
            Else
                If RSensorType.Sensor(num) = 1 Then
                    JZDataBuf(num + 6) = CLng(NumericUpDown16.Value * 100 * RXishu.Sensor(num) / RValue.Sensor(num))
                    If JZDataBuf(num + 6) < 700 Or JZDataBuf(num + 6) > 1300 Then
                        JZDataBuf(num + 6) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown16, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown16, Common_ACC4100.Info(info_Text.误差太大_不能写入))
                    End If
                ElseIf RSensorType.Sensor(num) = 2 Then
                    JZDataBuf(num + 12) = CLng(NumericUpDown16.Value * 100 * RXishu.Sensor(num) / RValue.Sensor(num))
                    If JZDataBuf(num + 12) < 700 Or JZDataBuf(num + 12) > 1300 Then
                        JZDataBuf(num + 12) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown16, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown16, Common_ACC4100.Info(info_Text.误差太大_不能写入))
                    End If
                Else
                    JZDataBuf(num) = Cuint16(Cint16(CUShort(NumericUpDown16.Value * 10)) - Cint16(RValue.Sensor(num)) + Cint16(RXishu.Sensor(num)))
                    If Cint16(JZDataBuf(num)) > 200 Or Cint16(JZDataBuf(num)) < -200 Then
                        JZDataBuf(num) = 65535
                        ErrorProvider1.SetIconAlignment(NumericUpDown16, ErrorIconAlignment.MiddleLeft)
                        ErrorProvider1.SetError(NumericUpDown16, Common_ACC4100.Info(info_Text.误差太大_不能写入))
                    End If
                End If
            End If

            ' The block is written even when some sensors were flagged; those slots carry 65535 or
            ' their copied value.
            ComCmd.WriteJZData = 0 + CompanyJZAddr

        Catch ex As Exception
            ' On any exception the pending write is cleared so nothing is sent.
            ComCmd.WriteJZData = 0
        End Try
    End Sub

    ''' <summary>
    ''' Restores defaults for all six sensors. The active slot of each becomes 1000 for ratio types
    ''' 1 and 2, or 0 for the additive type, and all other slots keep their JZSJData copies. The
    ''' full 18-value block is then written from CompanyJZAddr. No readings are used, so no range
    ''' checks apply.
    ''' </summary>
    Private Sub Btn_Init_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Init_1.Click
        If ComCmd.WriteJZData Then Exit Sub
        ReDim JZDataBuf(17)
        For index As Byte = 0 To 17
            JZDataBuf(index) = JZSJData(0 + index)
        Next
        Dim num As Byte
        num = 0
        Do While num <= 5
            If RSensorType.Sensor(num) = 1 Then
                JZDataBuf(num + 6) = 1000
            ElseIf RSensorType.Sensor(num) = 2 Then
                JZDataBuf(num + 12) = 1000
            Else
                JZDataBuf(num) = 0
            End If
            num = num + 1
        Loop
        ErrorProvider1.Clear()
        ComCmd.WriteJZData = 0 + CompanyJZAddr
    End Sub

    ''' <summary>
    ''' Calibrates the first battery channel as target × 10 × coefficient ÷ reading.
    ''' Math.Abs(reading − 1) + 1 equals the reading for any reading of 1 or more and gives 2 for a
    ''' zero reading, so the divisor is never zero. With target 24.0, coefficient 1000 and reading
    ''' 240 (shown 24.0) the result is 1000.
    ''' </summary>
    Private Sub Btn_21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_21.Click

        If ComCmd.WriteJZData Then Exit Sub
        ReDim JZDataBuf(0)
        Try
            JZDataBuf(0) = CLng(NumericUpDown21.Value * 10 * RXishu.Battery(0) / (Math.Abs(RValue.Battery(0) - 1) + 1))
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Common_ACC4100.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_ACC4100.Info(info_Text.提示))
                Exit Sub
            End If

        Catch ex As Exception
            ' If CLng threw, JZDataBuf(0) still holds 0 from the ReDim, so this check shows the
            ' message and exits without writing.
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Common_ACC4100.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_ACC4100.Info(info_Text.提示))
                Exit Sub
            End If
        End Try

        ' Offset 18 matches JZSJData(18), the coefficient Timer1_Tick reads for this channel.
        ComCmd.WriteJZData = 18 + CompanyJZAddr
        ' Removes any flag Btn_All_2 left on this box.
        ErrorProvider1.SetError(NumericUpDown21, "")
    End Sub

    ''' <summary>
    ''' Same steps as Btn_21 for the second channel, using RXishu.Battery(1), RValue.Battery(1) and
    ''' offset 19.
    ''' </summary>
    Private Sub Btn_23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_23.Click
        If ComCmd.WriteJZData Then Exit Sub
        ReDim JZDataBuf(0)
        Try
            JZDataBuf(0) = CLng(NumericUpDown23.Value * 10 * RXishu.Battery(1) / (Math.Abs(RValue.Battery(1) - 1) + 1))
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Common_ACC4100.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_ACC4100.Info(info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Common_ACC4100.Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_ACC4100.Info(info_Text.提示))
                Exit Sub
            End If
        End Try

        ComCmd.WriteJZData = 19 + CompanyJZAddr
        ErrorProvider1.SetError(NumericUpDown23, "")
    End Sub

    ''' <summary>
    ''' Recalculates both battery coefficients and writes two values starting at offset 18, so they
    ''' land at 18 and 19. A failed conversion stores 65535, which then also fails the range check
    ''' and is flagged. Each channel is reported on its own NumericUpDown, and the write still goes
    ''' ahead.
    ''' </summary>
    Private Sub Btn_All_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_All_2.Click
        If ComCmd.WriteJZData Then Exit Sub
        Try
            ReDim JZDataBuf(1)
            Try
                JZDataBuf(0) = CLng(NumericUpDown21.Value * 10 * RXishu.Battery(0) / (Math.Abs(RValue.Battery(0) - 1) + 1))

            Catch ex As Exception
                JZDataBuf(0) = 65535
            End Try
            Try
                JZDataBuf(1) = CLng(NumericUpDown23.Value * 10 * RXishu.Battery(1) / (Math.Abs(RValue.Battery(1) - 1) + 1))
            Catch ex As Exception
                JZDataBuf(1) = 65535
            End Try
            ErrorProvider1.Clear()
            ' Both range checks run after both conversions, so each box is judged even when the
            ' other failed.
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                JZDataBuf(0) = 65535
                ErrorProvider1.SetIconAlignment(NumericUpDown21, ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown21, Common_ACC4100.Info(info_Text.误差太大_不能写入))
            End If
            If JZDataBuf(1) < 700 Or JZDataBuf(1) > 1300 Then
                JZDataBuf(1) = 65535
                ErrorProvider1.SetIconAlignment(NumericUpDown23, ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown23, Common_ACC4100.Info(info_Text.误差太大_不能写入))
            End If

            ComCmd.WriteJZData = 18 + CompanyJZAddr

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Resets both battery coefficients to 1000 and writes them from offset 18, without using any
    ''' reading.
    ''' </summary>
    Private Sub Btn_Init_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Init_2.Click
        If ComCmd.WriteJZData Then Exit Sub
        ReDim JZDataBuf(1)
        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000
        ErrorProvider1.Clear()
        ComCmd.WriteJZData = 18 + CompanyJZAddr
    End Sub

    Private Sub Btn_31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_31.Click
        If ComCmd.WriteJZData Then Exit Sub
        ReDim JZDataBuf(0)
        ' The combo index is written as is, so Cbo_31's item order must match the DeadlineAction
        ' arrays Timer1_Tick indexes with JZSJData(21).
        JZDataBuf(0) = Cbo_31.SelectedIndex
        ComCmd.WriteJZData = 21 + CompanyJZAddr
    End Sub

    ''' <summary>
    ''' Writes year, month and day as three values from offset 22, matching JZSJData(22) to (24).
    ''' </summary>
    Private Sub Btn_32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_32.Click
        If ComCmd.WriteJZData Then Exit Sub
        ReDim JZDataBuf(2)
        ' Right(Year, 2) keeps only the last two digits of the year; Timer1_Tick puts "20" in
        ' front when displaying.
        JZDataBuf(0) = Microsoft.VisualBasic.Right(Dtp_31.Value.Year, 2)
        JZDataBuf(1) = Dtp_31.Value.Month
        JZDataBuf(2) = Dtp_31.Value.Day
        ComCmd.WriteJZData = 22 + CompanyJZAddr
    End Sub

    ''' <summary>
    ''' Per-tick working state. RValue holds raw readings, RXishu the coefficients picked for each
    ''' sensor's active type, RSensorType the type last applied to the target boxes, and
    ''' RCurrentSensorType the type read from configuration on the latest tick. The Sensor arrays
    ''' have six entries and the Battery arrays two.
    ''' </summary>
    Dim RValue As ReadValue
    Dim RXishu As ReadXishu
    Dim RSensorType As ReadSensorType
    Dim RCurrentSensorType As ReadCurrentSensorType
    Structure ReadSensorType
        Dim Sensor() As UInt16
    End Structure
    Structure ReadCurrentSensorType
        Dim Sensor() As UInt16
    End Structure
    Structure ReadValue
        Dim Sensor() As UInt16
        Dim Battery() As UInt16
    End Structure
    Structure ReadXishu
        Dim Sensor() As UInt16
        Dim Battery() As UInt16
    End Structure




    ''' <summary>
    ''' Maps ConfigList(97).ModValue to sensor 0's type (2 gives type 1, 3 gives type 2, anything
    ''' else type 0) and sets the matching default target. The five methods below do the same for
    ''' sensors 1 to 5 with ConfigList 141, 185, 229, 273 and 317, entries 44 apart.
    ''' </summary>
    Private Sub FuelLevelSensorInitValue()

        If BigConfig_Sensor.ConfigList(97).ModValue = 2 Then
            NumericUpDown11.Value = 12
            RSensorType.Sensor(0) = 1
        ElseIf BigConfig_Sensor.ConfigList(97).ModValue = 3 Then
            NumericUpDown11.Value = 5
            RSensorType.Sensor(0) = 2
        Else
            NumericUpDown11.Value = 300
            RSensorType.Sensor(0) = 0
        End If

    End Sub

    ''' <summary>
    ''' For types 1 and 2 the box also switches to two decimals in 0.01 steps, matching the
    ''' hundredths the label shows. The methods for sensors 0, 2 and 3 leave DecimalPlaces and
    ''' Increment as they are.
    ''' </summary>
    Private Sub DischargePressSensorInitValue()

        If BigConfig_Sensor.ConfigList(141).ModValue = 2 Then
            NumericUpDown12.Value = 12
            RSensorType.Sensor(1) = 1
            NumericUpDown12.DecimalPlaces = 2
            NumericUpDown12.Increment = 0.01
        ElseIf BigConfig_Sensor.ConfigList(141).ModValue = 3 Then
            NumericUpDown12.Value = 5
            RSensorType.Sensor(1) = 2
            NumericUpDown12.DecimalPlaces = 2
            NumericUpDown12.Increment = 0.01
        Else
            NumericUpDown12.Value = 300
            RSensorType.Sensor(1) = 0
        End If

    End Sub

    Private Sub Config1SensorInitValue()

        If BigConfig_Sensor.ConfigList(185).ModValue = 2 Then
            NumericUpDown13.Value = 12
            RSensorType.Sensor(2) = 1
        ElseIf BigConfig_Sensor.ConfigList(185).ModValue = 3 Then
            NumericUpDown13.Value = 5
            RSensorType.Sensor(2) = 2
        Else
            NumericUpDown13.Value = 300
            RSensorType.Sensor(2) = 0
        End If

    End Sub

    Private Sub Config2SensorInitValue()

        If BigConfig_Sensor.ConfigList(229).ModValue = 2 Then
            NumericUpDown14.Value = 12
            RSensorType.Sensor(3) = 1
        ElseIf BigConfig_Sensor.ConfigList(229).ModValue = 3 Then
            NumericUpDown14.Value = 5
            RSensorType.Sensor(3) = 2
        Else
            NumericUpDown14.Value = 300
            RSensorType.Sensor(3) = 0
        End If

    End Sub

    Private Sub Config3SensorInitValue()

        If BigConfig_Sensor.ConfigList(273).ModValue = 2 Then
            NumericUpDown15.Value = 12
            RSensorType.Sensor(4) = 1
            NumericUpDown15.DecimalPlaces = 2
            NumericUpDown15.Increment = 0.01
        ElseIf BigConfig_Sensor.ConfigList(273).ModValue = 3 Then
            NumericUpDown15.Value = 5
            RSensorType.Sensor(4) = 2
            NumericUpDown15.DecimalPlaces = 2
            NumericUpDown15.Increment = 0.01
        Else
            NumericUpDown15.Value = 300
            RSensorType.Sensor(4) = 0
        End If

    End Sub
    Private Sub Config4SensorInitValue()

        If BigConfig_Sensor.ConfigList(317).ModValue = 2 Then
            NumericUpDown16.Value = 12
            RSensorType.Sensor(5) = 1
            NumericUpDown16.DecimalPlaces = 2
            NumericUpDown16.Increment = 0.01
        ElseIf BigConfig_Sensor.ConfigList(317).ModValue = 3 Then
            NumericUpDown16.Value = 5
            RSensorType.Sensor(5) = 2
            NumericUpDown16.DecimalPlaces = 2
            NumericUpDown16.Increment = 0.01
        Else
            NumericUpDown16.Value = 300
            RSensorType.Sensor(5) = 0
        End If

    End Sub
    ''' <summary>
    ''' Same ModValue mapping as FuelLevelSensorInitValue, but it only fills RCurrentSensorType.
    ''' Timer1_Tick compares the result with RSensorType to detect a configuration change, and the
    ''' next five methods repeat this for sensors 1 to 5.
    ''' </summary>
    Private Sub FuelLevelSensorCurrentValue()

        If BigConfig_Sensor.ConfigList(97).ModValue = 2 Then
            RCurrentSensorType.Sensor(0) = 1
        ElseIf BigConfig_Sensor.ConfigList(97).ModValue = 3 Then
            RCurrentSensorType.Sensor(0) = 2
        Else
            RCurrentSensorType.Sensor(0) = 0
        End If

    End Sub

    Private Sub DischargePressSensorCurrentValue()

        If BigConfig_Sensor.ConfigList(141).ModValue = 2 Then
            RCurrentSensorType.Sensor(1) = 1
        ElseIf BigConfig_Sensor.ConfigList(141).ModValue = 3 Then
            RCurrentSensorType.Sensor(1) = 2
        Else
            RCurrentSensorType.Sensor(1) = 0
        End If

    End Sub

    Private Sub Config1SensorCurrentValue()

        If BigConfig_Sensor.ConfigList(185).ModValue = 2 Then
            RCurrentSensorType.Sensor(2) = 1
        ElseIf BigConfig_Sensor.ConfigList(185).ModValue = 3 Then
            RCurrentSensorType.Sensor(2) = 2
        Else
            RCurrentSensorType.Sensor(2) = 0
        End If

    End Sub

    Private Sub Config2SensorCurrentValue()

        If BigConfig_Sensor.ConfigList(229).ModValue = 2 Then
            RCurrentSensorType.Sensor(3) = 1
        ElseIf BigConfig_Sensor.ConfigList(229).ModValue = 3 Then
            RCurrentSensorType.Sensor(3) = 2
        Else
            RCurrentSensorType.Sensor(3) = 0
        End If

    End Sub

    Private Sub Config3SensorCurrentValue()

        If BigConfig_Sensor.ConfigList(273).ModValue = 2 Then
            RCurrentSensorType.Sensor(4) = 1
        ElseIf BigConfig_Sensor.ConfigList(273).ModValue = 3 Then
            RCurrentSensorType.Sensor(4) = 2
        Else
            RCurrentSensorType.Sensor(4) = 0
        End If

    End Sub
    Private Sub Config4SensorCurrentValue()

        If BigConfig_Sensor.ConfigList(317).ModValue = 2 Then
            RCurrentSensorType.Sensor(5) = 1
        ElseIf BigConfig_Sensor.ConfigList(317).ModValue = 3 Then
            RCurrentSensorType.Sensor(5) = 2
        Else
            RCurrentSensorType.Sensor(5) = 0
        End If

    End Sub
    ''' <summary>
    ''' Sets captions for the selected Language; any value other than the two Chinese variants gets
    ''' the English texts.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            GroupBox1.Text = "传感器值系数"
            LblC_11.Text = "燃油位传感器"
            LblC_12.Text = "排气压力传感器"
            LblC_13.Text = "可编程传感器1"
            LblC_14.Text = "可编程传感器2"
            LblC_15.Text = "可编程传感器3"
            LblC_16.Text = "可编程传感器4"
            Btn_11.Text = "设置"
            Btn_12.Text = "设置"
            Btn_13.Text = "设置"
            Btn_14.Text = "设置"
            Btn_15.Text = "设置"
            Btn_16.Text = "设置"
            Btn_Init_1.Text = "默认值"
            Btn_All_1.Text = "设置全部"

            GroupBox2.Text = "电池电压系数"
            LblC_21.Text = "电池电压"
            LblC_23.Text = "充电机电压"
            Btn_21.Text = "设置"
            Btn_23.Text = "设置"
            Btn_Init_2.Text = "默认值"
            Btn_All_2.Text = "设置全部"

            GroupBox3.Text = "授权期限设置"
            LblC_31.Text = "授权到期动作"
            LblC_32.Text = "授权期限"
            Btn_31.Text = "设置"
            Btn_32.Text = "设置"
            Button1.Text = "清除用户新增字库"
            GroupBox12.Text = "排气压力传感器类型"
            GroupBox13.Text = "可编程传感器3类型"
            GroupBox14.Text = "可编程传感器4类型"
            RadioButton01.Text = "电阻型"
            RadioButton11.Text = "电阻型"
            RadioButton21.Text = "电阻型"
            Button_spqyl.Text = "设置"
            Button_s3.Text = "设置"
            Button_s4.Text = "设置"
        ElseIf Language = _Language.繁体中文 Then
            GroupBox1.Text = "傳感器值係數"
            LblC_11.Text = "燃油位傳感器"
            LblC_12.Text = "排氣壓力傳感器"
            LblC_13.Text = "可編程傳感器1"
            LblC_14.Text = "可編程傳感器2"
            LblC_15.Text = "可編程傳感器3"
            LblC_16.Text = "可編程傳感器4"
            Btn_11.Text = "設置"
            Btn_12.Text = "設置"
            Btn_13.Text = "設置"
            Btn_14.Text = "設置"
            Btn_15.Text = "設置"
            Btn_16.Text = "設置"
            Btn_Init_1.Text = "默認值"
            Btn_All_1.Text = "設置全部"

            GroupBox2.Text = "電池電壓係數"
            LblC_21.Text = "電池電壓"
            LblC_23.Text = "充電機電壓"
            Btn_21.Text = "設置"
            Btn_23.Text = "設置"
            Btn_Init_2.Text = "默認值"
            Btn_All_2.Text = "設置全部"

            GroupBox3.Text = "授權期限設置"
            LblC_31.Text = "授權到期動作"
            LblC_32.Text = "授權期限"
            Btn_31.Text = "設置"
            Btn_32.Text = "設置"
            Button1.Text = "清除用戶新增字庫"
            GroupBox12.Text = "排氣壓力感測器類型"
            GroupBox13.Text = "可編程感測器3類型"
            GroupBox14.Text = "可編程感測器4類型"
            RadioButton01.Text = "電阻型"
            RadioButton11.Text = "電阻型"
            RadioButton21.Text = "電阻型"
            Button_spqyl.Text = "設置"
            Button_s3.Text = "設置"
            Button_s4.Text = "設置"
        Else
            GroupBox1.Text = "Sensor Value"
            LblC_11.Text = "Fuel Level"
            LblC_12.Text = "Discharge Press"
            LblC_13.Text = "Flexible 1"
            LblC_14.Text = "Flexible 2 "
            LblC_15.Text = "Flexible 3"
            LblC_16.Text = "Flexible 4"
            Btn_11.Text = "Set"
            Btn_12.Text = "Set"
            Btn_13.Text = "Set"
            Btn_14.Text = "Set"
            Btn_15.Text = "Set"
            Btn_16.Text = "Set"
            Btn_Init_1.Text = "Default"
            Btn_All_1.Text = "Set All"

            GroupBox2.Text = "Voltage"
            LblC_21.Text = "Bat Volt"
            LblC_23.Text = "D+ Volt"
            Btn_21.Text = "Set"
            Btn_23.Text = "Set"
            Btn_Init_2.Text = "Default"
            Btn_All_2.Text = "Set All"

            GroupBox3.Text = "End Of The Mandate"
            LblC_31.Text = "Action"
            LblC_32.Text = "Mandate Date"
            Btn_31.Text = "Set"
            Btn_32.Text = "Set"
            Button1.Text = "Clean Customized Font"

            GroupBox12.Text = "Discharge Press"
            GroupBox13.Text = "Flexible 3 "
            GroupBox14.Text = "Flexible 4 "
            RadioButton01.Text = "Resistance"
            RadioButton11.Text = "Resistance"
            RadioButton21.Text = "Resistance"
            Button_spqyl.Text = "Set"
            Button_s3.Text = "Set"
            Button_s4.Text = "Set"
        End If

    End Sub

    ''' <summary>
    ''' Raises ComCmd.ClearLabelStrWord and sets WorkNum to 12; unlike the calibration buttons it
    ''' does not wait on WriteJZData.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ComCmd.ClearLabelStrWord = True
        WorkNum = 12
    End Sub

    ''' <summary>
    ''' Writes a type choice for the sensor whose type comes from ConfigList(141). The three radio
    ''' buttons give 1, 2 or 3, and with none checked the entry's InitValue is written. The address
    ''' is Addr_Config_Sensor + 141, the same index DischargePressSensorCurrentValue reads.
    ''' </summary>
    Private Sub Button_spqyl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_spqyl.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        If RadioButton01.Checked Then
            JZDataBuf(0) = 1
        ElseIf RadioButton02.Checked Then
            JZDataBuf(0) = 2
        ElseIf RadioButton03.Checked Then
            JZDataBuf(0) = 3
        Else
            JZDataBuf(0) = BigConfig_Sensor.ConfigList(141).InitValue
        End If
        ComCmd.WriteJZData = 141 + Addr_Config_Sensor
    End Sub

    ''' <summary>
    ''' Same as Button_spqyl for ConfigList(273), the entry behind sensor 4's type.
    ''' </summary>
    Private Sub Button_s3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_s3.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        If RadioButton11.Checked Then
            JZDataBuf(0) = 1
        ElseIf RadioButton12.Checked Then
            JZDataBuf(0) = 2
        ElseIf RadioButton13.Checked Then
            JZDataBuf(0) = 3
        Else
            JZDataBuf(0) = BigConfig_Sensor.ConfigList(273).InitValue
        End If
        ComCmd.WriteJZData = 273 + Addr_Config_Sensor
    End Sub

    ''' <summary>
    ''' Same as Button_spqyl for ConfigList(317), the entry behind sensor 5's type.
    ''' </summary>
    Private Sub Button_s4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_s4.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        If RadioButton21.Checked Then
            JZDataBuf(0) = 1
        ElseIf RadioButton22.Checked Then
            JZDataBuf(0) = 2
        ElseIf RadioButton23.Checked Then
            JZDataBuf(0) = 3
        Else
            JZDataBuf(0) = BigConfig_Sensor.ConfigList(317).InitValue
        End If
        ComCmd.WriteJZData = 317 + Addr_Config_Sensor
    End Sub
End Class
