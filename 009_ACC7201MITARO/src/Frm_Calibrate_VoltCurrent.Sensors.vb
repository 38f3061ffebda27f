' Calibration button handlers on this form fill the shared JZDataBuf array and then set
' ComCmd.WriteJZData to the company base address plus a form-name code. Each handler first returns
' while WriteJZData is still nonzero, so a staged buffer is never overwritten before it is
' consumed. The battery-ratio handlers scale a user reading by RXishu and RValue and accept only
' results from 700 to 1300, using 65535 for a slot that should be skipped. The sensor helpers read
' each PB input configuration, record a sensor type of 0, 1 or 2 in RSensorType or
' RCurrentSensorType, and set the matching spinner's default and precision. Btn_Init_1 later reads
' RSensorType to decide where each sensor's default goes.
Imports NorleNix.Common.ComCmd
Imports NorleNix.Common

Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

#Region "油自发  即在油位传感器选5，84下测自发"

    Private Sub Btn_Init_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Init_1.Click
        ' A nonzero WriteJZData means the previous buffer is still pending, so the click is
        ' ignored rather than replacing JZDataBuf under it.
        If ComCmd.WriteJZData <> 0 Then Exit Sub

        ' Thirty slots form three banks of ten, one bank per sensor type, indexed by sensor
        ' number; any slot left at 65535 is marked as no operation.
        ReDim JZDataBuf(29)
        For I As Byte = 0 To 29
            JZDataBuf(I) = 65535 'NOP
        Next
        ' Only the bank matching each sensor's type is touched. For example, if Sensor(3) = 1,
        ' slot 13 becomes 1000, while slots 3 and 23 stay 65535.
        For I As Byte = 0 To 7
            If RSensorType.Sensor(I) = 1 Then
                JZDataBuf(I + 10) = 1000
            ElseIf RSensorType.Sensor(I) = 2 Then
                JZDataBuf(I + 20) = 1000
            Else
                ' Type 0, and any other unrecognised type, resets the first-bank slot to 0 instead
                ' of 1000.
                JZDataBuf(I) = 0
            End If
        Next

        ErrorProvider1.Clear()
        ' Setting the address last stages the write only after all thirty slots hold their final
        ' values.
        ComCmd.WriteJZData = Mod_Enum_ACC7201_MITARO.CompanyJZAddr + Mod_Enum_ACC7201_MITARO.E7201_Form_Name.电压电流传感器
    End Sub

    Private Sub Btn_21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_21.Click
        If ComCmd.WriteJZData <> 0 Then Exit Sub

        ReDim JZDataBuf(0)
        Try
            ' The reading is scaled by ten and by the stored coefficient, then divided by |RValue
            ' - 1| + 1, which is never below 1. For example, 12.0 with a coefficient of 1000 and
            ' RValue 121 gives 120000 / 121, about 992.
            JZDataBuf(0) = NumericUpDown21.Value * 10 * RXishu.Battery(0) / (Math.Abs(RValue.Battery(0) - 1) + 1)
            ' Only results from 700 to 1300 are written; anything outside that band is refused
            ' with a message and WriteJZData stays 0.
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If

        Catch ex As Exception
            ' If the calculation or assignment throws, the element keeps the value from the ReDim,
            ' and the same band check decides whether to refuse.
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
        End Try

        ComCmd.WriteJZData = Mod_Enum_ACC7201_MITARO.CompanyJZAddr + Mod_Enum_ACC7201_MITARO.E7201_Form_Name.油位自发
        ' This clears any icon that Btn_All_2 left on this spinner after a refused value.
        ErrorProvider1.SetError(NumericUpDown21, "")
    End Sub
#End Region

#Region "水自发  即在油位传感器选2，84下测自发"

    Private Sub Btn_23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_23.Click
        If ComCmd.WriteJZData <> 0 Then Exit Sub


        ReDim JZDataBuf(0)
        Try
            ' This is the same scaling and band check as Btn_21, but it uses battery index 1 and
            ' sends the value to the 水位自发 code.
            JZDataBuf(0) = NumericUpDown23.Value * 10 * RXishu.Battery(1) / (Math.Abs(RValue.Battery(1) - 1) + 1)
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
        End Try

        ComCmd.WriteJZData = Mod_Enum_ACC7201_MITARO.CompanyJZAddr + Mod_Enum_ACC7201_MITARO.E7201_Form_Name.水位自发
        ErrorProvider1.SetError(NumericUpDown23, "")
    End Sub

    Private Sub Btn_All_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_All_2.Click
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        ' Any exception the inner blocks do not handle ends the click silently, without staging a
        ' write.
        Try
            ReDim JZDataBuf(1)

            Try
                JZDataBuf(0) = NumericUpDown21.Value * 10 * RXishu.Battery(0) / (Math.Abs(RValue.Battery(0) - 1) + 1)
            Catch ex As Exception

                ' A failed calculation becomes 65535, so that slot is skipped while the other one
                ' can still be written.
                JZDataBuf(0) = 65535

            End Try
            Try
                JZDataBuf(1) = NumericUpDown23.Value * 10 * RXishu.Battery(1) / (Math.Abs(RValue.Battery(1) - 1) + 1)
            Catch ex As Exception

                JZDataBuf(1) = 65535

            End Try

            ErrorProvider1.Clear()
            ' Out-of-range slots are turned into 65535 and flagged beside their spinner, instead
            ' of aborting the whole write as the single-value buttons do.
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                JZDataBuf(0) = 65535
                ErrorProvider1.SetIconAlignment(NumericUpDown21, ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown21, Info(info_Text.误差太大_不能写入))
            End If

            If JZDataBuf(1) < 700 Or JZDataBuf(1) > 1300 Then
                JZDataBuf(1) = 65535
                ErrorProvider1.SetIconAlignment(NumericUpDown23, ErrorIconAlignment.MiddleLeft)
                ErrorProvider1.SetError(NumericUpDown23, Info(info_Text.误差太大_不能写入))
            End If
            ' Both slots go to the 油位自发 code in one buffer, and the write is staged even when both
            ' have become 65535.
            ComCmd.WriteJZData = Mod_Enum_ACC7201_MITARO.CompanyJZAddr + Mod_Enum_ACC7201_MITARO.E7201_Form_Name.油位自发
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Btn_Init_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Init_2.Click
        If ComCmd.WriteJZData <> 0 Then Exit Sub

        ReDim JZDataBuf(1)
        ' 1000 sits in the middle of the 700–1300 band that the calibrate buttons accept.
        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000

        ErrorProvider1.Clear()
        ComCmd.WriteJZData = Mod_Enum_ACC7201_MITARO.CompanyJZAddr + Mod_Enum_ACC7201_MITARO.E7201_Form_Name.油位自发
    End Sub
#End Region

#Region "蓄电池类型"

    '蓄电池类型

    Private Sub Btn_31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_31.Click
        If ComCmd.WriteJZData <> 0 Then Exit Sub

        ReDim JZDataBuf(0)
        ' SelectedIndex is -1 when nothing is chosen, and that value is written as it stands.
        JZDataBuf(0) = Cbo_31.SelectedIndex

        ComCmd.WriteJZData = Mod_Enum_ACC7201_MITARO.CompanyJZAddr + Mod_Enum_ACC7201_MITARO.E7201_Form_Name.蓄电池类型
    End Sub

    Private Sub Btn_32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_32.Click
        If ComCmd.WriteJZData <> 0 Then Exit Sub

        ReDim JZDataBuf(2)
        ' Only the last two digits of the year are kept. A year ending in 07 gives the string
        ' "07", which is stored as 7.
        JZDataBuf(0) = Strings.Right(Dtp_31.Value.Year, 2)
        JZDataBuf(1) = Dtp_31.Value.Month
        JZDataBuf(2) = Dtp_31.Value.Day

        ComCmd.WriteJZData = Mod_Enum_ACC7201_MITARO.CompanyJZAddr + Mod_Enum_ACC7201_MITARO.E7201_Form_Name.出厂日期
    End Sub
#End Region

    Private Sub FuelLevelSensorInitValue()
        ' The three fixed sensors always reset to type 0 with a default of 300 and one decimal
        ' place.
        NumericUpDown11.Value = 300
        RSensorType.Sensor(0) = 0
        NumericUpDown11.DecimalPlaces = 1
        NumericUpDown11.Increment = 0.1D
    End Sub
    Private Sub DischargePressSensorInitValue()
        NumericUpDown12.Value = 300
        RSensorType.Sensor(1) = 0
        NumericUpDown12.DecimalPlaces = 1
        NumericUpDown12.Increment = 0.1D

    End Sub
    Private Sub DischargeTempSensorInitValue()
        NumericUpDown13.Value = 300
        RSensorType.Sensor(2) = 0
        NumericUpDown13.DecimalPlaces = 1
        NumericUpDown13.Increment = 0.1D
    End Sub

    Private Sub SetNumerPoint(ByRef nud As NumericUpDown)
        ' A RealTimeData(66) of 20 or more selects 0.01 steps, and anything below 20 selects 0.1
        ' steps. For example, 25 gives two decimal places.
        If Not RealTimeData(66) < 20 Then
            nud.DecimalPlaces = 2
            nud.Increment = 0.01D
        Else
            nud.DecimalPlaces = 1
            nud.Increment = 0.1D
        End If
    End Sub

    Private Sub Config1SensorInitValue()
        ' ModValue 2 maps to type 1 with a default of 12, ModValue 3 maps to type 2 with a default
        ' of 5, and any other value maps to type 0 with 300. These types choose the bank used by
        ' Btn_Init_1.
        If BigConfig_Sensor.ConfigList(Mod_Enum_ACC7201_MITARO.E7201_Config_Name.PB1输入量配置).ModValue = 2 Then
            NumericUpDown14.Value = 12
            RSensorType.Sensor(3) = 1
            SetNumerPoint(NumericUpDown14)
        ElseIf BigConfig_Sensor.ConfigList(Mod_Enum_ACC7201_MITARO.E7201_Config_Name.PB1输入量配置).ModValue = 3 Then
            NumericUpDown14.Value = 5
            RSensorType.Sensor(3) = 2
            SetNumerPoint(NumericUpDown14)
        Else
            NumericUpDown14.Value = 300
            RSensorType.Sensor(3) = 0
        End If
    End Sub
    Private Sub Config2SensorInitValue()
        If BigConfig_Sensor.ConfigList(Mod_Enum_ACC7201_MITARO.E7201_Config_Name.PB2输入量配置).ModValue = 2 Then
            NumericUpDown15.Value = 12
            RSensorType.Sensor(4) = 1
            SetNumerPoint(NumericUpDown15)
        ElseIf BigConfig_Sensor.ConfigList(Mod_Enum_ACC7201_MITARO.E7201_Config_Name.PB2输入量配置).ModValue = 3 Then
            NumericUpDown15.Value = 5
            RSensorType.Sensor(4) = 2
            SetNumerPoint(NumericUpDown15)
        Else
            NumericUpDown15.Value = 300
            RSensorType.Sensor(4) = 0
        End If
    End Sub

    Private Sub Config3SensorInitValue()
        If BigConfig_Sensor.ConfigList(Mod_Enum_ACC7201_MITARO.E7201_Config_Name.PB3输入量配置).ModValue = 2 Then
            NumericUpDown16.Value = 12
            RSensorType.Sensor(5) = 1
            SetNumerPoint(NumericUpDown16)
        ElseIf BigConfig_Sensor.ConfigList(Mod_Enum_ACC7201_MITARO.E7201_Config_Name.PB3输入量配置).ModValue = 3 Then
            NumericUpDown16.Value = 5
            RSensorType.Sensor(5) = 2
            SetNumerPoint(NumericUpDown16)
        Else
            NumericUpDown16.Value = 300
            RSensorType.Sensor(5) = 0
            NumericUpDown16.DecimalPlaces = 1
            NumericUpDown16.Increment = 0.1D
        End If
    End Sub

    Private Sub Config4SensorInitValue()
        If BigConfig_Sensor.ConfigList(Mod_Enum_ACC7201_MITARO.E7201_Config_Name.PB4输入量配置).ModValue = 2 Then
            NumericUpDown17.Value = 12
            RSensorType.Sensor(6) = 1
            SetNumerPoint(NumericUpDown17)
        ElseIf BigConfig_Sensor.ConfigList(Mod_Enum_ACC7201_MITARO.E7201_Config_Name.PB4输入量配置).ModValue = 3 Then
            NumericUpDown17.Value = 5
            RSensorType.Sensor(6) = 2
            SetNumerPoint(NumericUpDown17)
        Else
            NumericUpDown17.Value = 300
            RSensorType.Sensor(6) = 0
            NumericUpDown17.DecimalPlaces = 1
            NumericUpDown17.Increment = 0.1D
        End If
    End Sub

    Private Sub Config5SensorInitValue()
        If BigConfig_Sensor.ConfigList(Mod_Enum_ACC7201_MITARO.E7201_Config_Name.PB5输入量配置).ModValue = 2 Then
            NumericUpDown18.Value = 12
            RSensorType.Sensor(7) = 1
            SetNumerPoint(NumericUpDown18)
        ElseIf BigConfig_Sensor.ConfigList(Mod_Enum_ACC7201_MITARO.E7201_Config_Name.PB5输入量配置).ModValue = 3 Then
            NumericUpDown18.Value = 5
            RSensorType.Sensor(7) = 2
            SetNumerPoint(NumericUpDown18)
        Else
            NumericUpDown18.Value = 300
            RSensorType.Sensor(7) = 0
        End If
    End Sub

    Private Sub FuelLevelSensorCurrentValue()
        ' The CurrentValue helpers mirror the InitValue ones, but they record the type in
        ' RCurrentSensorType and leave the spinner's value untouched, so a user's entry survives a
        ' precision refresh.
        RCurrentSensorType.Sensor(0) = 0
        NumericUpDown11.DecimalPlaces = 1
        NumericUpDown11.Increment = 0.1D
    End Sub
    Private Sub DischargePressSensorCurrentValue()
        RCurrentSensorType.Sensor(1) = 0
        NumericUpDown12.DecimalPlaces = 1
        NumericUpDown12.Increment = 0.1D

    End Sub
    Private Sub DischargeTempSensorCurrentValue()
        RCurrentSensorType.Sensor(2) = 0
        NumericUpDown13.DecimalPlaces = 1
        NumericUpDown13.Increment = 0.1D
    End Sub

    Private Sub Config1SensorCurrentValue()
        ' Precision follows SetNumerPoint only for ModValue 2 or 3; otherwise the spinner falls
        ' back to one decimal place.
        If BigConfig_Sensor.ConfigList(Mod_Enum_ACC7201_MITARO.E7201_Config_Name.PB1输入量配置).ModValue = 2 Then
            RCurrentSensorType.Sensor(3) = 1
            SetNumerPoint(NumericUpDown14)
        ElseIf BigConfig_Sensor.ConfigList(Mod_Enum_ACC7201_MITARO.E7201_Config_Name.PB1输入量配置).ModValue = 3 Then
            RCurrentSensorType.Sensor(3) = 2
            SetNumerPoint(NumericUpDown14)
        Else
            RCurrentSensorType.Sensor(3) = 0
            NumericUpDown14.DecimalPlaces = 1
            NumericUpDown14.Increment = 0.1D
        End If
    End Sub
    Private Sub Config2SensorCurrentValue()
        If BigConfig_Sensor.ConfigList(Mod_Enum_ACC7201_MITARO.E7201_Config_Name.PB2输入量配置).ModValue = 2 Then
            RCurrentSensorType.Sensor(4) = 1
            SetNumerPoint(NumericUpDown15)
        ElseIf BigConfig_Sensor.ConfigList(Mod_Enum_ACC7201_MITARO.E7201_Config_Name.PB2输入量配置).ModValue = 3 Then
            RCurrentSensorType.Sensor(4) = 2
            SetNumerPoint(NumericUpDown15)
        Else
            RCurrentSensorType.Sensor(4) = 0
            NumericUpDown15.DecimalPlaces = 1
            NumericUpDown15.Increment = 0.1D
        End If
    End Sub

    Private Sub Config3SensorCurrentValue()
        If BigConfig_Sensor.ConfigList(Mod_Enum_ACC7201_MITARO.E7201_Config_Name.PB3输入量配置).ModValue = 2 Then
            RCurrentSensorType.Sensor(5) = 1
            SetNumerPoint(NumericUpDown16)
        ElseIf BigConfig_Sensor.ConfigList(Mod_Enum_ACC7201_MITARO.E7201_Config_Name.PB3输入量配置).ModValue = 3 Then
            RCurrentSensorType.Sensor(5) = 2
            SetNumerPoint(NumericUpDown16)
        Else
            RCurrentSensorType.Sensor(5) = 0
            NumericUpDown16.DecimalPlaces = 1
            NumericUpDown16.Increment = 0.1D
        End If
    End Sub
    Private Sub Config4SensorCurrentValue()
        If BigConfig_Sensor.ConfigList(Mod_Enum_ACC7201_MITARO.E7201_Config_Name.PB4输入量配置).ModValue = 2 Then
            RCurrentSensorType.Sensor(6) = 1
            SetNumerPoint(NumericUpDown17)
        ElseIf BigConfig_Sensor.ConfigList(Mod_Enum_ACC7201_MITARO.E7201_Config_Name.PB4输入量配置).ModValue = 3 Then
            RCurrentSensorType.Sensor(6) = 2
            SetNumerPoint(NumericUpDown17)
        Else
            RCurrentSensorType.Sensor(6) = 0
            NumericUpDown17.DecimalPlaces = 1
            NumericUpDown17.Increment = 0.1D
        End If
    End Sub

    Private Sub Config5SensorCurrentValue()
        If BigConfig_Sensor.ConfigList(Mod_Enum_ACC7201_MITARO.E7201_Config_Name.PB5输入量配置).ModValue = 2 Then
            RCurrentSensorType.Sensor(7) = 1
            SetNumerPoint(NumericUpDown18)
        ElseIf BigConfig_Sensor.ConfigList(Mod_Enum_ACC7201_MITARO.E7201_Config_Name.PB5输入量配置).ModValue = 3 Then
            RCurrentSensorType.Sensor(7) = 2
            SetNumerPoint(NumericUpDown18)
        Else
            RCurrentSensorType.Sensor(7) = 0
            NumericUpDown18.DecimalPlaces = 1
            NumericUpDown18.Increment = 0.1D
        End If
    End Sub

End Class
