Imports NorleNix

''' <summary>The discharge temperature sensor: the oil pressure page over words 184 to 217, in temperature units.</summary>
Public Class Frm_Sensor_5DischargeTemp
    Inherits Frm_Sensor_2ECUOilPress

    Protected Overrides Function B() As Integer
        Return 184
    End Function

    Protected Overrides Sub AddUnitItems()
        Common_ACC7100.AddComboItem(ComboBox3, ParaSet_ACC7100.TempUnit_C, ParaSet_ACC7100.TempUnit_TW, ParaSet_ACC7100.TempUnit_E)
    End Sub

    Protected Overrides Sub Linguister()
        MyBase.Linguister()
        If Common.Language = Common._Language.简体中文 Then
            GroupBox1.Text = "排气温度传感器"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            GroupBox1.Text = "排氣溫度傳感器"
        Else
            GroupBox1.Text = "Discharge Temp Sensor"
        End If
    End Sub

End Class
