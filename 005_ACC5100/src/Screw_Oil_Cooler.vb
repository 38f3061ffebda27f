' Screw oil cooler page: Compressor 13-20 = [enable, on, off, delay] x 2.
Public Class Screw_Oil_Cooler

    Private Sub Screw_Oil_Cooler_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call Linguister()
        Call ReadValue()
    End Sub

    ' When the form is re-enabled, ReadValueFlag decides the direction: reload the controls from
    ' the configuration, or copy the controls into it.
    Private Sub Screw_Oil_Cooler_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC5100.ReadValueFlag Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub

    Private Sub Screw_Oil_Cooler_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub

    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = Define_ACC5100.BigConfig_Compressor.ConfigList(13).IndataValue
            EditConfig_2.CValue = Define_ACC5100.BigConfig_Compressor.ConfigList(14).IndataValue
            EditConfig_3.CValue = Define_ACC5100.BigConfig_Compressor.ConfigList(15).IndataValue
            EditConfig_4.CValue = Define_ACC5100.BigConfig_Compressor.ConfigList(16).IndataValue
            EditConfig_5.CValue = Define_ACC5100.BigConfig_Compressor.ConfigList(17).IndataValue
            EditConfig_6.CValue = Define_ACC5100.BigConfig_Compressor.ConfigList(18).IndataValue
            EditConfig_7.CValue = Define_ACC5100.BigConfig_Compressor.ConfigList(19).IndataValue
            EditConfig_8.CValue = Define_ACC5100.BigConfig_Compressor.ConfigList(20).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            Define_ACC5100.BigConfig_Compressor.ConfigList(13).IndataValue = EditConfig_1.CValue
            Define_ACC5100.BigConfig_Compressor.ConfigList(14).IndataValue = EditConfig_2.CValue
            Define_ACC5100.BigConfig_Compressor.ConfigList(15).IndataValue = EditConfig_3.CValue
            Define_ACC5100.BigConfig_Compressor.ConfigList(16).IndataValue = EditConfig_4.CValue
            Define_ACC5100.BigConfig_Compressor.ConfigList(17).IndataValue = EditConfig_5.CValue
            Define_ACC5100.BigConfig_Compressor.ConfigList(18).IndataValue = EditConfig_6.CValue
            Define_ACC5100.BigConfig_Compressor.ConfigList(19).IndataValue = EditConfig_7.CValue
            Define_ACC5100.BigConfig_Compressor.ConfigList(20).IndataValue = EditConfig_8.CValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If NorleNix.Common.Language = 0 Then
            LblTitle.Text = "螺杆油冷却器控制"
            EditConfig_1.CName = "冷却器1使能"
            EditConfig_2.CName = "冷却器1开温度"
            EditConfig_3.CName = "冷却器1关温度"
            EditConfig_4.CName = "冷却器1延时"
            EditConfig_5.CName = "冷却器2使能"
            EditConfig_6.CName = "冷却器2开温度"
            EditConfig_7.CName = "冷却器2关温度"
            EditConfig_8.CName = "冷却器2延时"
        ElseIf NorleNix.Common.Language = 2 Then
            LblTitle.Text = "螺杆油冷卻器控制"
            EditConfig_1.CName = "冷卻器1使能"
            EditConfig_2.CName = "冷卻器1開溫度"
            EditConfig_3.CName = "冷卻器1關溫度"
            EditConfig_4.CName = "冷卻器1延時"
            EditConfig_5.CName = "冷卻器2使能"
            EditConfig_6.CName = "冷卻器2開溫度"
            EditConfig_7.CName = "冷卻器2關溫度"
            EditConfig_8.CName = "冷卻器2延時"
        Else
            LblTitle.Text = "Screw Oil Cooler"
            EditConfig_1.CName = "Cooler 1 Enable"
            EditConfig_2.CName = "Cooler 1 On Temp"
            EditConfig_3.CName = "Cooler 1 Off Temp"
            EditConfig_4.CName = "Cooler 1 Delay"
            EditConfig_5.CName = "Cooler 2 Enable"
            EditConfig_6.CName = "Cooler 2 On Temp"
            EditConfig_7.CName = "Cooler 2 Off Temp"
            EditConfig_8.CName = "Cooler 2 Delay"
        End If
    End Sub
End Class
