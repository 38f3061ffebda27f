Imports NorleNix

''' <summary>AIN8 sensor Tag + 1 (Tag 0 to 7): the flexible sensor page over BigConfig_AIN8 words 2 + 44 * Tag on, where words 18 to 33 are settings.</summary>
Public Class Frm_AIN8
    Inherits Frm_Sensor_6_10

    Protected Overrides Function Cfg() As BigConfig
        Return Define_ACC7100.BigConfig_AIN8
    End Function

    Protected Overrides Function B() As Integer
        Return 2 + 44 * CInt(Me.Tag)
    End Function

    Protected Overrides Sub AddUnitItems()
        Common_ACC7100.AddComboItem(ComboBox3, ParaSet_ACC7100.PressureUnitAIN8_C, ParaSet_ACC7100.PressureUnitAIN8_TW, ParaSet_ACC7100.PressureUnitAIN8_E)
    End Sub

    Protected Overrides Sub Linguister()
        MyBase.Linguister()
        Dim setting As String
        If Common.Language = Common._Language.简体中文 Then
            GroupBox1.Text = "AIN8传感器"
            setting = "参数"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            GroupBox1.Text = "AIN8傳感器"
            setting = "參數"
        Else
            GroupBox1.Text = "AIN8 Sensor"
            setting = "Setting "
        End If
        For i As Integer = 16 To 31
            CType(FlowLayoutPanel1.Controls("EditConfig_" & i), EditConfig_).CName = setting & (i + 2)
        Next
    End Sub

    Protected Overrides Function GetLabel1() As String
        Select Case CInt(Me.Tag)
            Case 0 : Return Define_ACC7100.Config_string.AIN8传感器1字符串
            Case 1 : Return Define_ACC7100.Config_string.AIN8传感器2字符串
            Case 2 : Return Define_ACC7100.Config_string.AIN8传感器3字符串
            Case 3 : Return Define_ACC7100.Config_string.AIN8传感器4字符串
            Case 4 : Return Define_ACC7100.Config_string.AIN8传感器5字符串
            Case 5 : Return Define_ACC7100.Config_string.AIN8传感器6字符串
            Case 6 : Return Define_ACC7100.Config_string.AIN8传感器7字符串
            Case 7 : Return Define_ACC7100.Config_string.AIN8传感器8字符串
        End Select
        Return ""
    End Function

    Protected Overrides Sub SetLabel1(ByVal Value As String)
        Select Case CInt(Me.Tag)
            Case 0 : Define_ACC7100.Config_string.AIN8传感器1字符串 = Value
            Case 1 : Define_ACC7100.Config_string.AIN8传感器2字符串 = Value
            Case 2 : Define_ACC7100.Config_string.AIN8传感器3字符串 = Value
            Case 3 : Define_ACC7100.Config_string.AIN8传感器4字符串 = Value
            Case 4 : Define_ACC7100.Config_string.AIN8传感器5字符串 = Value
            Case 5 : Define_ACC7100.Config_string.AIN8传感器6字符串 = Value
            Case 6 : Define_ACC7100.Config_string.AIN8传感器7字符串 = Value
            Case 7 : Define_ACC7100.Config_string.AIN8传感器8字符串 = Value
        End Select
    End Sub
End Class
