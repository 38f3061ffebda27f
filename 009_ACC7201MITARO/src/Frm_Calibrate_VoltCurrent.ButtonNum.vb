' Handles the eight calibration buttons for the voltage, current, frequency and power-factor
' readings. Each click passes the paired NumericUpDown value and a channel number to
' ButtonNum_adjust, gated by the shared ComCmd.WriteJZData value.
Imports NorleNix.Common
Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    '电压电流采集值调整
    ''' <summary>
    ''' 电压电流,频率功率因数采集值调整
    ''' </summary>
    Private Sub ButtonNum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_18.Click, Btn_17.Click, Btn_16.Click, Btn_15.Click, Btn_14.Click, Btn_13.Click, _
    Btn_12.Click, Btn_11.Click

        '发送校验数据
        If 0 <> ComCmd.WriteJZData Then
            ' Any nonzero ComCmd.WriteJZData ends the click here, leaving JZDataBuf unchanged.
            Return
        End If

        ' JZDataBuf is reset to one element before ButtonNum_adjust runs.
        ReDim JZDataBuf(0)
        Dim btn As Button = sender
        Try
            Dim Index As Byte
            ' Buttons 11–18 map to channels 0–7 with third argument 0; for example, Btn_13 sends
            ' NumericUpDown13.Value with channel 2.
            Select Case btn.Name
                Case "Btn_11"
                    ButtonNum_adjust(NumericUpDown11.Value, 0, 0)
                    Index = 0
                Case "Btn_12"
                    ButtonNum_adjust(NumericUpDown12.Value, 1, 0)
                    Index = 1
                Case "Btn_13"
                    ButtonNum_adjust(NumericUpDown13.Value, 2, 0)
                    Index = 2
                Case "Btn_14"
                    ButtonNum_adjust(NumericUpDown14.Value, 3, 0)
                    Index = 3
                Case "Btn_15"
                    ButtonNum_adjust(NumericUpDown15.Value, 4, 0)
                    Index = 4
                Case "Btn_16"
                    ButtonNum_adjust(NumericUpDown16.Value, 5, 0)
                    Index = 5
                Case "Btn_17"
                    ButtonNum_adjust(NumericUpDown17.Value, 6, 0)
                    Index = 6
                Case "Btn_18"
                    ButtonNum_adjust(NumericUpDown18.Value, 7, 0)
                    Index = 7

            End Select
            ' This is reached only when ButtonNum_adjust did not throw.
            ErrorProvider1.Clear()
        Catch ex As Exception
            ' Resetting to 0 lets the next click pass the check above, then the localized message
            ' is shown.
            ComCmd.WriteJZData = 0
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End Try

    End Sub
End Class
