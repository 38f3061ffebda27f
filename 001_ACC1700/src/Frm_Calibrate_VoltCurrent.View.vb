Imports NorleNix

Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opening the form turns on calibration-data reads (JZSJData); closing turns them off again.
    ''' </summary>
    Private Sub Frm_Calibrate_VoltCurrent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Common.ComCmd.ReadJZData = True
        ReadModdataCount = -1
        ReDim RSensorType.Sensor(5)
        ReDim RCurrentSensorType.Sensor(5)
        Common_ACC1700.AddComboItem(Cbo_31, DeadlineAction_C, DeadlineAction_TW, DeadlineAction_E)
        Cbo_31.SelectedIndex = 0
        Linguister()
        InitView()
        Sensor1InitValue()
        Sensor2InitValue()
        Sensor3InitValue()
        Sensor4InitValue()
        Sensor5InitValue()
        Sensor6InitValue()
        Timer1.Enabled = True
    End Sub

    Private Sub Frm_Calibrate_VoltCurrent_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        Common.ComCmd.ReadJZData = False
        Common.ComCmd.ReadMonitorData = False
    End Sub

    ''' <summary>Readings show 0 and the write buttons stay off until a tick reads without error.</summary>
    Private Sub InitView()
        For Each lbl As Control In Panel2.Controls
            lbl.Text = 0
        Next
        LblV_21.Text = 0
        LblV_23.Text = 0
        SetButtons(False)
    End Sub

    Private Sub SetButtons(ByVal On1 As Boolean)
        For Each b As Button In New Button() {Btn_11, Btn_12, Btn_13, Btn_14, Btn_15, Btn_16, Btn_Init_1, Btn_All_1, Btn_21, Btn_23, _
                                             Btn_Init_2, Btn_All_2, Btn_31, Btn_32, Button1, Button2, Button3, Button_spqyl, Button_s3, Button_s4}
            b.Enabled = On1
        Next
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Common.ComCmd.ReadMonitorData = Not Common.ComCmd.WConfig
        Try
            If Common.ComData_Err Or Common.Com_Err Then
                InitView()
                Exit Sub
            End If
            SetButtons(True)
            ReDim RValue.Sensor(5)
            ReDim RValue.Battery(1)
            ReDim RXishu.Sensor(5)
            ReDim RXishu.Battery(1)
            Sensor1CurrentValue()
            Sensor2CurrentValue()
            Sensor3CurrentValue()
            Sensor4CurrentValue()
            Sensor5CurrentValue()
            Sensor6CurrentValue()
            Dim Nums() As NumericUpDown = {NumericUpDown11, NumericUpDown12, NumericUpDown13, NumericUpDown14, NumericUpDown15, NumericUpDown16}
            Dim Lbls() As Label = {LblV_11, LblV_12, LblV_13, LblV_14, LblV_15, LblV_16}
            For i As Integer = 0 To 5
                ' A changed sensor type resets the target to that type's default.
                If RSensorType.Sensor(i) <> RCurrentSensorType.Sensor(i) Then
                    RSensorType.Sensor(i) = RCurrentSensorType.Sensor(i)
                    Nums(i).Value = IIf(RSensorType.Sensor(i) = 1, 12, IIf(RSensorType.Sensor(i) = 2, 5, 300))
                End If
                ' Offsets 0-5 (resistance), ratios 6-11 (4-20mA) and 12-17 (0-5V).
                RXishu.Sensor(i) = JZSJData(i + 6 * RSensorType.Sensor(i))
                ' Raw readings of the six channels are RealTimeData 13, 15, ... 23.
                RValue.Sensor(i) = RealTimeData(13 + 2 * i)
                ReadSensorValue(RValue.Sensor(i), Lbls(i), RSensorType.Sensor(i))
            Next
            RXishu.Battery(0) = JZSJData(18)
            RXishu.Battery(1) = JZSJData(19)
            RValue.Battery(0) = RealTimeData(3)
            RValue.Battery(1) = RealTimeData(4)
            LblV_21.Text = RValue.Battery(0) / 10
            If RValue.Battery(1) = 32767 Then
                LblV_23.Text = "+ + +"
            ElseIf RValue.Battery(1) = 32766 Then
                LblV_23.Text = "x x x"
            Else
                LblV_23.Text = RValue.Battery(1) / 10
            End If
            LblV_31.Text = Common_ACC1700.GetDisplayStr(DeadlineAction_C, DeadlineAction_TW, DeadlineAction_E, JZSJData(21))
            LblV_32.Text = "20" & Format(JZSJData(22), "00") & "-" & Format(JZSJData(23), "00") & "-" & Format(JZSJData(24), "00")
        Catch ex As Exception
        Finally
            Timer1.Enabled = True
        End Try
    End Sub

    Private Sub ReadSensorValue(ByVal SValue As UInt16, ByVal Lbl As Label, ByVal SType As UInt16)
        If SValue = 32767 Then
            Lbl.Text = "+ + +"
        ElseIf SValue = 65535 Then
            Lbl.Text = "x x x"
        ElseIf SType = 0 Then
            ' Resistance in tenths of an ohm; current and voltage in hundredths.
            Lbl.Text = Format(SValue / 10, "#0.0")
        Else
            Lbl.Text = Format(SValue / 100, "#0.00")
        End If
    End Sub

    ''' <summary>Calibrates one channel: a ratio (700-1300) for 4-20mA / 0-5V, an offset (±20.0) for resistance.</summary>
    Private Sub ButtonNum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        Btn_11.Click, Btn_12.Click, Btn_13.Click, Btn_14.Click, Btn_15.Click, Btn_16.Click
        If Common.ComCmd.WriteJZData Then Exit Sub
        ReDim JZDataBuf(0)
        Dim num As Integer = Val(Mid(CType(sender, Button).Name, 6, 1)) - 1
        Dim Nums() As NumericUpDown = {NumericUpDown11, NumericUpDown12, NumericUpDown13, NumericUpDown14, NumericUpDown15, NumericUpDown16}
        Dim Value As Double = Nums(num).Value
        Try
            If RSensorType.Sensor(num) = 1 Or RSensorType.Sensor(num) = 2 Then
                JZDataBuf(0) = CLng(Value * 100 * RXishu.Sensor(num) / RValue.Sensor(num))
                If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                    MsgBox(Common_ACC1700.Info(ParaSet_ACC1700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_ACC1700.Info(ParaSet_ACC1700.info_Text.提示))
                Else
                    Common.ComCmd.WriteJZData = 6 * RSensorType.Sensor(num) + CompanyJZAddr + num
                End If
            Else
                JZDataBuf(0) = Common_ACC1700.Cuint16(Common_ACC1700.Cint16(CUShort(Value * 10)) - Common_ACC1700.Cint16(RValue.Sensor(num)) + Common_ACC1700.Cint16(RXishu.Sensor(num)))
                If Common_ACC1700.Cint16(JZDataBuf(0)) > 200 Or Common_ACC1700.Cint16(JZDataBuf(0)) < -200 Then
                    MsgBox(Common_ACC1700.Info(ParaSet_ACC1700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_ACC1700.Info(ParaSet_ACC1700.info_Text.提示))
                Else
                    Common.ComCmd.WriteJZData = CompanyJZAddr + num
                End If
            End If
            ErrorProvider1.Clear()
        Catch ex As Exception
            Common.ComCmd.WriteJZData = 0
            MsgBox(Common_ACC1700.Info(ParaSet_ACC1700.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_ACC1700.Info(ParaSet_ACC1700.info_Text.提示))
        End Try
    End Sub
End Class
