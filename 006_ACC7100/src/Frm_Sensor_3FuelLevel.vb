Imports NorleNix

''' <summary>The fuel level sensor: the oil pressure page over words 96 to 129, in level units, with the litres display and tank capacity (words 496 and 497).</summary>
Public Class Frm_Sensor_3FuelLevel
    Inherits Frm_Sensor_2ECUOilPress

    Public Sub New()
        CheckBox1.Visible = True
        EditConfig_32.Visible = True
    End Sub

    Protected Overrides Function B() As Integer
        Return 96
    End Function

    Protected Overrides Sub AddUnitItems()
        Common_ACC7100.AddComboItem(ComboBox3, ParaSet_ACC7100.LevelUnit_C, ParaSet_ACC7100.LevelUnit_TW, ParaSet_ACC7100.LevelUnit_E)
    End Sub

    Protected Overrides Sub ReadValue()
        MyBase.ReadValue()
        CheckBox1.Checked = (Cfg.ConfigList(B + 400).IndataValue = 1)
        EditConfig_32.CValue = Cfg.ConfigList(B + 401).IndataValue
    End Sub

    Protected Overrides Sub WriteValue()
        MyBase.WriteValue()
        Cfg.ConfigList(B + 400).IndataValue = IIf(CheckBox1.Checked, 1, 0)
        Cfg.ConfigList(B + 401).IndataValue = EditConfig_32.CValue
    End Sub

    Protected Overrides Sub Linguister()
        MyBase.Linguister()
        If Common.Language = Common._Language.简体中文 Then
            GroupBox1.Text = "燃油液位传感器"
            CheckBox1.Text = "液位以升显示"
            EditConfig_32.CName = "油箱容积(L)"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            GroupBox1.Text = "燃油液位傳感器"
            CheckBox1.Text = "液位以升顯示"
            EditConfig_32.CName = "油箱容積(L)"
        Else
            GroupBox1.Text = "Fuel Level Sensor"
            CheckBox1.Text = "Show Litres"
            EditConfig_32.CName = "Tank Capacity (L)"
        End If
    End Sub

End Class
