Imports NorleNix

''' <summary>The discharge pressure sensor: the oil pressure page over words 140 to 173.</summary>
Public Class Frm_Sensor_4DischargePressure
    Inherits Frm_Sensor_2ECUOilPress

    Protected Overrides Function B() As Integer
        Return 140
    End Function

    Protected Overrides Sub Linguister()
        MyBase.Linguister()
        If Common.Language = Common._Language.简体中文 Then
            GroupBox1.Text = "排气压力传感器"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            GroupBox1.Text = "排氣壓力傳感器"
        Else
            GroupBox1.Text = "Discharge Pressure Sensor"
        End If
    End Sub

End Class
