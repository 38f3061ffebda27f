' Handles the calibration button clicks on this form and sets up the per-channel entry controls.
' Every write handler goes ahead only when NorleNix.Common.ComCmd.WriteJZData reads zero. It then
' resizes and fills the shared Define_ACC7200.JZDataBuf, and last assigns CompanyJZAddr plus an
' offset to WriteJZData, so the buffer must be complete before that assignment. The *InitValue
' helpers set a default entry value per channel and record the channel kind (0, 1 or 2) in
' RSensorType.Sensor, which Btn_Init_1_Click later reads to choose which buffer slots get 1000.
' The *CurrentValue helpers record the same kind in RCurrentSensorType.Sensor and leave the entry
' value alone.
Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

#Region "校准1"

    Private Sub Btn_Init_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Init_1.Click
        If NorleNix.Common.ComCmd.WriteJZData <> 0 Then
            Exit Sub
        End If

        ' Thirty slots, all preset to 65535. Only the slots picked by the channel loop below
        ' change, so every other slot goes out as 65535.
        ReDim Define_ACC7200.JZDataBuf(29)
        For i As Byte = 0 To 29
            Define_ACC7200.JZDataBuf(i) = 65535
        Next
        ' Each of the eight channels changes exactly one slot. Kind 1 sets slot i+10 to 1000, kind
        ' 2 sets slot i+20 to 1000, and any other kind zeroes slot i. For example, Sensor(3)=1
        ' gives slot 13 = 1000 while slot 3 stays 65535.
        For i As Byte = 0 To 7
            If RSensorType.Sensor(i) = 1 Then
                Define_ACC7200.JZDataBuf(i + 10) = 1000
            ElseIf RSensorType.Sensor(i) = 2 Then
                Define_ACC7200.JZDataBuf(i + 20) = 1000
            Else
                Define_ACC7200.JZDataBuf(i) = 0
            End If
        Next
        ' Removes any error icons left on the entry controls, for example by Btn_All_2_Click.
        ErrorProvider1.Clear()
        ' Offset 0 with a 30-element buffer, so the whole block is written in one go.
        NorleNix.Common.ComCmd.WriteJZData = (ACC7201.Mod_Enum_ACC7200.CompanyJZAddr + &H0)
    End Sub

    Private Sub Btn_21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_21.Click
        If NorleNix.Common.ComCmd.WriteJZData <> 0 Then
            Exit Sub
        End If
        ' One slot, so only this channel's value is written.
        ReDim Define_ACC7200.JZDataBuf(0)
        Try
            ' Scales the entry by ten and by the stored factor, then divides by |RValue-1|+1,
            ' which is at least 1, so there is no division by zero. For RValue of 1 or more, the
            ' divisor equals RValue. For example, entry 12.0, factor 1000 and reading 120 give
            ' 120*1000/120 = 1000. Convert.ToInt64 rounds a decimal to the nearest whole number,
            ' with ties to even.
            Define_ACC7200.JZDataBuf(0) = Convert.ToInt64(CDec((NumericUpDown21.Value * 10) * RXishu.Battery(0) / CDec(Math.Abs(RValue.Battery(0) - 1) + 1)))
            ' Accepts only results from 700 to 1300 inclusive. Anything else shows the message and
            ' returns before WriteJZData is touched, so nothing is sent.
            If Define_ACC7200.JZDataBuf(0) < 700 Or Define_ACC7200.JZDataBuf(0) > 1300 Then
                MsgBox(Common_ACC7200.[Info](ParaSet_ACC7200.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_ACC7200.[Info](ParaSet_ACC7200.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            ' If the calculation throws, the slot keeps the value it had after ReDim, and this
            ' same range test decides whether to stop.
            If Define_ACC7200.JZDataBuf(0) < 700 Or Define_ACC7200.JZDataBuf(0) > 1300 Then
                MsgBox(Common_ACC7200.[Info](ParaSet_ACC7200.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_ACC7200.[Info](ParaSet_ACC7200.info_Text.提示))
                Exit Sub
            End If
        End Try
        ' Offset &H1E takes this channel's single value; Btn_All_2_Click writes it as the first of
        ' two slots.
        NorleNix.Common.ComCmd.WriteJZData = (ACC7201.Mod_Enum_ACC7200.CompanyJZAddr + &H1E)
        ErrorProvider1.SetError(NumericUpDown21, "")
    End Sub

    Private Sub Btn_23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_23.Click
        If NorleNix.Common.ComCmd.WriteJZData <> 0 Then
            Exit Sub
        End If
        ReDim Define_ACC7200.JZDataBuf(0)
        Try
            ' Same calculation as Btn_21_Click, using the second battery factor and reading.
            ' Example: entry 24.0, factor 1000, reading 240 gives 240*1000/240 = 1000.
            Define_ACC7200.JZDataBuf(0) = Convert.ToInt64(CDec((NumericUpDown23.Value * 10) * RXishu.Battery(1) / CDec(Math.Abs(RValue.Battery(1) - 1) + 1)))
            If Define_ACC7200.JZDataBuf(0) < 700 Or Define_ACC7200.JZDataBuf(0) > 1300 Then
                MsgBox(Common_ACC7200.[Info](ParaSet_ACC7200.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_ACC7200.[Info](ParaSet_ACC7200.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            If Define_ACC7200.JZDataBuf(0) < 700 Or Define_ACC7200.JZDataBuf(0) > 1300 Then
                MsgBox(Common_ACC7200.[Info](ParaSet_ACC7200.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_ACC7200.[Info](ParaSet_ACC7200.info_Text.提示))
                Exit Sub
            End If
        End Try
        ' Offset &H1F, the slot right after &H1E, which matches the second slot of
        ' Btn_All_2_Click.
        NorleNix.Common.ComCmd.WriteJZData = (ACC7201.Mod_Enum_ACC7200.CompanyJZAddr + &H1F)
        ErrorProvider1.SetError(NumericUpDown23, "")
    End Sub

    Private Sub Btn_All_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_All_2.Click
        If NorleNix.Common.ComCmd.WriteJZData <> 0 Then
            Exit Sub
        End If
        Try
            ' Two slots: index 0 for NumericUpDown21 and index 1 for NumericUpDown23. Each is
            ' computed on its own, so one failure does not block the other.
            ReDim Define_ACC7200.JZDataBuf(1)
            Try
                Define_ACC7200.JZDataBuf(0) = Convert.ToInt64(CDec((NumericUpDown21.Value * 10) * RXishu.Battery(0) / CDec(Math.Abs(RValue.Battery(0) - 1) + 1)))
            Catch ex As Exception
                ' A failed calculation becomes 65535. The range test below then also flags it and
                ' puts an error icon on the control.
                Define_ACC7200.JZDataBuf(0) = 65535
            End Try
            Try
                Define_ACC7200.JZDataBuf(1) = Convert.ToInt64(CDec((NumericUpDown23.Value * 10) * RXishu.Battery(1) / CDec(Math.Abs(RValue.Battery(1) - 1) + 1)))
            Catch ex As Exception
                Define_ACC7200.JZDataBuf(1) = 65535
            End Try
            ' Clears the old icons before the new range checks, so only this click's rejections
            ' are shown.
            ErrorProvider1.Clear()
            ' Unlike the single-channel buttons, a rejected value does not stop the write. It is
            ' replaced by 65535, marked with an icon, and both slots are still sent.
            If Define_ACC7200.JZDataBuf(0) < 700 Or Define_ACC7200.JZDataBuf(0) > 1300 Then
                Define_ACC7200.JZDataBuf(0) = 65535
                ErrorProvider1.SetIconAlignment(NumericUpDown21, ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown21, Common_ACC7200.[Info](ParaSet_ACC7200.info_Text.误差太大_不能写入))
            End If
            If Define_ACC7200.JZDataBuf(1) < 700 Or Define_ACC7200.JZDataBuf(1) > 1300 Then
                Define_ACC7200.JZDataBuf(1) = 65535
                ErrorProvider1.SetIconAlignment(NumericUpDown23, ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown23, Common_ACC7200.[Info](ParaSet_ACC7200.info_Text.误差太大_不能写入))
            End If
            ' Both slots go out starting at &H1E, covering the offsets Btn_21_Click and
            ' Btn_23_Click write one at a time.
            NorleNix.Common.ComCmd.WriteJZData = (ACC7201.Mod_Enum_ACC7200.CompanyJZAddr + &H1E)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Btn_Init_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Init_2.Click
        If NorleNix.Common.ComCmd.WriteJZData <> 0 Then
            Exit Sub
        End If
        ' Writes 1000 to both slots at &H1E, the same layout Btn_All_2_Click uses.
        ReDim Define_ACC7200.JZDataBuf(1)
        Define_ACC7200.JZDataBuf(0) = 1000
        Define_ACC7200.JZDataBuf(1) = 1000
        ErrorProvider1.Clear()
        NorleNix.Common.ComCmd.WriteJZData = (ACC7201.Mod_Enum_ACC7200.CompanyJZAddr + &H1E)
    End Sub

#End Region

#Region "校准3"

    Private Sub Btn_31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_31.Click
        If NorleNix.Common.ComCmd.WriteJZData <> 0 Then
            Exit Sub
        End If
        ReDim Define_ACC7200.JZDataBuf(0)
        ' SelectedIndex is -1 when nothing is selected, and that value is written unchanged.
        Define_ACC7200.JZDataBuf(0) = Cbo_31.SelectedIndex
        NorleNix.Common.ComCmd.WriteJZData = (ACC7201.Mod_Enum_ACC7200.CompanyJZAddr + &H24)
    End Sub

    Private Sub Btn_32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_32.Click
        If NorleNix.Common.ComCmd.WriteJZData <> 0 Then
            Exit Sub
        End If
        ReDim Define_ACC7200.JZDataBuf(2)
        ' Right converts the year to text and keeps its last two characters, which become a number
        ' again when stored. Month and day follow, filling three consecutive slots from &H25.
        Define_ACC7200.JZDataBuf(0) = Microsoft.VisualBasic.Right(Dtp_31.Value.Year, 2)
        Define_ACC7200.JZDataBuf(1) = Dtp_31.Value.Month
        Define_ACC7200.JZDataBuf(2) = Dtp_31.Value.Day
        NorleNix.Common.ComCmd.WriteJZData = (ACC7201.Mod_Enum_ACC7200.CompanyJZAddr + &H25)
    End Sub
#End Region

    Private Sub FuelLevelSensorInitValue()
        ' Setting Value outside the control's Minimum to Maximum range raises
        ' ArgumentOutOfRangeException, so the control's range must admit 300. The same applies to
        ' the values 12 and 5 set further down.
        NumericUpDown11.Value = 300
        RSensorType.Sensor(0) = 0
        NumericUpDown11.DecimalPlaces = 1
        NumericUpDown11.Increment = 0.1
    End Sub

    Private Sub DischargePressSensorInitValue()
        NumericUpDown12.Value = 300
        RSensorType.Sensor(1) = 0
        NumericUpDown12.DecimalPlaces = 1
        NumericUpDown12.Increment = 0.1
    End Sub

    Private Sub DischargeTempSensorInitValue()
        NumericUpDown13.Value = 300
        RSensorType.Sensor(2) = 0
        NumericUpDown13.DecimalPlaces = 1
        NumericUpDown13.Increment = 0.1
    End Sub

    Private Sub SetNumerPoint(ByRef nud As NumericUpDown)
        ' Two decimal places when RealTimeData(66) is 20 or more, otherwise one. Increment always
        ' matches the smallest shown digit.
        If Define_ACC7200.RealTimeData(66) >= 20 Then
            nud.DecimalPlaces = 2
            nud.Increment = 0.01
        Else
            nud.DecimalPlaces = 1
            nud.Increment = 0.1
        End If
    End Sub
    Private Sub Config1SensorInitValue()
        ' ModValue 2 maps to kind 1 with default 12, ModValue 3 to kind 2 with default 5, and
        ' anything else to kind 0 with default 300. The kind stored here is what Btn_Init_1_Click
        ' reads for channel 3.
        If Define_ACC7200.BigConfig_Sensor.ConfigList(221).ModValue = 2 Then
            NumericUpDown14.Value = 12
            RSensorType.Sensor(3) = 1
            SetNumerPoint(NumericUpDown14)
        ElseIf Define_ACC7200.BigConfig_Sensor.ConfigList(221).ModValue = 3 Then
            NumericUpDown14.Value = 5
            RSensorType.Sensor(3) = 2
            SetNumerPoint(NumericUpDown14)
        Else
            NumericUpDown14.Value = 300
            RSensorType.Sensor(3) = 0
        End If
    End Sub

    Private Sub Config2SensorInitValue()
        ' Same mapping as Config1SensorInitValue, for channel 4 and NumericUpDown15. The
        ' ConfigList entries used by the five config channels are 44 apart.
        If Define_ACC7200.BigConfig_Sensor.ConfigList(265).ModValue = 2 Then
            NumericUpDown15.Value = 12
            RSensorType.Sensor(4) = 1
            SetNumerPoint(NumericUpDown15)
        ElseIf Define_ACC7200.BigConfig_Sensor.ConfigList(265).ModValue = 3 Then
            NumericUpDown15.Value = 5
            RSensorType.Sensor(4) = 2
            SetNumerPoint(NumericUpDown15)
        Else
            NumericUpDown15.Value = 300
            RSensorType.Sensor(4) = 0
        End If
    End Sub

    Private Sub Config3SensorInitValue()
        ' Same mapping, for channel 5. Here the fallback also forces one decimal place.
        If Define_ACC7200.BigConfig_Sensor.ConfigList(309).ModValue = 2 Then
            NumericUpDown16.Value = 12
            RSensorType.Sensor(5) = 1
            SetNumerPoint(NumericUpDown16)
        ElseIf Define_ACC7200.BigConfig_Sensor.ConfigList(309).ModValue = 3 Then
            NumericUpDown16.Value = 5
            RSensorType.Sensor(5) = 2
            SetNumerPoint(NumericUpDown16)
        Else
            NumericUpDown16.Value = 300
            RSensorType.Sensor(5) = 0
            NumericUpDown16.DecimalPlaces = 1
            NumericUpDown16.Increment = 0.1
        End If
    End Sub

    Private Sub Config4SensorInitValue()
        ' Same mapping, for channel 6 and NumericUpDown17, with the fallback also forcing one
        ' decimal place.
        If Define_ACC7200.BigConfig_Sensor.ConfigList(353).ModValue = 2 Then
            NumericUpDown17.Value = 12
            RSensorType.Sensor(6) = 1
            SetNumerPoint(NumericUpDown17)
        ElseIf Define_ACC7200.BigConfig_Sensor.ConfigList(353).ModValue = 3 Then
            NumericUpDown17.Value = 5
            RSensorType.Sensor(6) = 2
            SetNumerPoint(NumericUpDown17)
        Else
            NumericUpDown17.Value = 300
            RSensorType.Sensor(6) = 0
            NumericUpDown17.DecimalPlaces = 1
            NumericUpDown17.Increment = 0.1
        End If
    End Sub

    Private Sub Config5SensorInitValue()
        ' Same mapping, for channel 7 and NumericUpDown18. As with Config1, the fallback leaves
        ' the decimal settings as they were.
        If Define_ACC7200.BigConfig_Sensor.ConfigList(397).ModValue = 2 Then
            NumericUpDown18.Value = 12
            RSensorType.Sensor(7) = 1
            SetNumerPoint(NumericUpDown18)
        ElseIf Define_ACC7200.BigConfig_Sensor.ConfigList(397).ModValue = 3 Then
            NumericUpDown18.Value = 5
            RSensorType.Sensor(7) = 2
            SetNumerPoint(NumericUpDown18)
        Else
            NumericUpDown18.Value = 300
            RSensorType.Sensor(7) = 0
        End If
    End Sub

    ''' <summary>
    ''' Records kind 0 in RCurrentSensorType for channel 0 and fixes one decimal place, leaving the
    ''' entered value unchanged.
    ''' </summary>
    Private Sub FuelLevelSensorCurrentValue()
        RCurrentSensorType.Sensor(0) = 0
        NumericUpDown11.DecimalPlaces = 1
        NumericUpDown11.Increment = 0.1
    End Sub

    Private Sub DischargePressSensorCurrentValue()
        RCurrentSensorType.Sensor(1) = 0
        NumericUpDown12.DecimalPlaces = 1
        NumericUpDown12.Increment = 0.1
    End Sub

    Private Sub DischargeTempSensorCurrentValue()
        RCurrentSensorType.Sensor(2) = 0
        NumericUpDown13.DecimalPlaces = 1
        NumericUpDown13.Increment = 0.1
    End Sub

    ''' <summary>
    ''' Same ModValue test as Config1SensorInitValue, but it records the kind in RCurrentSensorType
    ''' and never sets Value, so whatever the user typed stays. Every branch here sets the decimal
    ''' places.
    ''' </summary>
    Private Sub Config1SensorCurrentValue()
        If Define_ACC7200.BigConfig_Sensor.ConfigList(221).ModValue = 2 Then

            RCurrentSensorType.Sensor(3) = 1
            SetNumerPoint(NumericUpDown14)
        ElseIf Define_ACC7200.BigConfig_Sensor.ConfigList(221).ModValue = 3 Then
            RCurrentSensorType.Sensor(3) = 2
            SetNumerPoint(NumericUpDown14)

        Else
            RCurrentSensorType.Sensor(3) = 0
            NumericUpDown14.DecimalPlaces = 1
            NumericUpDown14.Increment = 0.1

        End If
    End Sub

    Private Sub Config2SensorCurrentValue()
        ' Channel 4 version of the current-kind update, driven by ConfigList(265).
        If Define_ACC7200.BigConfig_Sensor.ConfigList(265).ModValue = 2 Then

            RCurrentSensorType.Sensor(4) = 1
            SetNumerPoint(NumericUpDown15)
        ElseIf Define_ACC7200.BigConfig_Sensor.ConfigList(265).ModValue = 3 Then
            RCurrentSensorType.Sensor(4) = 2
            SetNumerPoint(NumericUpDown15)

        Else
            RCurrentSensorType.Sensor(4) = 0
            NumericUpDown15.DecimalPlaces = 1
            NumericUpDown15.Increment = 0.1

        End If
    End Sub

    Private Sub Config3SensorCurrentValue()
        ' Channel 5 version, driven by ConfigList(309).
        If Define_ACC7200.BigConfig_Sensor.ConfigList(309).ModValue = 2 Then

            RCurrentSensorType.Sensor(5) = 1
            SetNumerPoint(NumericUpDown16)
        ElseIf Define_ACC7200.BigConfig_Sensor.ConfigList(309).ModValue = 3 Then
            RCurrentSensorType.Sensor(5) = 2
            SetNumerPoint(NumericUpDown16)

        Else
            RCurrentSensorType.Sensor(5) = 0
            NumericUpDown16.DecimalPlaces = 1
            NumericUpDown16.Increment = 0.1

        End If
    End Sub

    Private Sub Config4SensorCurrentValue()
        ' Channel 6 version, driven by ConfigList(353).
        If Define_ACC7200.BigConfig_Sensor.ConfigList(353).ModValue = 2 Then

            RCurrentSensorType.Sensor(6) = 1
            SetNumerPoint(NumericUpDown17)
        ElseIf Define_ACC7200.BigConfig_Sensor.ConfigList(353).ModValue = 3 Then
            RCurrentSensorType.Sensor(6) = 2
            SetNumerPoint(NumericUpDown17)
        Else
            RCurrentSensorType.Sensor(6) = 0
            NumericUpDown17.DecimalPlaces = 1
            NumericUpDown17.Increment = 0.1

        End If
    End Sub

    Private Sub Config5SensorCurrentValue()
        ' Channel 7 version, driven by ConfigList(397), ending the eight-channel set that
        ' Btn_Init_1_Click's loop covers.
        If Define_ACC7200.BigConfig_Sensor.ConfigList(397).ModValue = 2 Then

            RCurrentSensorType.Sensor(7) = 1
            SetNumerPoint(NumericUpDown18)
        ElseIf Define_ACC7200.BigConfig_Sensor.ConfigList(397).ModValue = 3 Then
            RCurrentSensorType.Sensor(7) = 2
            SetNumerPoint(NumericUpDown18)

        Else
            RCurrentSensorType.Sensor(7) = 0
            NumericUpDown18.DecimalPlaces = 1
            NumericUpDown18.Increment = 0.1
        End If
    End Sub
End Class
